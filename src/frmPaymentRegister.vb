' Lists payment vouchers within a date range, filtered by party code and farmer-name prefix,
' totals their amounts, and lets the user open, print or delete them. On load the form builds six
' list columns, limits both date pickers to the financial year, sets them to the latest milk
' purchase date and, for a non-English language, relabels controls from the language pack. Lv1Load
' fills the list. Each item's text holds the VoucherID, and subitems 1 to 5 hold date, code,
' farmer, narration and amount. Printing, opening and deleting read back from those same
' positions, so the column order set in Load must stay in step with them.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.VisualBasic.FileIO
Public Class frmPaymentRegister

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub frmPaymentRegister_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmPaymentRegister_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)
        ' Column 0 has no header and carries the VoucherID as item text; GetlblUnicode, Lv1Load
        ' and cmdPrint_Click address the other columns by index 1 to 5.
        With Lv1.Columns
            .Add("", 20)
            .Add("Date", 100)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer", 400)
            .Add("Narration", 250)
            .Add("Amount", 150, HorizontalAlignment.Right)

        End With
        ' Range first, then value: maxdaterecord assigns dates that must fall between the MinDate
        ' and MaxDate set here.
        datepickaa()
        maxdaterecord()

        'Add Language Pack Compatibility
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If

    End Sub
    ''' <summary>
    ''' Walks every LanguagePack row for the current language and copies LanguageText onto whichever
    ''' control its LabelText names; a "Code" row relabels both lblCodeName and list column 2.
    ''' Returns "Catch" if reading fails, else "End"; Load ignores the result.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim cn As DAO.Recordset
            cn = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While Not cn.EOF
                If cn.Fields("LabelText").Value = "Payment Book" Then
                    Me.lblHeader.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Code" Then
                    Me.lblCodeName.Text = cn.Fields("LanguageText").Value & ""
                End If
                If cn.Fields("LabelText").Value = "From" Then
                    Me.lblFromDate.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "To" Then
                    Me.lblToDateName.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Total Amount" Then
                    Me.lblTotalAmtName.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Farmer Name" Then
                    Me.lblAccountName.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "OK" Then
                    Me.cmdOK.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Print" Then
                    Me.cmdPrint.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Close" Then
                    Me.cmdClose.Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Date" Then
                    Me.Lv1.Columns(1).Text = cn.Fields("LanguageText").Value & ""
                End If
                If cn.Fields("LabelText").Value = "Code" Then
                    Me.Lv1.Columns(2).Text = cn.Fields("LanguageText").Value & ""
                End If
                If cn.Fields("LabelText").Value = "Farmer" Then
                    Me.Lv1.Columns(3).Text = cn.Fields("LanguageText").Value & ""
                End If

                If cn.Fields("LabelText").Value = "Narration" Then
                    Me.Lv1.Columns(4).Text = cn.Fields("LanguageText").Value & ""
                End If
                If cn.Fields("LabelText").Value = "Amount" Then
                    Me.Lv1.Columns(5).Text = cn.Fields("LanguageText").Value & ""
                End If

                cn.MoveNext()
            Loop
            cn.Close()
        Catch ex As Exception
            Return "Catch"
        Finally

        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Sets both pickers' allowed range from FinancialYear rows; with several rows, the last row
    ''' read decides. Under On Error Resume Next a failing assignment is skipped and the next line
    ''' runs.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim mrs As DAO.Recordset
        mrs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While mrs.EOF = False
            Me.dtpFromDate.MinDate = mrs.Fields("StartDate").Value
            Me.dtpFromDate.MaxDate = mrs.Fields("EndDate").Value
            Me.dtpToDate.MinDate = mrs.Fields("StartDate").Value
            Me.dtpToDate.MaxDate = mrs.Fields("EndDate").Value
            mrs.MoveNext()
        Loop
        mrs.Close()
    End Function
    ''' <summary>
    ''' Sets both pickers to the latest 'Milk Purchase' voucher date, or to today when Max returns
    ''' Null because no such voucher exists. A date outside the range set by datepickaa fails and is
    ''' skipped, leaving the picker's prior value.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim m As DateTime
        Dim tnull As System.DBNull = System.DBNull.Value
        Dim Mrs As DAO.Recordset
        Mrs = cnDao.OpenRecordset("Select Max(Date) From [Voucher] Where TransactionType In ('Milk Purchase')")
        With Mrs
            If .Fields(0).Value Is tnull Then
                Me.dtpFromDate.Value = Today
                Me.dtpToDate.Value = Today
            Else
                Me.dtpFromDate.Value = IIf(.Fields(0).Value Is tnull, 0, .Fields(0).Value)
                Me.dtpToDate.Value = IIf(.Fields(0).Value Is tnull, 0, .Fields(0).Value)
            End If
        End With

        Mrs.Close()
    End Function
    ''' <summary>
    ''' Tests the lowest bit: 6 And 1 = 0 gives True, 7 And 1 = 1 gives False.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0


    End Function
    ''' <summary>
    ''' Colours rows c1, c2, c1 and so on by index parity, the same pattern Lv1Load applies with
    ''' White and AliceBlue.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim index As Integer
        For index = 0 To lv.Items.Count - 1
            If index Mod 2 = 0 Then
                'set the color for even rows
                lv.Items(index).BackColor = c1
            Else
                'set the color for odd rows
                lv.Items(index).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from Payment vouchers dated between the two pickers inclusive, then totals
    ''' the amounts into txtBalance and shades alternate rows.
    ''' </summary>
    Function Lv1Load()
        Dim ListX As ListViewItem, rs As DAO.Recordset, md As DAO.Recordset, strSql As String
        Dim FrmDate As Date, ToDate As Date
        Dim tnull As System.DBNull = System.DBNull.Value, I As Integer
        On Error GoTo SecondLable:
        ' An empty code box matches any voucher with a party code. Otherwise the text is a Like
        ' pattern, so "12" matches only code 12 unless the user types wildcards, and Null codes
        ' compare as 0.
        If txtSearch.Text = "" Then
            strSql = "(PartyCode Is Not Null)"
        Else
            strSql = "iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(txtSearch.Text, "'", "''") & "'"
        End If

        ' The farmer box acts as a prefix: "Ra" becomes Like 'Ra*', and an empty box matches every
        ' name.
        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Payment') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & strSql & " And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' Order By Date,VchNo")
        Lv1.Items.Clear()
        Do While Not rs.EOF
            ListX = Lv1.Items.Add(rs.Fields("VoucherID").Value): ListX.SubItems.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy"))
            ' The party code comes from the voucher's Account row; when no row is found, a blank
            ' subitem is still added so later subitem indexes stay aligned.
            md = cnDao.OpenRecordset("Select * From Account Where AccountID=" & rs.Fields("AccountID").Value & "")
            If md.EOF = False Then ListX.SubItems.Add(md.Fields("PartyCode").Value & "") Else ListX.SubItems.Add("")
            md.Close()
            ListX.SubItems.Add(rs.Fields("AccountName").Value & "")
            ' Only the first Tran row of the voucher supplies narration and amount; a Null amount
            ' or a missing row shows 0.00.
            md = cnDao.OpenRecordset("Select * From Tran Where VoucherID=" & rs.Fields("VoucherID").Value & "")
            If md.EOF = False Then
                ListX.SubItems.Add(md.Fields("ShortNarration").Value & "")
                ListX.SubItems.Add(Format(IIf(md.Fields("Amount").Value Is tnull, 0, md.Fields("Amount").Value), "0.00"))
            Else
                ListX.SubItems.Add("")
                ListX.SubItems.Add(Format(0, "0.00"))
            End If
            md.Close()
            rs.MoveNext()
        Loop
        rs.Close()
        ' The sum applies Val to the formatted text: rows showing 100.00 and 250.50 give 350.5.
        txtBalance.Text = 0
        For I = 0 To Lv1.Items.Count - 1
            txtBalance.Text = Val(txtBalance.Text) + Val(Lv1.Items(I).SubItems(5).Text)
        Next
        For I = 0 To Lv1.Items.Count - 1
            If isEven(I) = True Then
                Lv1.Items(I).BackColor = Color.White
            Else
                Lv1.Items(I).BackColor = Color.AliceBlue
            End If

        Next
Exit Function
' Reports the error, then clears it with GoTo -1 and switches to Resume Next, so closing
' recordsets that are not open cannot raise again.
SecondLable:
    MsgBox("Error" & " " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    On Error GoTo -1
    On Error Resume Next
    md.Close()
    rs.Close()



    End Function

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub
    ''' <summary>
    ''' Enter moves focus from the From date to the To date, then on to OK.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpFromDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpFromDate.ValueChanged

    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Passes the VoucherID of the first selected row through LyEdit before calling
    ''' EditModifyVoucher.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems.Item(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Fills the Printing table from the list as currently shown, not from a fresh query, so the
    ''' output matches what the user last loaded with OK.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click

        ' Records which report file to use and empties the previous print rows before new ones are
        ' written.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\PaymentRegister.rpt'")
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim mrs As DAO.Recordset
        mrs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Dim ms As DAO.Recordset
        ms = cnDao.OpenRecordset("Select * From [Company]")
        For I As Integer = 0 To Lv1.Items.Count - 1
            mrs.AddNew()
            mrs.Fields("T1").Value = Lv1.Items(I).SubItems(1).Text
            mrs.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
            mrs.Fields("T3").Value = Lv1.Items(I).SubItems(3).Text
            mrs.Fields("T4").Value = Lv1.Items(I).SubItems(4).Text
            mrs.Fields("N2").Value = Val(Lv1.Items(I).SubItems(5).Text)
            ' N1 holds the zero-based row position.
            mrs.Fields("N1").Value = Val(I)


            mrs.Fields("T15").Value = "PAYMENT REGISTER "
            mrs.Fields("T16").Value = "FROM " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")

            ' Company details come from the first Company row and repeat on every print row, since
            ' ms is never advanced.
            mrs.Fields("c1").Value = ms.Fields("CompanyName")
            mrs.Fields("c2").Value = ms.Fields("address")
            mrs.Fields("c3").Value = ms.Fields("Address2")
            mrs.Fields("c4").Value = ms.Fields("city")
            mrs.Fields("c5").Value = ms.Fields("phone")
            mrs.Fields("c6").Value = ms.Fields("mobile")
            mrs.Update()
        Next
        mrs.Close()
        ms.Close()

        ' Waits one second, then starts Print.exe from the application folder.
        System.Threading.Thread.Sleep(1000)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    Private Sub chkSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkSelectAll.Click
        Dim i As Integer
        If chkSelectAll.Checked = True Then
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus from the code box to the farmer box, and from there to OK.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch1.Focus()

        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub txtSearch1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Deletion needs a Yes answer and the typed confirmation string; cancelling either step
    ''' deletes nothing.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure to delete these entries", vbQuestion + vbYesNo) = vbYes Then
            Dim Captch As String
            Captch = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If Captch = "123456789" Then
                For J As Integer = 0 To Lv1.Items.Count - 1
                    If Lv1.Items.Item(J).Checked = True Then
                        ' Tran rows are deleted before their Voucher row, so no transaction lines
                        ' remain for a removed voucher; the VoucherID is taken from each checked
                        ' item's text.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items.Item(J).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items.Item(J).Text) & "")
                    End If
                Next
                MsgBox("Selected Entries are Deleted Sucessfully", vbInformation)
                ' Reloads so deleted vouchers leave both the list and the total.
                Lv1Load()
            End If
        End If
    End Sub
End Class
