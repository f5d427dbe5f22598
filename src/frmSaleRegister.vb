' Shows sale transactions in a list for a chosen date range and optional party code, account name
' and item name filters, and totals their quantity and amount. On load, the date pickers are
' limited to the financial year and set to the latest voucher date; OK then fills the list through
' Lv1Load. Printing copies the listed rows into the Printing table and starts the external
' Print.exe. Checked rows can be deleted from three tables, and double-clicking a row opens it in
' frmSale.
Imports DAO

Public Class frmSaleRegister

    Private Sub frmSaleRegister_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' The order matters: datepickaa sets the picker ranges before maxdaterecord sets their values,
    ''' so the latest voucher date is placed inside the financial year limits. Labels are translated
    ''' only when the language is not English.
    ''' </summary>
    Private Sub frmSaleRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' The first, untitled column holds the VoucherID as the item text; the other nine columns
        ' are subitems 1 to 9, and Lv1Load, cmdPrint_Click and the totals all rely on those
        ' indexes.
        With Lv1.Columns
            .Add("", 20)
            .Add("Date", 90)
            .Add("M/E", 80, HorizontalAlignment.Center)
            .Add("Code", 70, HorizontalAlignment.Center)
            .Add("Farmer", 200)
            .Add("Item", 200)
            .Add("Remarks", 100, HorizontalAlignment.Center)
            .Add("Qty", 80, HorizontalAlignment.Right)
            .Add("Rate", 80, HorizontalAlignment.Right)
            .Add("Amount", 100, HorizontalAlignment.Right)

        End With
        Dim a As Integer
        For a = 0 To Lv1.Items.Count - 1
            If isEven(a) Then
                Lv1.Items.Item(a).BackColor = Color.White 'Color
            Else
                Lv1.Items.Item(a).BackColor = Color.AliceBlue 'Color
            End If
        Next a

        datepickaa()

        maxdaterecord()
        If GetLanguageName <> "English" Then
            GetlblUnicode()

        End If
    End Sub


    ''' <summary>
    ''' Every FinancialYear row is applied in turn, so the last row read sets the final ranges. On
    ''' Error Resume Next skips any failed assignment, for example a MinDate later than the picker's
    ''' current MaxDate, and the loop carries on.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While rs.EOF = False
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value

            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop

        rs.Close()
    End Function
    ''' <summary>
    ''' Max(Date) returns a single row whose value is DBNull when Voucher has no rows; in that case
    ''' both pickers show today's date.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next
        Dim Mydata As Recordset

        Dim mynull As DBNull = DBNull.Value

        Mydata = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")

        With Mydata

            If Mydata.Fields(0).Value Is mynull Then
                dtpFromDate.Value = Now.Date
                dtpToDate.Value = Now.Date
            Else

                ' Both pickers get the latest voucher date. If that date falls outside the range
                ' set by datepickaa, the error is skipped and the picker keeps its earlier value.
                dtpFromDate.Value = IIf(Mydata.Fields(0).Value Is mynull, 0, Mydata.Fields(0).Value)
                dtpToDate.Value = IIf(Mydata.Fields(0).Value Is mynull, 0, Mydata.Fields(0).Value)

            End If
        End With
        Mydata.Close()


    End Function

    ''' <summary>
    ''' Tests the lowest bit: 4 And 1 = 0 gives True, and 3 And 1 = 1 gives False. This drives the
    ''' white and AliceBlue row banding.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return ((numToCheck And 1) = 0)
    End Function
    ''' <summary>
    ''' Gives even rows c1 and odd rows c2, using Mod 2 instead of the bit test in isEven.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If (i Mod 2) = 0 Then
                lv.Items.Item(i).BackColor = c1 'Color
            Else
                lv.Items.Item(i).BackColor = c2 'Color
            End If
        Next
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Rebuilds the list from Transaction rows of type Sale, then refreshes the banding and the two
    ''' total boxes. Any error shows a message box, closes the recordset and leaves the list as far
    ''' as it was filled.
    ''' </summary>
    Function Lv1Load()

        On Error GoTo Lv1Load_Error

        Dim CodeFilter As String
        Dim Mydata As Recordset
        Dim a As Integer

        Dim mynull As DBNull = DBNull.Value
        Dim itemx As ListViewItem

        ' With an empty code box, every row with a PartyCode passes. Otherwise the text is matched
        ' with Like and no wildcard is added, so "12" matches only code 12 unless the user types *
        ' or ? themselves.
        If txtSearch.Text = "" Then
            CodeFilter = ("PartyCode Is Not Null")
        Else
            CodeFilter = ("iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(txtSearch.Text, "'", "''") & "'")
        End If

        ' Dates are written as #yyyy-MM-dd# so Jet reads them the same way whatever the regional
        ' setting. Account and item names are prefix matches, so "Ram" becomes Like 'Ram*'. Quotes
        ' are doubled so that a name such as O'Neil stays inside the string literal.
        Mydata = cnDao.OpenRecordset("Select * From Transaction Where TransactionType In ('Sale') And Date Between #" & _
        Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & CodeFilter & _
        " And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' And ItemName Like '" & Replace(txtSearch2.Text, "'", "''") & "*'  Order By Date,VchNo")

        Lv1.Items.Clear()

        Do While Mydata.EOF = False
            itemx = Lv1.Items.Add(Mydata.Fields("VoucherID").Value)

            itemx.SubItems.Add(Format(Mydata.Fields("Date").Value, "dd-MM-yyyy") & "")
            ' Only the first character of Shift is kept for the narrow M/E column. The & "" turns
            ' a null into an empty string.
            itemx.SubItems.Add(Mid(Mydata.Fields("Shift").Value & "", 1, 1))
            itemx.SubItems.Add(Mydata.Fields("PartyCode").Value & "")
            itemx.SubItems.Add(Mydata.Fields("AccountName").Value & "")
            itemx.SubItems.Add(Mydata.Fields("ItemName").Value & "")
            itemx.SubItems.Add(Mydata.Fields("ShortNarration").Value & "")
            ' Null numbers are shown as 0. Price and SubTotal are formatted with "0.00" and no
            ' thousands separator, so Val can later read them back in full.
            itemx.SubItems.Add(IIf(Mydata.Fields("Qty").Value Is mynull, 0, Mydata.Fields("Qty").Value))
            itemx.SubItems.Add(Format(IIf(Mydata.Fields("Price").Value Is mynull, 0, Mydata.Fields("Price").Value), "0.00"))
            itemx.SubItems.Add(Format(IIf(Mydata.Fields("SubTotal").Value Is mynull, 0, Mydata.Fields("SubTotal").Value), "0.00"))

            Mydata.MoveNext()
        Loop

        Mydata.Close()
        Mydata = Nothing

        For a = 0 To Lv1.Items.Count - 1
            If isEven(a) Then
                Lv1.Items.Item(a).BackColor = Color.White 'Color
            Else
                Lv1.Items.Item(a).BackColor = Color.AliceBlue 'Color
            End If
        Next a

        txtQty.Text = 0
        txtAmount.Text = 0
        ' Totals are summed from the displayed text, not from the database. For example, amounts
        ' 150.00 and 75.50 give txtAmount = 225.5. With an empty list, both boxes stay at 0.
        For a = 0 To Lv1.Items.Count - 1
            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items.Item(a).SubItems(7).Text)
            txtAmount.Text = Val(txtAmount.Text) + Val(Lv1.Items.Item(a).SubItems(9).Text)
        Next a
Lv1Load_Exit:
        Exit Function

Lv1Load_Error:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        If Not Mydata Is Nothing Then Mydata.Close()
        Resume Lv1Load_Exit
    End Function


    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        ' The double negative means this is true only when the key is Enter, matching the test in
        ' dtpToDate_KeyDown.
        If Not e.KeyCode <> Keys.Enter Then
            dtpToDate.Focus()

        End If
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()

        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Lv1Load()

    End Sub

    ''' <summary>
    ''' The selected row's VoucherID is stored in LyEdit before LvEditSale is called, and frmSale is
    ''' then shown as a child of MDIParent1.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditSale()
            frmSale.MdiParent = MDIParent1
            frmSale.Show()
        End If
    End Sub

    ''' <summary>
    ''' The Printing table is emptied and then refilled with one row per list item. Only after both
    ''' recordsets are closed, and after a one-second pause, is Print.exe started from the
    ''' application folder.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\PurchaseBook.rpt'")
        cnDAOPrinting.Execute("Delete * From Printing")

        Dim rs As Recordset
        Dim rs2 As Recordset

        Dim a As Integer

        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rs2 = cnDao.OpenRecordset("Select * From [Company]")

        ' T1 to T6 take the text columns, N1 the zero-based row position, and N2 to N4 the
        ' quantity, rate and amount read back with Val. T15 and T16 carry the title and the date
        ' range.
        For a = 0 To Lv1.Items.Count - 1
            rs.AddNew()

            rs.Fields("T1").Value = Lv1.Items.Item(a).SubItems(1).Text
            rs.Fields("T2").Value = Lv1.Items.Item(a).SubItems(2).Text
            rs.Fields("T3").Value = Lv1.Items.Item(a).SubItems(3).Text
            rs.Fields("T4").Value = Lv1.Items.Item(a).SubItems(4).Text
            rs.Fields("T5").Value = Lv1.Items.Item(a).SubItems(5).Text
            rs.Fields("T6").Value = Lv1.Items.Item(a).SubItems(6).Text

            rs.Fields("N1").Value = Val(a)
            rs.Fields("N2").Value = Val(Lv1.Items.Item(a).SubItems(7).Text)
            rs.Fields("N3").Value = Val(Lv1.Items.Item(a).SubItems(8).Text)
            rs.Fields("N4").Value = Val(Lv1.Items.Item(a).SubItems(9).Text)

            rs.Fields("T15").Value = "SALE BOOK"
            rs.Fields("T16").Value = "FROM " & Format(Me.dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(Me.dtpToDate.Value, "dd-MM-yyyy")

            ' rs2 is never moved, so every printed row carries the company details from the first
            ' Company row.
            rs.Fields("c1").Value = rs2.Fields("CompanyName")
            rs.Fields("c2").Value = rs2.Fields("address")
            rs.Fields("c3").Value = rs2.Fields("Address2")
            rs.Fields("c4").Value = rs2.Fields("city")
            rs.Fields("c5").Value = rs2.Fields("phone")
            rs.Fields("c6").Value = rs2.Fields("mobile")
            rs.Update()

        Next a
        rs.Close()
        rs2.Close()

        Threading.Thread.Sleep(1000)

        System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")

    End Sub
    ''' <summary>
    ''' Applies the LanguagePack rows for the current language to the labels, buttons and column
    ''' headers by matching LabelText against fixed English keys. "Code" and "Item Name" each update
    ''' both a label and a column header. It returns "Catch" on any exception and "End" otherwise,
    ''' and the Load handler ignores this value.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rsl As Recordset
            rsl = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")

            Do While Not rsl.EOF
                If rsl.Fields("LabelText").Value = "Sale Register" Then
                    lblHeader.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Farmer Name" Then
                    lblAccountName.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Item Name" Then
                    lblItemName.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "From" Then
                    lblFromDate.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "To" Then
                    lblToDate.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "OK" Then
                    cmdOK.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Print" Then
                    cmdPrint.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Total Qty" Then
                    lblTotalQty.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Total Amount" Then
                    lblTotalAmt.Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Date" Then
                    Lv1.Columns.Item(1).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "M/E" Then
                    Lv1.Columns.Item(2).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns.Item(3).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Farmer" Then
                    Lv1.Columns.Item(4).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Item Name" Then
                    Lv1.Columns.Item(5).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Remarks" Then
                    Lv1.Columns.Item(6).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns.Item(7).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Rate" Then
                    Lv1.Columns.Item(8).Text = rsl.Fields("LanguageText").Value & ""
                End If
                If rsl.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns.Item(9).Text = rsl.Fields("LanguageText").Value & ""
                End If
                rsl.MoveNext()
            Loop

            rsl.Close()

        Catch ex As Exception
            Return "Catch"
        Finally


        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Copies the state of the select-all box to every row's Checked flag, which is what
    ''' cmdDelete_Click acts on.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As System.EventArgs) Handles chkSelectAll.Click
        Dim a As Integer
        If chkSelectAll.Checked Then
            For a = 0 To Lv1.Items.Count - 1
                Lv1.Items(a).Checked = True
            Next a
        Else
            For a = 0 To Lv1.Items.Count - 1
                Lv1.Items(a).Checked = False
            Next a
        End If
    End Sub

    ''' <summary>
    ''' Two confirmations are needed: a Yes/No prompt, and then typing exactly the text shown in the
    ''' input box. Any other input, including Cancel (which returns an empty string), deletes
    ''' nothing.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure to delete these entries", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "") = MsgBoxResult.Yes Then
            Dim sa As String
            sa = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm", "", -1, -1)
            If sa = "123456789" Then
                Dim a As Integer
                For a = 0 To Lv1.Items.Count - 1

                    If Lv1.Items.Item(a).Checked = True Then
                        ' For each checked row, records with that VoucherID are removed from Tran,
                        ' Transaction and Voucher in that order, each as its own Execute call.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items.Item(a).Text) & "")
                        cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(Lv1.Items.Item(a).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items.Item(a).Text) & "")
                    End If
                Next a


                MsgBox("Selected Entries are Deleted Sucessfully", MsgBoxStyle.Information, "")
                ' Reloads with the current filters so that the deleted rows leave the list and the
                ' totals are recalculated.
                Lv1Load()
            End If
        End If
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter moves focus from the code box to the account name box, then to the item name box
        ' and then to OK, so the filters can be filled in from the keyboard alone.
        If e.KeyCode = Keys.Return Then
            txtSearch1.Focus()
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub txtSearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSearch2.Focus()
        End If
    End Sub

    Private Sub txtSearch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch2.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdOK.Focus()
        End If
    End Sub
End Class
