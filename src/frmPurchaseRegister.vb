' Lists purchase transactions from a DAO database for a date range, filtered by party code
' pattern, account name prefix and item name prefix, and totals their quantity and amount. On load
' the form builds the list columns, bounds both date pickers from the FinancialYear table, sets
' them to the latest voucher date, and relabels controls from LanguagePack when the language is
' not English. Lv1Load fills the list from the current filters. Printing, deleting and
' double-click editing all act on the rows and checkboxes Lv1Load last produced, so the list must
' be loaded first. Printing copies the shown rows into a Printing table and starts Print.exe,
' while deleting removes checked vouchers from three tables and reloads.
Imports DAO
Public Class frmPurchaseRegister
    Private Sub frmPurchaseRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmPurchaseRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' Column order is relied on elsewhere: the untitled first column holds VoucherID,
        ' GetlblUnicode renames columns 1 to 9 by index, and totals, printing and editing read
        ' subitems 7, 8 and 9 as Qty, Rate and Amount.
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

        ' Lv1Load repeats this striping after every reload, because its Items.Clear discards these
        ' colours.
        For iLvTrav = 0 To Lv1.Items.Count - 1
            If isEven(iLvTrav) = True Then
                Lv1.Items.Item(iLvTrav).BackColor = Color.White
            Else
                Lv1.Items.Item(iLvTrav).BackColor = Color.AliceBlue
            End If
        Next


        ' datepickaa must run before maxdaterecord: a DateTimePicker raises an error when Value
        ' falls outside MinDate..MaxDate, and maxdaterecord's On Error Resume Next would then
        ' leave that picker unchanged.
        datepickaa()
        maxdaterecord()
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If

    End Sub
    ''' <summary>
    ''' Reads every LanguagePack row for the current language and copies LanguageText into each
    ''' control whose English caption equals LabelText. "Code" and "Item Name" each set two targets,
    ''' a label and a column header. A later row with the same LabelText overwrites an earlier one.
    ''' Returns "Catch" on any error or "End" otherwise; Load ignores the result.
    ''' </summary>
    Private Function GetlblUnicode()
        Dim cmnd As Recordset = Nothing
        Try
            ' Doubling single quotes keeps the language name inside the SQL string literal.
            cmnd = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While cmnd.EOF <> True

                If cmnd.Fields("LabelText").Value = "Purchase Register" Then
                    lblHeader.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Farmer Name" Then
                    lblAccountName.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Item Name" Then
                    lblItemName.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "From" Then
                    lblFromDate.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "To" Then
                    lblToDate.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "OK" Then
                    cmdOK.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Print" Then
                    cmdPrint.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Total Qty" Then
                    lblTotalQty.Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Total Amount" Then
                    lblTotalAmt.Text = cmnd.Fields("LanguageText").Value
                End If

                ' Column indexes follow the order added in Load; column 0, the VoucherID column,
                ' keeps its empty header.
                If cmnd.Fields("LabelText").Value = "Date" Then
                    Lv1.Columns(1).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "M/E" Then
                    Lv1.Columns(2).Text = cmnd.Fields("LanguageText").Value
                End If

                If cmnd.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(3).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Farmer" Then
                    Lv1.Columns(4).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Item Name" Then
                    Lv1.Columns(5).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Remarks" Then
                    Lv1.Columns(6).Text = cmnd.Fields("LanguageText").Value
                End If

                If cmnd.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns(7).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Rate" Then
                    Lv1.Columns(8).Text = cmnd.Fields("LanguageText").Value
                End If
                If cmnd.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns(9).Text = cmnd.Fields("LanguageText").Value
                End If


                cmnd.MoveNext()
            Loop
            cmnd.Close()
        Catch ex As Exception
            If cmnd IsNot Nothing Then cmnd.Close()
            GetlblUnicode = "Catch"
            Exit Function
        End Try
        GetlblUnicode = "End"
    End Function
    ''' <summary>
    ''' Each FinancialYear row overwrites the picker bounds, so the last row read sets the range.
    ''' Setting MinDate above the current MaxDate, or MaxDate below MinDate, raises an error that On
    ''' Error Resume Next skips, which leaves that bound unchanged.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim ccmmdd As Recordset
        ccmmdd = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While ccmmdd.EOF <> True
            dtpFromDate.MinDate = ccmmdd.Fields("StartDate").Value
            dtpFromDate.MaxDate = ccmmdd.Fields("EndDate").Value

            dtpToDate.MinDate = ccmmdd.Fields("StartDate").Value
            dtpToDate.MaxDate = ccmmdd.Fields("EndDate").Value
            ccmmdd.MoveNext()
        Loop
        ccmmdd.Close()
    End Function


    ''' <summary>
    ''' Max(Date) over Voucher returns Null when the table is empty, and both pickers then show
    ''' today. Otherwise both take the latest voucher date. For example, if the latest voucher is
    ''' 15-03, the first OK lists only that single day.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim comdd As Recordset
        Dim vClreDate As System.DBNull
        vClreDate = System.DBNull.Value
        comdd = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
        With comdd

            If IsDBNull(comdd.Fields(0).Value) Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                dtpFromDate.Value = IIf(comdd.Fields(0).Value Is vClreDate, 0, comdd.Fields(0).Value)
                dtpToDate.Value = IIf(comdd.Fields(0).Value Is vClreDate, 0, comdd.Fields(0).Value)
            End If
        End With
        comdd.Close()
    End Function

    ''' <summary>
    ''' Tests the lowest bit: 6 is binary 110, so 6 And 1 = 0 and it is even, while 7 And 1 = 1. Row
    ''' 0 is therefore white and row 1 AliceBlue.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0

    End Function
    ''' <summary>
    ''' Stripes any ListView by index parity, giving even rows c1 and odd rows c2. This matches the
    ''' isEven loops when called with White and AliceBlue.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1

            If (i Mod 2 = 0) Then
                lv.Items.Item(i).BackColor = c1
            Else
                lv.Items.Item(i).BackColor = c2
            End If

        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds the filter query from the pickers and the three search boxes, refills the list,
    ''' stripes it and recomputes the totals. Any error jumps to err1, which shows the error number
    ''' and description.
    ''' </summary>
    Public Function Lv1Load()
        On Error GoTo err1
        Dim LvAdd As ListViewItem
        Dim VClreValue As System.DBNull
        VClreValue = System.DBNull.Value
        Dim reload1 As Recordset
        Dim strcrObj As String
        ' An empty code box lists every row with a non-null PartyCode. Otherwise the text is used
        ' as a Like pattern with no wildcard added, so "12" matches only code 12 while "1*"
        ' matches 1, 12 and 105. A Null PartyCode is compared as 0.
        If txtSearch.Text = "" Then
            strcrObj = "PartyCode Is Not Null"
        Else
            strcrObj = "iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(txtSearch.Text, "'", "''") & "'"
        End If
        ' Dates are written as yyyy-MM-dd inside # delimiters so Jet does not read them by locale,
        ' and Between includes both end days. Name and item filters get a trailing *, so they
        ' match by prefix, and an empty box matches any non-null value.
        reload1 = cnDao.OpenRecordset("Select * From Transaction Where TransactionType In ('Purchase') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & strcrObj & " And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' And ItemName Like '" & Replace(txtSearch2.Text, "'", "''") & "*'  Order By Date,VchNo")

        Lv1.Items.Clear()

        Do While reload1.EOF <> True
            ' The item text is the VoucherID. Double-click and delete read it back with Val.
            LvAdd = Lv1.Items.Add(reload1.Fields("VoucherID").Value)
            LvAdd.SubItems.Add(Format(reload1.Fields("Date").Value, "dd-MM-yyyy") & "")
            ' Keeps only the first character of Shift, so "Morning" shows as "M". Appending ""
            ' turns a Null into empty text.
            LvAdd.SubItems.Add(Mid(reload1.Fields("Shift").Value & "", 1, 1))
            LvAdd.SubItems.Add(reload1.Fields("PartyCode").Value & "")
            LvAdd.SubItems.Add(reload1.Fields("AccountName").Value & "")
            LvAdd.SubItems.Add(reload1.Fields("ItemName").Value & "")
            LvAdd.SubItems.Add(reload1.Fields("ShortNarration").Value & "")
            ' Null numbers show as 0.00. The totals below are summed from this two-decimal text,
            ' not from the raw field values.
            LvAdd.SubItems.Add(Format(IIf(reload1.Fields("Qty").Value Is VClreValue, 0, reload1.Fields("Qty").Value), "0.00"))
            LvAdd.SubItems.Add(Format(IIf(reload1.Fields("Price").Value Is VClreValue, 0, reload1.Fields("Price").Value), "0.00"))
            LvAdd.SubItems.Add(Format(IIf(reload1.Fields("SubTotal").Value Is VClreValue, 0, reload1.Fields("SubTotal").Value), "0.00"))
            reload1.MoveNext()
        Loop
        reload1.Close()
        reload1 = Nothing


        For iLvTrav = 0 To Lv1.Items.Count - 1
            If isEven(iLvTrav) = True Then
                Lv1.Items.Item(iLvTrav).BackColor = Color.White
            Else
                Lv1.Items.Item(iLvTrav).BackColor = Color.AliceBlue
            End If
        Next
        ' Totals restart at 0 and then add Val of each row's Qty (subitem 7) and Amount (subitem
        ' 9). The "0.00" format has no thousands separator, so Val reads the whole number.
        txtQty.Text = 0
        txtAmount.Text = 0

        For X = 0 To Lv1.Items.Count - 1
            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items(X).SubItems(7).Text)
            txtAmount.Text = Val(txtAmount.Text) + Val(Lv1.Items(X).SubItems(9).Text)
        Next
        ' Stops here on success so the error handler below runs only after a failure.
        Exit Function

err1:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        If Not reload1 Is Nothing Then reload1.Close()
    End Function

    ''' <summary>
    ''' Enter moves focus From date to To date to OK. The search boxes chain the same way to OK.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub

    Private Sub dtpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged


    End Sub

    ''' <summary>
    ''' Uses the first selected row and puts its VoucherID into LyEdit before LvEditPurchase runs
    ''' and before frmPurchase is shown as a child of MDIParent1.
    ''' </summary>
    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditPurchase()
            frmPurchase.MdiParent = MDIParent1
            frmPurchase.Show()

        End If


    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Points Path.OT7 at the purchase report, empties Printing, then writes one Printing row per
    ''' listed item before launching Print.exe after a one-second pause. Only rows currently in the
    ''' list are printed, so an empty list prints no rows.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\PurchaseBook.rpt'")
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim cmnd1, cmnd2 As Recordset
        Dim X As Integer
        cmnd1 = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        cmnd2 = cnDao.OpenRecordset("Select * From [Company]")
        For X = 0 To Lv1.Items.Count - 1
            cmnd1.AddNew()
            cmnd1.Fields("T1").Value = Lv1.Items.Item(X).SubItems(1).Text
            cmnd1.Fields("T2").Value = Lv1.Items.Item(X).SubItems(2).Text
            cmnd1.Fields("T3").Value = Lv1.Items.Item(X).SubItems(3).Text
            cmnd1.Fields("T4").Value = Lv1.Items.Item(X).SubItems(4).Text
            cmnd1.Fields("T5").Value = Lv1.Items.Item(X).SubItems(5).Text
            cmnd1.Fields("T6").Value = Lv1.Items.Item(X).SubItems(6).Text

            ' N1 stores the zero-based row position, and N2 to N4 store Qty, Rate and Amount
            ' parsed back from the list text.
            cmnd1.Fields("N1").Value = Val(X)
            cmnd1.Fields("N2").Value = Val(Lv1.Items.Item(X).SubItems(7).Text)
            cmnd1.Fields("N3").Value = Val(Lv1.Items.Item(X).SubItems(8).Text)
            cmnd1.Fields("N4").Value = Val(Lv1.Items.Item(X).SubItems(9).Text)


            cmnd1.Fields("T15").Value = "PURCHASE BOOK"
            cmnd1.Fields("T16").Value = "FROM " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            ' cmnd2 is never moved, so every row receives the fields of the first Company record.
            cmnd1.Fields("c1").Value = cmnd2.Fields("CompanyName")
            cmnd1.Fields("c2").Value = cmnd2.Fields("address")
            cmnd1.Fields("c3").Value = cmnd2.Fields("Address2")
            cmnd1.Fields("c4").Value = cmnd2.Fields("city")
            cmnd1.Fields("c5").Value = cmnd2.Fields("phone")
            cmnd1.Fields("c6").Value = cmnd2.Fields("mobile")
            cmnd1.Update()
        Next
        cmnd1.Close()
        cmnd2.Close()

        System.Threading.Thread.Sleep(1000)
        Process.Start(Application.StartupPath & "\Print.exe")

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch1.Focus()
        End If

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    ''' <summary>
    ''' Sets every row's checkbox to match the Select All box. Delete later acts only on checked
    ''' rows.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        If chkSelectAll.Checked = True Then
            For X = 0 To Lv1.Items.Count - 1
                Lv1.Items(X).Checked() = True
            Next

        Else
            For X = 0 To Lv1.Items.Count - 1
                Lv1.Items(X).Checked() = False
            Next

        End If


    End Sub

    Private Sub txtSearch1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch2.Focus()
        End If

    End Sub

    Private Sub txtSearch2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch2.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Asks for two confirmations, a Yes/No prompt and then typed text that must equal the digits
    ''' shown exactly. For each checked row it deletes by VoucherID from Tran, Transaction and
    ''' Voucher in that order. This removes every row with that voucher ID, including rows hidden by
    ''' the current filters.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim strCaptcha As String
        If MsgBox("Are you sure to delete these entries", vbQuestion + vbYesNo, "") = vbYes Then
            strCaptcha = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If strCaptcha = "123456789" Then
                For x = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(x).Checked Then
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items(x).Text) & "")
                        cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(Lv1.Items(x).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items(x).Text) & "")
                    End If
                Next
                MsgBox("Selected Entries are Deleted Sucessfully", vbInformation, "")
                ' Reloading drops the deleted rows from the list and recomputes the totals with
                ' the same filters.
                Lv1Load()
            End If
        End If
    End Sub
End Class
