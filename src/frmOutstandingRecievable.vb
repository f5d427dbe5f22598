''' <summary>
''' Lists every account whose balance as of the picked date is not zero, splitting each balance into
''' a debit or a credit column, totalling both, and letting the user print, open a ledger, or send
''' messages to the checked rows. On load, the form builds the columns, limits the date picker from
''' FinancialYear, and defaults the picker to the latest 'Milk Purchase' voucher date. It also swaps
''' in translated captions when the language is not English. OK fills the list through Lv1Load. The
''' print and message handlers then read the list's subitem columns (1 code, 2 name, 3 mobile, 4 Dr,
''' 5 Cr) and hand rows to external programs through Access tables.
''' </summary>
Public Class frmOutstandingRecievable
    Private Sub frmOutstandingRecievable_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmOutstandingRecievable_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            ' AccountID is the item text in column 0 and is kept 20 px wide. The order of these
            ' Add calls fixes the subitem indexes that every other handler reads.
            .Add("AccountID", 20)
            .Add("Code", 110)
            .Add("Name", 420)
            .Add("Mobile", 120)
            .Add("Dr. Balance", 150, HorizontalAlignment.Right)
            .Add("Cr. Balance", 150, HorizontalAlignment.Right)
        End With
        ' The range is set before the default date, because a Value outside MinDate..MaxDate
        ' raises an error that On Error Resume Next would skip, leaving the picker unchanged.
        datepickaa()
        maxdaterecord()
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub
    Private Function GetlblUnicode()
        Try
            Dim rs As DAO.Recordset

            ' Apostrophes in the language name are doubled so it fits inside the quoted literal.
            ' Each LanguagePack row maps an exact English key in LabelText, including the double
            ' space in the payable key, to its LanguageText. Appending "" turns a Null into an
            ' empty caption.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While rs.EOF = False

                If rs.Fields("LabelText").Value = "Balance List" Then lblHeader.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Report as on Date" Then lblFromDate.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Select All" Then chkSelectAll.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Total Dr. Amt. (Receivable)" Then lblTotDrAmtName.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Total Cr. Amt.  (Payable)" Then lblTotCrAmtName.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Print Slips" Then cmdPrintSlips.Text = rs.Fields("LanguageText").Value & ""

                ' Header indexes follow the load order; column 0 (AccountID) is never translated.
                If rs.Fields("LabelText").Value = "Code" Then Lv1.Columns(1).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Name" Then Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Mobile" Then Lv1.Columns(3).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Dr. Balance" Then Lv1.Columns(4).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Cr. Balance" Then Lv1.Columns(5).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "OK" Then cmdOK.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Print" Then cmdPrint.Text = rs.Fields("LanguageText").Value & ""


                If rs.Fields("LabelText").Value = "Close" Then cmdClose.Text = rs.Fields("LanguageText").Value & ""


                If rs.Fields("LabelText").Value = "SMS" Then cmdSMS.Text = rs.Fields("LanguageText").Value & ""

                rs.MoveNext()
            End While
            rs.Close()

        Catch ex As Exception
            ' Any error stops translation partway, so later captions stay as designed; Load
            ' ignores the returned string.
            Return "Catch"
        Finally

        End Try
        Return "End"
    End Function
    Function datepickaa()

        On Error Resume Next

        Dim rs As DAO.Recordset
        Dim i As Long
        Dim MaxDate As Date
        Dim MinDate As Date

        ' Every FinancialYear row overwrites both bounds, so the row read last sets the range; the
        ' query has no ORDER BY. A bound that conflicts with the other current bound raises an
        ' error and is skipped.
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While rs.EOF = False
            dtpDate.MinDate = rs.Fields("StartDate").Value
            dtpDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()

    End Function
    Function maxdaterecord()
        On Error Resume Next
        Dim NullValue As System.DBNull = System.DBNull.Value
        Dim rs As DAO.Recordset
        ' Max returns a single row that is Null when no 'Milk Purchase' voucher exists, in which
        ' case today is used instead.
        rs = cnDao.OpenRecordset("Select Max(Date) From [Voucher] Where TransactionType In ('Milk Purchase')")
        With rs
            If rs.Fields(0).Value Is NullValue Then
                dtpDate.Value = Today
            Else
                dtpDate.Value = IIf(rs.Fields(0).Value Is NullValue, 0, rs.Fields(0).Value)
            End If
        End With
        rs.Close()
    End Function
    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub
    ''' <summary>
    ''' For each account, the balance comes from GetTempAccountBal, given the AccountID and the
    ''' picker date as dd-MMM-yy. A positive balance goes in Dr, anything else goes negated in Cr,
    ''' and rows rounding to 0.00 are dropped before totalling and striping.
    ''' </summary>
    Private Function Lv1Load()
        Dim NullValue As System.DBNull = System.DBNull.Value
        Dim LI As ListViewItem
        Dim rs As DAO.Recordset
        Dim z, i As Integer
        Dim CrBalance As Double
        If optNameWise.Checked = True Then
            rs = cnDao.OpenRecordset("Select * From Account Order By AccountName")
        Else
            ' Val makes codes sort numerically, so code 9 comes before 10.
            rs = cnDao.OpenRecordset("Select * From Account Order By val(PartyCode)")
        End If



        Lv1.Items.Clear()
        While rs.EOF = False
            LI = Lv1.Items.Add(rs.Fields("AccountID").Value)
            ' Rows start checked, so printing and messaging cover every listed account unless the
            ' user unchecks some.
            LI.Checked = True
            LI.SubItems.Add(rs.Fields("PartyCode").Value & "")
            LI.SubItems.Add(rs.Fields("AccountName").Value & "")
            LI.SubItems.Add(rs.Fields("mobile").Value & "")


            ' A Null AccountID is passed as 0.
            CrBalance = GetTempAccountBal(IIf(rs.Fields("AccountID").Value Is NullValue, 0, rs.Fields("AccountID").Value), Format(dtpDate.Value, "dd-MMM-yy"))
            ' Worked example: 250.5 gives Dr "250.50" and Cr ""; -80 gives Dr "" and Cr "80.00"; 0
            ' falls to the else branch and is then removed below.
            If Val(CrBalance) > 0 Then
                LI.SubItems.Add(Format(Val(CrBalance), "0.00"))
                LI.SubItems.Add("")
            Else
                LI.SubItems.Add("")
                LI.SubItems.Add(Format(-Val(CrBalance), "0.00"))
            End If

            ' The test compares the formatted text, so a balance such as 0.004 is also removed.
            ' Removing the item does not disturb the loop, which walks the recordset rather than
            ' the list.
            If Format(Val(CrBalance), "0.00") = "0.00" Then LI.Remove()


            rs.MoveNext()
        End While
        rs.Close()


        ' Empty cells count as Val("") = 0. Example: rows Dr 250.50 and Cr 80.00 give Dr total
        ' 250.5, Cr total 80, and net "170.50". A negative net means credits exceed debits.
        txtBalance.Text = 0
        txtCrBalance.Text = 0
        txtNetBalance.Text = 0
        For i = 0 To Lv1.Items.Count - 1
            txtBalance.Text = Val(txtBalance.Text) + Val(Lv1.Items(i).SubItems(4).Text)
            txtCrBalance.Text = Val(txtCrBalance.Text) + Val(Lv1.Items(i).SubItems(5).Text)
        Next

        txtNetBalance.Text = Format(Val(txtBalance.Text) - Val(txtCrBalance.Text), "0.00")

        ' Striping runs after removals, so colours alternate over the rows actually shown; isEven
        ' tests the low bit.
        For z = 0 To Lv1.Items.Count - 1
            If isEven(z) = True Then
                Lv1.Items(z).BackColor = Color.White
            Else
                Lv1.Items(z).BackColor = Color.AliceBlue
            End If
        Next
    End Function

    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Moving focus to OK lets a keyboard user pick a date, press Enter, then activate OK.
            cmdOK.Focus()
        End If
    End Sub
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return ((numToCheck And 1) = 0)
    End Function
    ''' <summary>
    ''' Paints even-indexed rows c1 and odd rows c2, the same alternation as the loop at the end of
    ''' Lv1Load.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Affects only the rows currently listed; a later reload checks every row regardless of this
    ''' box.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i, z As Integer
        If chkSelectAll.Checked = True Then
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For z = 0 To Lv1.Items.Count - 1
                Lv1.Items(z).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Whichever column is clicked, flipping Sorting re-sorts by item text, which is the AccountID
    ''' in column 0.
    ''' </summary>
    Private Sub Lv1_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles Lv1.ColumnClick
        If Lv1.Sorting = SortOrder.Descending Then
            Lv1.Sorting = SortOrder.Ascending
        Else
            Lv1.Sorting = SortOrder.Descending
        End If
    End Sub

    Private Sub Lv1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Reads the Code of the first selected row, so a row must be selected when the list is
            ' not empty.
            frmLedger.txtPartyCode.Text = Lv1.SelectedItems(0).SubItems(1).Text

            ' frmLedger resolves the account from the code and loads its ledger before being shown
            ' as an MDI child.
            frmLedger.GetPickAccountID()
            frmLedger.GetLedgerLoad()
            frmLedger.MdiParent = MDIParent1
            frmLedger.Show()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        ' The Printing table is emptied first so Print.exe sees only this run's rows.
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rsLogic As DAO.Recordset
        Dim rsCompany As DAO.Recordset
        Dim i As Integer
        rsLogic = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsCompany = cnDao.OpenRecordset("Select * From [Company]")


        ' Only checked rows are written. N1 stores the list index i, so unchecked rows leave gaps
        ' in the numbering.
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                rsLogic.AddNew()
                rsLogic.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
                rsLogic.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
                rsLogic.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
                rsLogic.Fields("N2").Value = Val(Lv1.Items(i).SubItems(4).Text)
                rsLogic.Fields("N3").Value = Val(Lv1.Items(i).SubItems(5).Text)

                rsLogic.Fields("T16").Value = "BALANCE REPORT"
                rsLogic.Fields("N1").Value = Val(i)
                rsLogic.Fields("T17").Value = " As On " & Format(dtpDate.Value, "dd-MM-yyyy")

                ' rsCompany is never moved, so the first Company row supplies the header of every
                ' record.
                rsLogic.Fields("c1").Value = rsCompany.Fields("CompanyName")
                rsLogic.Fields("c2").Value = rsCompany.Fields("address")
                rsLogic.Fields("c3").Value = rsCompany.Fields("Address2")
                rsLogic.Fields("c4").Value = rsCompany.Fields("city")
                rsLogic.Fields("c5").Value = rsCompany.Fields("phone")
                rsLogic.Fields("c6").Value = rsCompany.Fields("mobile")
                rsLogic.Update()
            End If
        Next
        rsLogic.Close()
        rsCompany.Close()

        ' Path.OT7 names the report layout that Print.exe uses for the Printing rows.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\BalanceReport.rpt'")

        ' Waits 400 ms before starting Print.exe.
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    Private Sub cmdPrintSlips_Click(sender As Object, e As EventArgs) Handles cmdPrintSlips.Click

        ' Writes the same rows as cmdPrint but selects Balances.rpt and starts Print.exe without
        ' the wait.
        cnDAOPrinting.Execute("Delete * From Printing")

        Dim rsLogic As DAO.Recordset
        Dim rsCompany As DAO.Recordset
        Dim i As Integer
        rsLogic = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsCompany = cnDao.OpenRecordset("Select * From [Company]")


        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                rsLogic.AddNew()
                rsLogic.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
                rsLogic.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
                rsLogic.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
                rsLogic.Fields("N2").Value = Val(Lv1.Items(i).SubItems(4).Text)
                rsLogic.Fields("N3").Value = Val(Lv1.Items(i).SubItems(5).Text)

                rsLogic.Fields("T16").Value = "BALANCE REPORT"
                rsLogic.Fields("N1").Value = Val(i)
                rsLogic.Fields("T17").Value = " As On " & Format(dtpDate.Value, "dd-MM-yyyy")

                rsLogic.Fields("c1").Value = rsCompany.Fields("CompanyName")
                rsLogic.Fields("c2").Value = rsCompany.Fields("address")
                rsLogic.Fields("c3").Value = rsCompany.Fields("Address2")
                rsLogic.Fields("c4").Value = rsCompany.Fields("city")
                rsLogic.Fields("c5").Value = rsCompany.Fields("phone")
                rsLogic.Fields("c6").Value = rsCompany.Fields("mobile")
                rsLogic.Update()
            End If
        Next
        rsLogic.Close()
        rsCompany.Close()
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\Balances.rpt'")
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    Private Sub cmdSMS_Click(sender As Object, e As EventArgs) Handles cmdSMS.Click
        ' Toggles the message panel; lblClose only hides it.
        If fraSMS.Visible = False Then
            fraSMS.Visible = True
        Else
            fraSMS.Visible = False
        End If
    End Sub

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraSMS.Visible = False
    End Sub

    Private Sub cmdWhatsapp_Click(sender As Object, e As EventArgs) Handles cmdWhatsapp.Click

        Try
            Dim DBWaMsg As Microsoft.Office.Interop.Access.Dao.Database
            ' The wa\WaDB.mdb file beside the program is the hand-off to wa\wa1.exe. Its Wa table
            ' is emptied, then one row is added per checked list row with the name, the mobile
            ' number and the message.
            DBWaMsg = de.OpenDatabase(Application.StartupPath & "\wa\WaDB.mdb")
            DBWaMsg.Execute("Delete * From Wa")
            Dim i As Integer
            Dim rs As DAO.Recordset
            For i = 0 To Lv1.Items.Count - 1
                If Lv1.Items(i).Checked = True Then
                    ' A fresh recordset is opened and closed for every added row.
                    rs = DBWaMsg.OpenRecordset("Select * From wa")
                    rs.AddNew()
                    rs.Fields("T1").Value = Lv1.Items(i).SubItems(2).Text
                    rs.Fields("wanumber").Value = Lv1.Items(i).SubItems(3).Text
                    rs.Fields("Msg").Value = txtMessage.Text
                    rs.Update()
                    rs.Close()
                End If
            Next
            DBWaMsg.Close()
            DBWaMsg = Nothing
            ' Any error jumps to the empty Catch, so wa1.exe is not started and nothing is shown
            ' to the user.
            Process.Start(Application.StartupPath & "\wa\wa1.exe")
        Catch

        End Try


    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' Str puts a leading space before a non-negative number.
        lblLength.Text = Str(Len(txtMessage.Text))
        ' Estimated message parts use integer division by 160, plus 1, capped at 10. Example: 0 to
        ' 159 characters give 1, 160 gives 2, and 1600 or more give 10.
        lblSMS.Text = Math.Min(Len(txtMessage.Text) \ 160 + 1, 10)
    End Sub

    Private Sub cmdSendSMS_Click(sender As Object, e As EventArgs) Handles cmdSendSMS.Click
        For i As Integer = 0 To Lv1.Items.Count - 1
            ' Rows without a mobile are skipped. The URL joins SMSAPIPart1 and SMSAPIPart2, the
            ' mobile number, SMSAPIPart3, and the message escaped by Uri.EscapeDataString so
            ' spaces and & stay inside the query. One postdata call is made per row.
            If Lv1.Items(i).Checked And Lv1.Items(i).SubItems(3).Text <> "" Then postdata(SMSAPIPart1 & SMSAPIPart2 & Lv1.Items(i).SubItems(3).Text & SMSAPIPart3 & Uri.EscapeDataString(txtMessage.Text), "")
        Next
    End Sub
End Class
