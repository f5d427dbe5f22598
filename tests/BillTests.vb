Imports MilkDiaryManagement.My
' Farmer bills and bill book, milk totals posted to the ledger, commission and its register.
Public Class BillTests
    Implements IDisposable
    Private M As MDIParent1
    ''' <summary>
    ''' Printed is reached through the report type, so it lasts across tests. Tests therefore
    ''' compare its count before and after an action instead of expecting a fixed number.
    ''' </summary>
    Private Crystal As List(Of CRAXDRT.Report) = CRAXDRT.Report.Printed

    ' Ram is paid the flat commission, Shyam 0.5 a litre (AnnualDR, ON6); their milk of December and one entry of January.
    Sub New()
        M = OpenMain()
        ' Removing Print.txt first keeps Handed from reading text left by an earlier test's print.
        File.Delete(Windows.Forms.Application.StartupPath & "/Print.txt")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile) Values (1, 'Ram', '', '1', '98765')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, AnnualDR, ON6) Values (2, 'Shyam', '', '2', '98766', 0.5, 1)")
        Buy(1, 1, "01-Dec-26", "Morning", "Buffalo", 10, 6, 400)
        Buy(2, 1, "01-Dec-26", "Evening", "Cow", 8, 4, 240)
        Buy(3, 2, "02-Dec-26", "Morning", "Buffalo", 5, 7, 250)
        Buy(4, 2, "02-Jan-27", "Morning", "Buffalo", 5, 7, 250)
    End Sub

    ''' <summary>
    ''' Emptying Printing and Path.OT7 lets the next test see only the report name and rows that its
    ''' own actions leave.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In M.MdiChildren : f.Close() : Next
        cnDAOPrinting.Execute("Delete * From Printing")
        cnDAOPrinting.Execute("Update Path Set OT7=''")
    End Sub

    ' A purchase as frmMilkPurchase saves it when Options OT16 is 'Y' (bills post to the ledger): OT16 'N', no Tran row.
    Private Sub Buy(ByVal Id As Integer, ByVal Acc As Integer, ByVal D As String, ByVal Shift As String, ByVal Type As String, ByVal Qty As Double, ByVal Fat As Double, ByVal Amt As Double)
        ' Index 0 is blank, so Acc 1 to 3 pick Ram, Shyam and Gopal by account number.
        Dim n = {"", "Ram", "Shyam", "Gopal"}(Acc)
        cnDao.Execute(String.Format("Insert Into Voucher (VoucherID, TransactionType, VchNo, Date, AccountID, AccountName, Shift, MilkType, PartyCode, OT16) Values ({0}, 'Milk Purchase', {0}, #{1}#, {2}, '{3}', '{4}', '{5}', '{2}', 'N')", Id, D, Acc, n, Shift, Type))
        ' FatKg and MilkRate are derived from the arguments: 10 litres at 6 % fat for 400 give 0.6
        ' kg and a rate of 40, the figures the bill lines show later.
        cnDao.Execute(String.Format("Insert Into Transaction1 (Date, VoucherID, TransactionType, VchNo, AccountID, AccountName, Qty, Subtotal, Shift, MilkType, PartyCode, FatPercentage, FatKg, MilkRate, OT16) Values (#{1}#, {0}, 'Milk Purchase', {0}, {2}, '{3}', {6}, {8}, '{4}', '{5}', '{2}', {7}, {9}, {10}, 'N')", Id, D, Acc, n, Shift, Type, Qty, Fat, Amt, Qty * Fat / 100, Amt / Qty))
    End Sub

    Private Function Items(ByVal Lv As ListView) As String()
        Return Lv.Items.Cast(Of ListViewItem).Select(Function(x) String.Join("|", x.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ' Path.OT7 names the report; Print.exe, started beside the program, writes what it took to Print.txt.
    Private Sub Handed(ByVal Report As String, ByVal ParamArray Want() As String)
        Assert.Equal(Report, Rows("Select OT7 From Path", cnDAOPrinting))
        Dim t = Windows.Forms.Application.StartupPath & "/Print.txt", s = ""
        ' Print.exe runs apart from the test, so the file is polled up to 100 times, 100 ms apart,
        ' until it starts with the report name and holds every wanted run.
        For i = 1 To 100
            If File.Exists(t) Then s = File.ReadAllText(t)
            ' Print.txt holds OT7 on its first line, then one line per Printing row of name=value
            ' pairs split by tabs, with empty fields left out, so each wanted text is a run of
            ' such pairs.
            If s.StartsWith(Report) AndAlso Want.All(Function(w) s.Contains(w)) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.StartsWith(Report, s)
        Assert.All(Want, Sub(w) Assert.Contains(w, s))
    End Sub

    Private Function Bills() As frmFarmerBill
        M.mnuFarmerBill.PerformClick()
        Dim f = MyProject.Forms.frmFarmerBill
        f.dtpFromDate.Value = #12/1/2026# : f.dtpToDate.Value = #12/31/2026# : f.dtpDate.Value = #12/31/2026#
        f.chkPrint.Checked = True
        Answer("OK")
        f.cmdOK.PerformClick()
        ' cmdOK first lists December's unbilled milk, then cmdGenerateBills makes one bill per
        ' farmer from that list.
        f.cmdGenerateBills.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub GenerateBills()
        Dim n = Crystal.Count
        Dim f = Bills()
        Assert.Equal({"Bill Generate Sucessfully"}, Said)
        ' Ram's bill adds his two lines: 10 + 8 = 18 litres, 0.6 + 0.32 = 0.92 kg fat and 400 +
        ' 240 = 640. Shyam's one December line gives 5, 0.35 and 250. The bills take VoucherIDs 5
        ' and 6, after the four purchases.
        Assert.Equal("5|1|1|18|0.92|640|01-12-2026|31-12-2026;6|2|2|5|0.35|250|01-12-2026|31-12-2026", Rows("Select VoucherID, VchNo, AccountID, ItemsAmount, BillSundryAmount, TotalAmount, OT1, OT2 From Voucher Where TransactionType='Bill'"))
        Assert.Equal("5|1|-640|C|Bill No. : 1, From Date : 01-12-2026 To : 31-12-2026;6|2|-250|C|Bill No. : 2, From Date : 01-12-2026 To : 31-12-2026", Rows("Select VoucherID, AccountID, Amount1, DC, ShortNarration From Tran"))
        Assert.Equal("5|1|10|400;5|2|8|240;6|3|5|250", Rows("Select VoucherID, ON1, Qty, Subtotal From [Transaction]"))
        ' The three December purchases are marked billed, and January's stays N because it lies
        ' outside the dates.
        Assert.Equal("Y;Y;Y;N", Rows("Select OT16 From Transaction1 Order By VoucherID"))
        ' There is one Printing row per purchase line, each carrying its farmer's balance after
        ' the bill's credit.
        Assert.Equal("1|Ram|Buffalo|400|(Bal. = 640.00 Cr.);1|Ram|Cow|240|(Bal. = 640.00 Cr.);2|Shyam|Buffalo|250|(Bal. = 250.00 Cr.)", Rows("Select T2, T4, T9, N9, T20 From Printing", cnDAOPrinting))
        Assert.Equal("\FarmerBill.rpt", Rows("Select OT7 From Path", cnDAOPrinting))
        Assert.Equal(n + 1, Crystal.Count)
        Assert.EndsWith("\FarmerBill.rpt", Crystal.Last().Path)
        f.cmdOK.PerformClick()
        Assert.Equal(0, f.Lv1.Items.Count)
    End Sub

    ' With the template's Options (OT16 'N') purchases are saved as posted (OT16 'Y'): nothing is left to bill.
    <Fact>
    Public Sub PostedMilkIsNotBilled()
        cnDao.Execute("Update Transaction1 Set OT16='Y'")
        Dim f = Bills()
        Assert.Equal({"No Entry To Show on List"}, Said)
        Assert.True(f.cmdGenerateBills.Enabled)
        Assert.Empty(Rows("Select * From Voucher Where TransactionType='Bill'"))
    End Sub

    Private Function Book() As frmFarmerBillRegister
        ' Book first generates the December bills, so the register has bills 5 and 6 to show.
        Bills()
        M.mnuFarmerBillBook.PerformClick()
        Dim r = MyProject.Forms.frmFarmerBillRegister
        r.dtpFromDate.Value = #12/1/2026# : r.dtpToDate.Value = #12/31/2026#
        Answer()
        r.cmdOK.PerformClick()
        Return r
    End Function

    <Fact>
    Public Sub BillBookListsFiltersAndPrints()
        Dim r = Book()
        Assert.Equal({"5|31-12-2026|1|1|Ram||01-12-2026|31-12-2026|18.00|0.920|640.00", "6|31-12-2026|2|2|Shyam||01-12-2026|31-12-2026|5.00|0.350|250.00"}, Items(r.Lv1))
        ' These are the totals of both bills: 18 + 5 = 23 litres, 0.92 + 0.35 = 1.27 kg and 640 +
        ' 250 = 890.
        Assert.Equal({"23", "1.27", "890"}, {r.txtQty.Text, r.txtFatKg.Text, r.txtAmount.Text})
        For Each s In {r.txtSearch, r.txtSearch1, r.txtSearch2}
            ' Each box is tried alone: txtSearch1 with the name fragment Shy and the others with
            ' 2, and each leaves only bill 6.
            s.Text = If(s Is r.txtSearch1, "Shy", "2")
            r.cmdOK.PerformClick()
            ' The box is cleared without another cmdOK, so the list stays filtered to bill 6 and
            ' the print below covers only Shyam's bill.
            s.Text = ""
            Assert.Equal("6", r.Lv1.Items.Cast(Of ListViewItem).Single().Text)
        Next
        Assert.Empty(Said)
        r.cmdPrint.PerformClick()
        Handed("\Reports\BillBook.rpt", "T4=Shyam	T5=01-12-2026	T6=31-12-2026	T16=BILL BOOK", "N2=5	N3=0.35	N4=250")
    End Sub

    Private Function Bill() As frmBill
        Dim r = Book()
        r.Lv1.Items(0).Selected = True
        Raise(r.Lv1, "OnDoubleClick")
        Return MyProject.Forms.frmBill
    End Function

    <Fact>
    Public Sub BillOpensFiltersAndPrints()
        Dim b = Bill()
        Assert.Equal({"1", "Ram", "98765", "01-12-2026", "31-12-2026", "18", "640"}, {b.txtVchNo.Text, b.lblFarmerName.Text, b.lblMobile.Text, b.txtFromDate.Text, b.txtToDate.Text, b.txtV1.Text, b.txtSubtotal.Text})
        ' The lines carry the FatKg and rate that Buy derived: 0.6 kg at 40.00 for Ram's buffalo
        ' milk and 0.32 kg at 30.00 for his cow milk.
        Assert.Equal({"1|01-12-2026|1|Morning|Buffalo|10|6|0.6|0|0.00|40.00|400.00", "2|01-12-2026|2|Evening|Cow|8|4|0.32|0|0.00|30.00|240.00"}, Items(b.Lv1))
        ' Milk type index 2 leaves only the Cow line, and index 0 with shift index 1 leaves only
        ' the Morning line.
        b.cboMilkType.SelectedIndex = 2 : b.cmdSearch.PerformClick()
        Assert.Equal("2", b.Lv1.Items.Cast(Of ListViewItem).Single().Text)
        b.cboMilkType.SelectedIndex = 0 : b.cboShift.SelectedIndex = 1 : b.cmdSearch.PerformClick()
        Assert.Equal("1", b.Lv1.Items.Cast(Of ListViewItem).Single().Text)
        Dim n = Crystal.Count
        b.cmdPrint.PerformClick()
        Assert.Equal(n + 1, Crystal.Count)
        ' The preview print makes one report and fills Printing from the filtered list, so only
        ' the Morning line is there.
        Assert.Equal("1|Ram|Morning|400|(Bal. = 640.00 Cr.)", Rows("Select T2, T4, T7, N9, T20 From Printing", cnDAOPrinting))
        b.cmdDirectPrint.PerformClick()
        Handed("\FarmerBill.rpt", "T2=1	T3=1	T4=Ram	T5=98765	T6=01-12-2026	T7=Morning")
    End Sub

    <Fact>
    Public Sub DeletedBillUnbillsItsMilk()
        Dim b = Bill()
        ' Yes answers the confirmation and OK answers the notice, the two messages checked below.
        Answer("Yes", "OK")
        b.cmdDelete.PerformClick()
        Assert.Equal({"Are you sure to delete this entry", "Voucher Deleted."}, Said)
        ' Only bill 6 may remain in Voucher, Tran and Transaction. Distinct folds the repeats,
        ' since bill 6 appears once in each table.
        Assert.Equal({"6"}, Rows("Select VoucherID From Voucher Where TransactionType='Bill' Union All Select VoucherID From Tran Union All Select Distinct VoucherID From [Transaction]").Split(";"c).Distinct())
        ' Ram's two purchases go back to N, while Shyam's stays Y under bill 6. January's purchase
        ' was never billed.
        Assert.Equal("N;N;Y;N", Rows("Select OT16 From Transaction1 Order By VoucherID"))
        Assert.Equal("N|0;N|0;Y|1;N|", Rows("Select OT16, ON16 From Voucher Where TransactionType='Milk Purchase' Order By VoucherID"))
    End Sub

    <Fact>
    Public Sub CheckedBillsPrintDirectAndBulkDeleteWantsTheCode()
        Dim r = Book()
        ' After the two clicks both bills are taken, as the two reports printed below show.
        Raise(r.chkSelectAll, "OnClick") : Raise(r.chkSelectAll, "OnClick")
        Dim n = Crystal.Count
        r.cmdPrint1.PerformClick()
        Assert.Equal(n + 2, Crystal.Count)
        Assert.Equal("2|Shyam|250", Rows("Select T2, T4, N9 From Printing", cnDAOPrinting))
        ' A wrong code stops the bulk delete, so Tran still has the rows of both bills.
        Answer("Yes", "12345")
        r.cmdBulkDelete.PerformClick()
        Assert.Equal("2", Rows("Select Count(*) From Tran"))
        ' This code is accepted, and the delete removes both bills with their ledger and item rows
        ' and sets every purchase back to N.
        Answer("Yes", "123456789", "OK")
        r.cmdBulkDelete.PerformClick()
        Assert.Equal("Selected voucher are Deleted Sucessfully", Said.Last())
        Assert.Empty(Rows("Select VoucherID From Voucher Where TransactionType='Bill' Union All Select VoucherID From Tran Union All Select VoucherID From [Transaction]"))
        Assert.Equal("N;N;N;N", Rows("Select OT16 From Transaction1"))
        Assert.Equal(0, r.Lv1.Items.Count)
    End Sub

    <Fact>
    Public Sub MilkTotalsPostToLedgerAndPrint()
        M.mnuOtherReport.PerformClick()
        MyProject.Forms.frmOtherReports.cmdFarmerBill2.PerformClick()
        Dim f = MyProject.Forms.frmFarmerBill2
        f.dtpFromDate.Value = #12/1/2026# : f.dtpToDate.Value = #12/31/2026#
        Answer()
        f.cmdOK.PerformClick()
        Assert.Equal({"1|1|Ram||BM|10.00|0.00|10.00|6|456.00", "1|1|Ram||CM|0.00|8.00|8.00|4|234.00", "2|2|Shyam||BM|5.00|0.00|5.00|7|266.00"}, Items(f.Lv1))
        ' The totals are 3 rows, 10 + 5 = 15 litres of BM, 8 of CM, 23 in all, and 456 + 234 + 266
        ' = 956.
        Assert.Equal({"3", "15", "8", "23", "956"}, {f.txtV1.Text, f.txtV2.Text, f.txtV3.Text, f.txtV4.Text, f.txtV5.Text})
        ' Unchecking Ram's CM row keeps it out of the posting, so only two Farmer Bill vouchers, 5
        ' and 6, are made.
        f.Lv1.Items(1).Checked = False
        Answer("OK")
        f.cmdPOST.PerformClick()
        Assert.Equal({"All Selected Post Entries Sucessfully"}, Said)
        Assert.Equal("5|1|BM|10|0|10|6|456|31/12/2026|BM Qty : 10, Avg Fat : 6;6|2|BM|5|0|5|7|266|31/12/2026|BM Qty : 5, Avg Fat : 7", Rows("Select VoucherID, AccountID, MilkType, ON1, ON2, ON3, ON4, TotalAmount, Date, LongNarration From Voucher Where TransactionType='Farmer Bill'"))
        Assert.Equal("5|1|456|-456|C|Farmer Bill;6|2|266|-266|C|Farmer Bill", Rows("Select VoucherID, AccountID, Amount, Amount1, DC, TranType From Tran"))
        f.cmdPrint.PerformClick()
        Handed("\FarmerSummary.rpt", "T1=1	T2=Ram	T4=BM	T5=10.00	T6=456.00	T11=3", "T1=2	T2=Shyam")
        f.Lv1.Items(2).Selected = True
        Raise(f.Lv1, "OnDoubleClick")
        Assert.Equal({"2", "Shyam"}, {MyProject.Forms.frmLedger.txtAccountID.Text, MyProject.Forms.frmLedger.lblFarmerName.Text})
        f.cmdClose.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    Private Function Commission() As frmBounsReport
        M.mnuCommission.PerformClick()
        Dim f = MyProject.Forms.frmBounsReport
        f.dtpFromDate.Value = #12/1/2026# : f.dtpToDate.Value = #12/31/2026#
        f.txtPercentage.Text = "1"
        Answer("OK", "OK")
        f.cmdOK.PerformClick()
        Raise(f.lblPost, "OnClick")
        f.dtpEntryDate.Value = #12/31/2026#
        Return f
    End Function

    ' Gopal's own 2 % (AnnualDR, ON6 0) beside Ram's flat 1 % and Shyam's 0.5 a litre.
    <Fact>
    Public Sub CommissionPostsOncePerDateAndPrints()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, AnnualDR, ON6) Values (3, 'Gopal', '', '3', '98767', 2, 0)")
        Buy(5, 3, "03-Dec-26", "Morning", "Cow", 20, 4, 1000)
        Dim f = Commission()
        ' Ram gets 640 × 1 % = 6.40, Shyam 5 litres × 0.5 = 2.50, and Gopal 1000 × 2 % = 20.00.
        Assert.Equal({"1|1|Ram|18|640.00|6.40", "2|2|Shyam|5|250.00|2.50", "3|3|Gopal|20|1000.00|20.00"}, Items(f.Lv1))
        ' The totals are 18 + 5 + 20 = 43 litres, 640 + 250 + 1000 = 1890, and 6.40 + 2.50 + 20.00
        ' = 28.9.
        Assert.Equal({"43", "1890", "28.9"}, {f.txtQty.Text, f.txtAmount.Text, f.txtBounsAmt.Text})
        f.Lv1.Items(2).Checked = False
        ' Posting twice shows the message twice but leaves one journal per checked farmer for the
        ' date. Gopal, unchecked, gets none, and the journals take VoucherIDs 6 and 7, after
        ' purchase 5.
        f.cmdPost.PerformClick()
        f.cmdPost.PerformClick()
        Assert.Equal({"Selected Entries Post", "Selected Entries Post"}, Said)
        Assert.Equal("6|1|31/12/2026|6.4|From 01-12-26 To 31-12-26;7|2|31/12/2026|2.5|From 01-12-26 To 31-12-26", Rows("Select VoucherID, AccountID, Date, TotalAmount, LongNarration From Voucher Where TransactionType='Journal'"))
        Assert.Equal("6|1|-6.4|C|Bouns;7|2|-2.5|C|Bouns", Rows("Select VoucherID, AccountID, Amount1, DC, OT20 From Tran"))
        f.cmdPrint.PerformClick()
        ' The printed report still lists Gopal, although he was not posted.
        Handed("\Reports\BounsReport.rpt", "T1=1	T2=Ram	T3=18	T4=640.00	T5=6.40	T6=1", "T2=Gopal")
    End Sub

    <Fact>
    Public Sub CommissionRegisterOpensPrintsAndDeletes()
        ' Without Gopal's purchase the journals take VoucherIDs 5 and 6.
        Commission().cmdPost.PerformClick()
        M.mnuCommissionRegister.PerformClick()
        Dim r = MyProject.Forms.frmBounsRegister
        r.dtpFromDate.Value = #12/1/2026# : r.dtpToDate.Value = #12/31/2026#
        Answer()
        r.cmdOK.PerformClick()
        Assert.Equal({"5|31-12-2026|1|Ram|From 01-12-26 To 31-12-26|6.40", "6|31-12-2026|2|Shyam|From 01-12-26 To 31-12-26|2.50"}, Items(r.Lv1))
        ' The balance is 6.40 + 2.50 = 8.9.
        Assert.Equal("8.9", r.txtBalance.Text)
        r.cmdPrint.PerformClick()
        Handed("\Reports\PaymentRegister.rpt", "T2=1	T3=Ram", "T3=Shyam	T4=From 01-12-26 To 31-12-26	T15=BOUNS REGISTER")
        r.Lv1.Items(1).Selected = True
        Raise(r.Lv1, "OnDoubleClick")
        Dim j = MyProject.Forms.frmReceipt
        Assert.Equal({"6", "JOURNAL", "2.5", "Shyam"}, {j.txtVoucherID.Text, j.lblHeader.Text, j.txtAmount.Text, j.lblFarmerName.Text})
        r.Lv1.Items(0).Checked = True
        ' The code 1 is refused, so both journals keep their Tran rows.
        Answer("Yes", "1")
        r.cmdDelete.PerformClick()
        Assert.Equal("2", Rows("Select Count(*) From Tran"))
        Answer("Yes", "123456789", "OK")
        ' With the accepted code only the checked row goes, Ram's journal 5. That leaves voucher 6
        ' in Voucher and Tran and one row in the list.
        r.cmdDelete.PerformClick()
        Assert.Equal("6;6", Rows("Select VoucherID From Voucher Where TransactionType='Journal' Union All Select VoucherID From Tran"))
        Assert.Equal(1, r.Lv1.Items.Count)
    End Sub
End Class
