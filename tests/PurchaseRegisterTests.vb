Imports MilkDiaryManagement.My
' The milk purchase register, opened from the ribbon on three farmers' December purchases.
Public Class PurchaseRegisterTests
    ''' <summary>
    ''' Builds three farmers, four purchase vouchers and one sale row, then opens the register from
    ''' the main window and lists 1 to 31 December. The January purchase (voucher 4) and the 'Milk
    ''' Sale' row (voucher 5) must both stay out of that listing, so every test starts from rows R1,
    ''' S2, M3.
    ''' </summary>
    Private Function Open() As frmMilkPurchaseRegister
        Dim m = OpenMain()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, city) Values (1, 'Ram', 'Ram P', 'R1', '98765', 'Pune')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (2, 'Shyam', 'S2', '91111')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (3, 'Mohan', 'M3', '')")
        Entry(1, 1, "01-Dec-26", 1, "Morning", "Buffalo", 10, 6, 400)
        Entry(2, 2, "01-Dec-26", 2, "Evening", "Buffalo", 8, 5, 300)
        Entry(3, 3, "02-Dec-26", 3, "Morning", "Cow", 5, 4, 150)
        Entry(4, 4, "01-Jan-27", 1, "Morning", "Cow", 99, 4, 999)
        cnDao.Execute("Insert Into Transaction1 (VoucherID, TransactionType, Date, AccountID, AccountName, PartyCode, Shift, MilkType, Qty) Values (5, 'Milk Sale', #01-Dec-26#, 1, 'Ram', 'R1', 'Morning', 'Cow', 7)")
        ' Clearing the default instance makes the menu click build a new register form instead of
        ' reusing one from an earlier test.
        MyProject.Forms.frmMilkPurchaseRegister = Nothing
        m.mnuMilkPurchaseRegister.PerformClick()
        Dim f = MyProject.Forms.frmMilkPurchaseRegister
        f.dtpFromDate.Value = #12/1/2026#
        f.dtpToDate.Value = #12/31/2026#
        ' Answer() with no replies before OK, followed by Assert.Empty(Said), requires the listing
        ' to raise no message.
        Answer()
        f.cmdOK.PerformClick()
        Assert.Empty(Said)
        Return f
    End Function

    ''' <summary>
    ''' Writes one purchase into Voucher, Tran and Transaction1 under the same VoucherID and derives
    ''' the detail columns from the arguments: FatKg = Qty*Fat/100, SNFKg = Qty*0.085, MilkRate =
    ''' Amt/Qty, and FatAmt and SNFAmt are each half of Amt. For entry 1, 10 litres at 6% for 400
    ''' give 0.6, 0.85, 40 and 200 + 200.
    ''' </summary>
    Private Sub Entry(ByVal ID As Integer, ByVal No As Integer, ByVal Day As String, ByVal Acc As Integer, ByVal Shift As String, ByVal Milk As String, ByVal Qty As Double, ByVal Fat As Double, ByVal Amt As Double)
        ' Acc indexes the name and code arrays, so it must be 1 to 3; index 0 is never used.
        Dim n = {"", "Ram", "Shyam", "Mohan"}(Acc), c = {"", "R1", "S2", "M3"}(Acc)
        cnDao.Execute("Insert Into Voucher (VoucherID, TransactionType, VchNo, Date, AccountID) Values (" & ID & ", 'Milk Purchase', " & No & ", #" & Day & "#, " & Acc & ")")
        cnDao.Execute("Insert Into Tran (VoucherID, TranType, Date, AccountID, Amount) Values (" & ID & ", 'Milk Purchase', #" & Day & "#, " & Acc & ", " & Amt & ")")
        cnDao.Execute("Insert Into Transaction1 (VoucherID, TransactionType, VchNo, Date, AccountID, AccountName, PartyCode, Shift, MilkType, Qty, FatPercentage, FatKg, CLRPercentage, SNFPercentage, SNFKg, MilkRate, FatRate, SNFRate, FatAmt, SNFAmt, Subtotal) Values (" &
            ID & ", 'Milk Purchase', " & No & ", #" & Day & "#, " & Acc & ", '" & n & "', '" & c & "', '" & Shift & "', '" & Milk & "', " & Qty & ", " & Fat & ", " & Qty * Fat / 100 & ", 28, 8.5, " & Qty * 0.085 & ", " & Amt / Qty & ", 300, 200, " & Amt / 2 & ", " & Amt / 2 & ", " & Amt & ")")
    End Sub

    ''' <summary>
    ''' Joins a list row's subitems with "|" after skipping the first column, so the date comes
    ''' first.
    ''' </summary>
    Private Function Row(ByVal it As ListViewItem) As String
        Return String.Join("|", it.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text))
    End Function

    Private Function Codes(ByVal f As frmMilkPurchaseRegister) As String
        ' Subitem 5 holds the party code, as the expected row in the first test shows (date,
        ' number, M, BM, then the code).
        Return String.Join(",", f.Lv1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(5).Text))
    End Function

    Private Sub Check(ByVal f As frmMilkPurchaseRegister, ParamArray Rows() As Integer)
        For Each i In Rows : f.Lv1.Items(i).Checked = True : Next
    End Sub

    ''' <summary>
    ''' Collects one field from every Printing row in order. Appending "" turns a null field into an
    ''' empty string, which is why a farmer with no mobile shows up as a trailing comma.
    ''' </summary>
    Private Function Printed(ByVal Field As String) As String
        Dim l As New List(Of String)
        With cnDAOPrinting.OpenRecordset("Select * From Printing")
            Do While Not .EOF
                l.Add(.Fields(Field).Value & "")
                .MoveNext()
            Loop
        End With
        Return String.Join(",", l)
    End Function

    <Fact>
    Public Sub OkListsPurchasesWithTotalsAndFilters()
        Dim f = Open()
        Assert.Equal("R1,S2,M3", Codes(f))
        ' Row 0 is voucher 1, and its FatKg 0.600, SNFKg 0.850 and rate 40.00 are the values Entry
        ' derived.
        Assert.Equal("01-12-2026|1|M|BM|R1|Ram|10.00|6.00|0.600|28.00|8.50|0.850|40.00|200.00|200.00|400.00|1", Row(f.Lv1.Items(0)))
        Assert.Equal("3", f.Lv1.Items(2).Text)
        ' Totals over the three December rows: quantity 10+8+5 = 23; weighted fat (60+40+20)/23 =
        ' 5.217, shown as 5.22; fat kg 0.6+0.4+0.2 = 1.2; SNF kg 0.85+0.68+0.425 = 1.955; SNF
        ' 8.50; amount 400+300+150 = 850.
        Assert.Equal({"23", "5.22", "1.2", "1.955", "8.50", "850"}, {f.txtQty, f.txtV1, f.txtV2, f.txtV3, f.txtV4, f.txtSubtotal}.Select(Function(t) t.Text).ToArray())
        ' Milk type index 1 keeps the two Buffalo rows, and adding shift index 2 then keeps only
        ' the Evening row.
        f.cboMilkType.SelectedIndex = 1 : f.cmdOK.PerformClick()
        Assert.Equal("R1,S2", Codes(f))
        f.cboShift.SelectedIndex = 2 : f.cmdOK.PerformClick()
        Assert.Equal("S2", Codes(f))
        f.cboMilkType.SelectedIndex = 0 : f.cboShift.SelectedIndex = 0
        ' The search boxes filter as their text changes, with no OK click. Code "m3" matches
        ' regardless of case, "sh" matches a name, and "98" matches a mobile, which only R1's
        ' number contains.
        f.txtSearch.Text = "m3"
        Assert.Equal("M3", Codes(f))
        f.txtSearch.Text = "" : f.txtSearch1.Text = "sh"
        Assert.Equal("S2", Codes(f))
        f.txtSearch1.Text = "" : f.txtSearch2.Text = "98"
        Assert.Equal("R1", Codes(f))
        ' F2 shows the summary frame, a click on Label1 hides it, and F3 opens the bonus report
        ' form.
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F2))
        Assert.True(f.fraSummary.Visible)
        Raise(f.Label1, "OnClick", EventArgs.Empty)
        Assert.False(f.fraSummary.Visible)
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F3))
        Assert.True(MyProject.Forms.frmBounsReport.Visible)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheEntryFormFilled()
        Dim f = Open()
        ' Row 1 is Shyam's evening voucher 2, and the entry form must open holding its values with
        ' the save button captioned for an update.
        f.Lv1.Items(1).Selected = True
        Answer()
        Raise(f.Lv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Empty(Said)
        Dim p = MyProject.Forms.frmMilkPurchase
        Assert.Equal({"2", "S2", "Shyam", "8", "5", "300", "&Update"}, {p.txtVoucherID, p.txtPartyCode, p.lblFarmerName, p.txtQty, p.txtFatPercentage, p.txtSubtotal, p.cmdSave}.Select(Function(c) c.Text).ToArray())
        ' Shift index 1 matches the Evening shift stored on voucher 2.
        Assert.Equal(1, p.cboShift.SelectedIndex)
        p.Close()
    End Sub

    <Fact>
    Public Sub BulkDeleteNeedsTheCode()
        Dim f = Open()
        ' Ticks Ram (row 0) and Mohan (row 2). The first attempt confirms Yes but gives the code
        ' 1234, and the list stays whole; only 123456789 deletes.
        Check(f, 0, 2)
        Answer("Yes", "1234")
        f.cmdDelete.PerformClick()
        Assert.Equal("R1,S2,M3", Codes(f))
        Answer("Yes", "123456789")
        f.cmdDelete.PerformClick()
        Assert.Equal("Selected Entries are Deleted Sucessfully", Said.Last())
        Assert.Equal("S2", Codes(f))
        ' The ticked vouchers are gone from all three tables, while voucher 2 stays.
        For Each t In {"Voucher", "Tran", "Transaction1"}
            Assert.Equal(0, CInt(cnDao.OpenRecordset("Select Count(*) From " & t & " Where VoucherID In (1, 3)").Fields(0).Value))
        Next
        Assert.Equal(1, CInt(cnDao.OpenRecordset("Select Count(*) From Tran Where VoucherID=2").Fields(0).Value))
    End Sub

    <Fact>
    Public Sub PrintHandsTheListToPrintExe()
        Dim f = Open()
        ' Print.txt under the startup path is removed first, so whatever Written returns comes
        ' from this click.
        File.Delete(Windows.Forms.Application.StartupPath & "/Print.txt")
        f.cmdPrint.PerformClick()
        ' There is one Printing row per listed entry, in list order: names in T6, amounts in N11,
        ' and the company name repeated in C1.
        Assert.Equal("Ram,Shyam,Mohan", Printed("T6"))
        Assert.Equal("400,300,150", Printed("N11"))
        Assert.Equal("Gopal Dairy,Gopal Dairy,Gopal Dairy", Printed("C1"))
        Assert.StartsWith("\Reports\MilkPurchaseRegisterDetail.rpt", Written())
    End Sub

    <Fact>
    Public Sub SlipsForTheCheckedEntries()
        Dim f = Open()
        ' Only the ticked rows 0 and 2 get slips. Mohan's empty mobile leaves T3 blank, and the
        ' amounts in T27 carry two decimals.
        Check(f, 0, 2)
        File.Delete(Windows.Forms.Application.StartupPath & "/Print.txt")
        f.cmdPrintSlips.PerformClick()
        Assert.Equal("Ram,Mohan", Printed("T1"))
        Assert.Equal("98765,", Printed("T3"))
        Assert.Equal("Buffalo,Cow", Printed("T10"))
        Assert.Equal("400.00,150.00", Printed("T27"))
        Assert.StartsWith("\MilkSlip.rpt", Written())
    End Sub

    <Fact>
    Public Sub ExportedListImportsBack()
        Dim f = Open()
        Dim before = f.Lv1.Items.Cast(Of ListViewItem)().Select(Function(i) Row(i)).ToList()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Takes a snapshot of the existing Book*.xlsx files (none if the folder is missing), so
        ' Except(old).Single() finds exactly the workbook this export made.
        Dim old = If(Directory.Exists(docs), Directory.GetFiles(docs, "Book*.xlsx"), {})
        f.cmdExport.PerformClick()
        Dim book = Directory.GetFiles(docs, "Book*.xlsx").Except(old).Single()
        ' Transaction1 and Voucher are emptied before the import, so the reloaded list can only
        ' come from the workbook.
        cnDao.Execute("Delete * From Transaction1")
        cnDao.Execute("Delete * From Voucher")
        f.cmdImport.PerformClick()
        Assert.True(f.fraImport.Visible)
        f.txtPath.Text = book
        Answer()
        f.cmdImportData.PerformClick()
        File.Delete(book)
        Assert.Empty(Said)
        ' The fat and SNF rates are not in the list, so they come back as 0.
        Assert.Equal(before, f.Lv1.Items.Cast(Of ListViewItem)().Select(Function(i) Row(i)).ToList())
        ' A click on lblClose hides the import frame.
        Raise(f.lblClose, "OnClick", EventArgs.Empty)
        Assert.False(f.fraImport.Visible)
    End Sub

    <Fact>
    Public Sub SmsGoesToEachCheckedFarmerOnce()
        Dim f = Open()
        StartGateway()
        ' Voucher 2 now carries account 1, so after the re-list two ticked rows point at Ram and
        ' the third at Mohan, whose mobile is empty. The single request to 98765 shows each
        ' account gets one message and a blank number is skipped.
        cnDao.Execute("Update Transaction1 Set AccountID=1 Where VoucherID=2")
        f.cmdOK.PerformClick()
        Check(f, 0, 1, 2)
        f.cmdSMS.PerformClick()
        Assert.True(f.fraSMS.Visible)
        f.txtMessage.Text = New String("x"c, 200)
        ' 200 characters count as two messages.
        Assert.Equal({" 200", "2"}, {f.lblLength.Text, f.lblSMS.Text})
        f.txtMessage.Text = "Milk paid"
        f.cmdSendSMS.PerformClick()
        Assert.Equal({"/sms?key=k&to=98765&text=Milk paid"}, Requests)
    End Sub
End Class
