Imports MilkDiaryManagement.My
' Item purchase and sale, their registers, the stock report and the item ledger, opened from the main window.
Public Class StockTests
    Implements IDisposable
    ''' <summary>
    ''' M is the main window and F is the form under test, and the helpers below look controls up on
    ''' F.
    ''' </summary>
    Private M As MDIParent1, F As Form
    Private Shared ReadOnly Dir As String = Windows.Forms.Application.StartupPath

    ''' <summary>
    ''' Finds a control by name anywhere inside F, nested containers included, and returns the first
    ''' match as Object so callers can set Text or Value late-bound. An unknown name throws.
    ''' </summary>
    Private Function C(n As String) As Object
        Return F.Controls.Find(n, True)(0)
    End Function

    ''' <summary>
    ''' Returns the first-column text of each Lv1 row, joined with commas.
    ''' </summary>
    Private Function Listed() As String
        Return String.Join(",", CType(C("Lv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Function

    ''' <summary>
    ''' Joins every column of each Lv1 row with "|" and joins the rows with ";".
    ''' </summary>
    Private Function Grid() As String
        Return String.Join(";", CType(C("Lv1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))))
    End Function

    ' Farmer R1 and item Bran (bought at 20, sold at 25), then the given SQL; the entry form of the kind opened from the ribbon.
    Private Sub Open(kind As String, ParamArray sql() As String)
        With MyProject.Forms
            ' Clearing these default instances makes each menu click build a fresh form. A kind of
            ' "" opens no form, which leaves the caller to open a register or report.
            .frmPurchase = Nothing : .frmSale = Nothing : .frmPurchaseRegister = Nothing : .frmSaleRegister = Nothing : .frmStockReport = Nothing : .frmItemWiseStock = Nothing
            M = OpenMain()
            cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile) Values (1, 'Ram', 'Ram P', 'R1', '98765')")
            cnDao.Execute("Insert Into Items (ItemID, ItemName, UnitName, PurchasePrice, SalePrice, OT1) Values (1, 'Bran', 'Kg', 20, 25, '2309')")
            ' The extra SQL runs after the standard farmer and item, so it can add farmers,
            ' templates or options settings.
            For Each q In sql : cnDao.Execute(q) : Next
            Answer()
            If kind = "Purchase" Then M.mnuPurchase.PerformClick() : F = .frmPurchase
            If kind = "Sale" Then M.mnuSale.PerformClick() : F = .frmSale
        End With
    End Sub

    ' Date and shift chosen, entry number taken, code keyed with Enter, the item left, the quantity typed; then Save.
    Private Sub Save(d As Date, qty As String, ParamArray answers() As String)
        C("dtpDate").Value = d
        C("cboShift").SelectedIndex = 0
        ' Each Raise stands in for a key or focus event, in this order: Enter on the shift moves
        ' on, focus on txtVchNo fills the entry number, Enter on the code looks up the farmer,
        ' leaving the item box keeps Bran, and Enter after the quantity works out the amount.
        Raise(C("cboShift"), "KeyDown", Keys.Return)
        Raise(C("txtVchNo"), "GotFocus")
        C("txtPartyCode").Text = "R1"
        Raise(C("txtPartyCode"), "KeyDown", Keys.Return)
        Raise(C("cboItemName"), "LostFocus")
        C("txtQty").Text = qty
        Raise(C("txtQty"), "KeyUp", Keys.Return)
        ' The given replies are queued for the prompts the save raises, such as the saved message
        ' and the slip or send questions.
        Answer(answers)
        C("cmdSave").PerformClick()
    End Sub

    ' Purchases and sales of Bran and Salt by R1 and S2 in December, booked as the entry forms book them.
    Private Sub Book()
        ' Adds Salt and farmer S2, then books purchases 1, 3 and 5 and sales 2, 4 and 6. Bran
        ' moves +10 (1 Dec), −4 (3 Dec), +5 (10 Dec), −3 (12 Dec) and −1 (20 Dec); Salt moves +7
        ' (12 Dec).
        cnDao.Execute("Insert Into Items (ItemID, ItemName) Values (2, 'Salt')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (2, 'Sham', 'S2', '')")
        For Each v In {"1,'Purchase',#01-Dec-26#,1,'Ram','R1',1,'Bran',10,20,200,'Morning'", "2,'Sale',#03-Dec-26#,1,'Ram','R1',1,'Bran',4,25,100,'Evening'",
                       "3,'Purchase',#10-Dec-26#,2,'Sham','S2',1,'Bran',5,20,100,'Morning'", "4,'Sale',#12-Dec-26#,2,'Sham','S2',1,'Bran',3,25,75,'Morning'",
                       "5,'Purchase',#12-Dec-26#,1,'Ram','R1',2,'Salt',7,2,14,'Morning'", "6,'Sale',#20-Dec-26#,1,'Ram','R1',1,'Bran',1,25,25,'Morning'"}
            ' Val(v) reads the leading voucher number of the value list, which is appended as
            ' VchNo, so VchNo always equals VoucherID. ShortNarration is left empty.
            cnDao.Execute("Insert Into [Transaction] (VoucherID, TransactionType, Date, AccountID, AccountName, PartyCode, ItemID, ItemName, Qty, Price, Subtotal, Shift, VchNo, ShortNarration) Values (" & v & "," & Val(v) & ",'')")
            ' The Voucher and Tran rows are copied from the [Transaction] row just inserted, with
            ' Tran.Amount1 taking the Subtotal.
            cnDao.Execute("Insert Into Voucher (VoucherID, TransactionType, VchNo, Date, AccountID) Select VoucherID, TransactionType, VchNo, Date, AccountID From [Transaction] Where VoucherID=" & Val(v))
            cnDao.Execute("Insert Into Tran (VoucherID, TranType, AccountID, Amount1) Select VoucherID, TransactionType, AccountID, Subtotal From [Transaction] Where VoucherID=" & Val(v))
        Next
    End Sub

    Private Function Print() As String
        ' Print.txt is deleted before printing, so the returned text comes from this print.
        File.Delete(Dir & "/Print.txt")
        C("cmdPrint").PerformClick()
        Return Written()
    End Function

    ''' <summary>
    ''' Runs after every test in this class, undoing the printing state and emptying the wa table
    ''' that the WhatsApp test fills.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Unprint()
        de.OpenDatabase(Dir & "\wa\WaDB.mdb").Execute("Delete From wa")
    End Sub

    <Theory>
    <InlineData("Purchase", "20|60|-60|C")>
    <InlineData("Sale", "25|75|75|D")>
    Public Sub SaveWritesVoucherTransactionAndTranAndListsTheDay(kind As String, posted As String)
        Open(kind)
        ' Saves 3 Bran at 20 (purchase) or 25 (sale), for a subtotal of 60 or 75. A purchase posts
        ' Amount1 −60 with DC C, and a sale posts +75 with DC D.
        Save(#12/14/2026#, "3")
        Assert.Equal({kind & " Transaction Saved"}, Said)
        Dim p = posted.Split("|"c)
        Assert.Equal($"1|{kind}|1|14/12/2026|1|Ram|R1|Morning", Rows("Select VoucherID, TransactionType, VchNo, Date, AccountID, AccountName, PartyCode, Shift From Voucher"))
        Assert.Equal($"1|1|Bran|3|{p(0)}|{p(1)}", Rows("Select VoucherID, ItemID, ItemName, Qty, Price, Subtotal From [Transaction]"))
        Assert.Equal($"1|{kind}|{p(1)}|{p(2)}|{p(3)}|Bran()  3 X {p(0)}", Rows("Select VoucherID, TranType, Amount, Amount1, DC, ShortNarration From Tran"))
        ' After the save, the day's list shows entry 1 with totals of 3 and the amount, and the
        ' party code box is cleared for the next entry.
        Assert.Equal($"1 3 {p(1)} ", Listed() & " " & C("txtTotalQty").Text & " " & C("txtTotalAmount").Text & " " & C("txtPartyCode").Text)
        ' Focus on the entry number now proposes 2.
        Raise(C("txtVchNo"), "GotFocus")
        Assert.Equal("2", C("txtVchNo").Text)
        ' Typing "R" and pressing Down moves into the account list, where Enter picks Ram. His
        ' balance then shows what the entry just left: 60.00 Cr. after the purchase, 75.00 Dr.
        ' after the sale.
        C("txtPartyCode").Text = "R"
        Raise(C("txtPartyCode"), "KeyDown", Keys.Down)
        Raise(C("LvAccount"), "KeyDown", Keys.Return)
        Assert.Equal($"1 Ram R1 (Bal. = {p(1)}.00 {If(p(3) = "C", "Cr", "Dr")}.)", String.Join(" ", C("txtAccountID").Text, C("lblFarmerName").Text, C("txtPartyCode").Text, C("lblBalance").Text))
    End Sub

    ' A code keyed over the last one and saved without Enter books the entry to that code's farmer.
    <Theory>
    <InlineData("Purchase")>
    <InlineData("Sale")>
    Public Sub CodeKeyedWithoutEnterBooksItsFarmer(kind As String)
        Open(kind, "Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (2, 'Sham', 'S2', '')")
        Save(#12/14/2026#, "3")
        Raise(C("txtVchNo"), "GotFocus")
        ' S2 is typed over the code but not confirmed with Enter, and the saved voucher must still
        ' take Sham rather than the previous farmer, Ram.
        C("txtPartyCode").Text = "S2"
        Raise(C("cboItemName"), "LostFocus")
        C("txtQty").Text = "2"
        Raise(C("txtQty"), "KeyUp", Keys.Return)
        Answer()
        C("cmdSave").PerformClick()
        Assert.Equal("1|Ram|R1;2|Sham|S2", Rows("Select AccountID, AccountName, PartyCode From Voucher Order By VoucherID"))
    End Sub

    <Theory>
    <InlineData("Purchase")>
    <InlineData("Sale")>
    Public Sub BlankOrUnknownCodeNoItemAndBlankNumberAreRefused(kind As String)
        Open(kind)
        Answer("OK")
        ' Each check is tried on its own, in the order the form applies them: no code, an unknown
        ' code (refused on Enter with the same message), a blank entry number, then no item.
        C("cmdSave").PerformClick()
        Assert.Equal({"Enter Party Code"}, Said)
        C("txtPartyCode").Text = "ZZ"
        Answer("OK")
        Raise(C("txtPartyCode"), "KeyDown", Keys.Return)
        Assert.Equal({"Enter Party Code"}, Said)
        C("txtPartyCode").Text = "R1"
        Answer("OK")
        C("cmdSave").PerformClick()
        Assert.StartsWith("Entry No. can't be Blank", Said.Single())
        C("cboItemName").SelectedIndex = -1
        Answer("OK")
        C("cmdSave").PerformClick()
        Assert.Equal({"Fill Up Item"}, Said)
        ' None of the refused saves writes a voucher.
        Assert.Equal("", Rows("Select * From Voucher"))
    End Sub

    <Theory>
    <InlineData("Purchase", -20)>
    <InlineData("Sale", 25)>
    Public Sub EditByDoubleClickAndDeleteByKey(kind As String, price As Integer)
        Open(kind)
        Save(#12/14/2026#, "3")
        ' A double-click loads entry 1 into the form in update mode with its quantity of 3.
        CType(C("Lv1"), ListView).Items(0).Selected = True
        Raise(C("Lv1"), "DoubleClick")
        Assert.Equal("&Update 3 1", C("cmdSave").Text & " " & C("txtQty").Text & " " & C("txtVoucherID").Text)
        C("txtQty").Text = "4"
        Raise(C("txtQty"), "KeyUp", Keys.Return)
        Answer("OK")
        C("cmdSave").PerformClick()
        ' Changing the quantity to 4 updates the same voucher. Subtotal becomes 4 × 20 = 80 or 4 ×
        ' 25 = 100, and Amount1 carries the sign: −80 for a purchase, 100 for a sale.
        Assert.Equal($"1|1|4|{4 * Math.Abs(price)}", Rows("Select VoucherID, VchNo, Qty, Subtotal From [Transaction]"))
        Assert.Equal($"1|{4 * price}|1", Rows("Select VoucherID, Amount1 From Tran") & "|" & Rows("Select VoucherID From Voucher"))
        CType(C("Lv1"), ListView).Items(0).Selected = True
        Answer("Yes", "OK")
        ' The Delete key, answered Yes, removes the entry from Voucher, [Transaction] and Tran and
        ' from the list.
        Raise(C("Lv1"), "KeyDown", Keys.Delete)
        Assert.Equal("Entry has been deleted sucessfully", Said.Last())
        Assert.Equal("", Rows("Select VoucherID From Voucher") & Rows("Select VoucherID From [Transaction]") & Rows("Select VoucherID From Tran") & Listed())
    End Sub

    <Theory>
    <InlineData("Purchase", 20)>
    <InlineData("Sale", 25)>
    Public Sub FirstPrevNextLastMoveBetweenDatesWithEntries(kind As String, price As Integer)
        Open(kind)
        ' Saves entries on 10, 14 and 20 December with quantities 2, 3 and 5. Starting from 15
        ' December, First goes to the 10th, Next to the 14th, Last to the 20th and Prev back to
        ' the 14th, each showing that day's quantity and quantity × price.
        Save(#12/10/2026#, "2") : Save(#12/14/2026#, "3") : Save(#12/20/2026#, "5")
        C("dtpDate").Value = #12/15/2026#
        Dim Seen As New List(Of String)
        For Each b In {"cmdFirst", "cmdNext", "cmdLast", "cmdPrev"}
            C(b).PerformClick()
            Seen.Add(Format(C("dtpDate").Value, "dd ") & C("txtTotalQty").Text & " " & C("txtTotalAmount").Text)
        Next
        Assert.Equal({$"10 2 {2 * price}", $"14 3 {3 * price}", $"20 5 {5 * price}", $"14 3 {3 * price}"}, Seen)
    End Sub

    <Theory>
    <InlineData("Purchase", "N")>
    <InlineData("Sale", "Y")>
    Public Sub SlipPrintsThroughPrintExeOrDirect(kind As String, direct As String)
        ' OT4 picks the printing path. With N the slip goes through the Path table and Print.txt;
        ' with Y the test checks the report path found in CRAXDRT.Report.Printed after index n.
        Open(kind, "Update Options Set ON36=1, OT4='" & direct & "'")
        Dim n = CRAXDRT.Report.Printed.Count
        File.Delete(Dir & "/Print.txt")
        ' The replies are OK to the saved message and Yes to printing the slip.
        Save(#12/14/2026#, "3", "OK", "Yes")
        Assert.Equal({kind & " Transaction Saved", "Do you wish to print Slip"}, Said)
        ' The Printing row carries the farmer, the code, the quantity with two decimals, the item
        ' name, the item's OT1 value and the company name.
        Assert.Equal("Ram|R1|3.00|Bran|2309|Gopal Dairy", Rows("Select T1, T15, T16, T17, T35, C1 From Printing", cnDAOPrinting))
        If direct = "Y" Then
            Assert.EndsWith("\" & kind & "Slip.rpt", CRAXDRT.Report.Printed(n).Path)
        Else
            Assert.Equal("\" & kind & "Slip.rpt|98765", Rows("Select OT7, OT11 From Path", cnDAOPrinting))
            Assert.StartsWith("\" & kind & "Slip.rpt", Written())
        End If
    End Sub

    <Theory>
    <InlineData("Purchase", "20 = 60.00 60.00 Cr.")>
    <InlineData("Sale", "25 = 75.00 75.00 Dr.")>
    Public Sub SmsAndWhatsAppGoToTheFarmerWhenTheirTemplatesAreOn(kind As String, sms As String)
        ' Two templates for the kind, both switched on (ON2 = 1): one for WhatsApp and one for
        ' SMS, the SMS one with OT1 appended to its text.
        Open(kind, "Insert Into VatJournal (VATID, Tax, OM1, OT2, ON2) Values (1, 'Stock " & kind & "', 'WA {Farmer Name} {ItemName} {Ltr.}', 'Whatsapp', 1)",
             "Insert Into VatJournal (VATID, Tax, OM1, OT1, OT2, ON2) Values (2, 'Stock " & kind & "', 'Dear {Farmer Name} {ItemName} {Ltr.} X {Rate} = {Total Amt} {Current Ledger Balance}', '&tid=7', 'SMS', 1)")
        StartGateway()
        Dim sent = Dir & "/wa/sent.txt", before = If(File.Exists(sent), File.ReadAllText(sent).Length, 0)
        ' The replies are OK to the saved message, OK after the SMS, and Yes to the WhatsApp
        ' question.
        Save(#12/14/2026#, "3", "OK", "OK", "Yes")
        ' The placeholders are filled from the entry: 3 × 20 = 60.00 with the farmer's balance of
        ' 60.00 Cr. after a purchase, or 75.00 Dr. after a sale.
        Assert.Equal({"/sms?key=k&to=98765&text=Dear Ram Bran 3 X " & sms & "&tid=7"}, Requests)
        Assert.Equal("Do you want to send Whatsapp this Number : 98765", Said(2))
        ' The number queued for WhatsApp is the mobile with 91 in front.
        Assert.Equal("9198765", Rows("Select wanumber From wa", de.OpenDatabase(Dir & "\wa\WaDB.mdb")))
        ' Polls sent.txt for up to 100 × 100 ms = 10 s until it grows past its earlier length,
        ' then checks only the new text.
        For i = 1 To 100
            If File.Exists(sent) AndAlso File.ReadAllText(sent).Length > before Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("WA Ram Bran 3", File.ReadAllText(sent).Substring(before))
    End Sub

    Private Sub Register(kind As String)
        ' Books the six vouchers, opens the register for the kind and lists 5 to 31 December,
        ' which leaves out vouchers 1 and 2, dated 1 and 3 December.
        Open("")
        Book()
        If kind = "Purchase" Then M.mnuPurchaseRegister.PerformClick() : F = MyProject.Forms.frmPurchaseRegister Else M.mnuSaleRegister.PerformClick() : F = MyProject.Forms.frmSaleRegister
        C("dtpFromDate").Value = #12/5/2026# : C("dtpToDate").Value = #12/31/2026#
        C("cmdOK").PerformClick()
    End Sub

    <Theory>
    <InlineData("Purchase", "3,5 12 114|5|3|3", "T1=10-12-2026	T2=M	T3=S2	T4=Sham	T5=Bran	T15=PURCHASE BOOK	T16=FROM 05-12-2026 To 31-12-2026	N1=0	N2=5	N3=20	N4=100")>
    <InlineData("Sale", "4,6 4 100|6|4|4,6", "T1=12-12-2026	T2=M	T3=S2	T4=Sham	T5=Bran	T15=SALE BOOK	T16=FROM 05-12-2026 To 31-12-2026	N1=0	N2=3	N3=25	N4=75")>
    Public Sub RegisterListsInDatesWithFiltersAndTotalsAndPrints(kind As String, lists As String, printed As String)
        Register(kind)
        ' Purchases 3 (5 Bran, 100) and 5 (7 Salt, 14) give 12 and 114; sales 4 (3, 75) and 6 (1,
        ' 25) give 4 and 100. Each filter then runs alone: code R1, name "Sh", item "Br".
        Dim Seen As New List(Of String) From {Listed() & " " & C("txtQty").Text & " " & C("txtAmount").Text}
        C("txtSearch").Text = "R1" : C("cmdOK").PerformClick() : Seen.Add(Listed())
        C("txtSearch").Text = "" : C("txtSearch1").Text = "Sh" : C("cmdOK").PerformClick() : Seen.Add(Listed())
        C("txtSearch1").Text = "" : C("txtSearch2").Text = "Br" : C("cmdOK").PerformClick() : Seen.Add(Listed())
        Assert.Equal(lists, String.Join("|", Seen))
        Dim txt = Print()
        ' Both kinds print through PurchaseBook.rpt, and the title in T15 and the first row's
        ' fields tell them apart.
        Assert.StartsWith("\Reports\PurchaseBook.rpt", txt)
        Assert.Contains(printed, txt)
    End Sub

    <Theory>
    <InlineData("Purchase", "3,5", "True &Update 5", "1,2,4,5,6")>
    <InlineData("Sale", "4,6", "True &Update 3", "1,2,3,5,6")>
    Public Sub RegisterOpensAnEntryAndDeletesTheTickedOnesWithTheCode(kind As String, shown As String, opened As String, kept As String)
        Register(kind)
        Dim lv As ListView = C("Lv1")
        ' Row 0 is voucher 3 (5 Bran) for purchases or voucher 4 (3 Bran) for sales, and a
        ' double-click opens it in the entry form in update mode.
        lv.Items(0).Selected = True
        Raise(lv, "DoubleClick")
        Dim e As Form = If(kind = "Purchase", CType(MyProject.Forms.frmPurchase, Form), MyProject.Forms.frmSale)
        Assert.Equal(opened, e.Visible & " " & e.Controls.Find("cmdSave", True)(0).Text & " " & e.Controls.Find("txtQty", True)(0).Text)
        lv.Items(0).Checked = True
        ' Code "1" is refused and the list stays whole. With 123456789 only the ticked first row
        ' goes, leaving the second, and it is gone from all three tables.
        Answer("Yes", "1")
        C("cmdDelete").PerformClick()
        Assert.Equal(shown, Listed())
        Answer("Yes", "123456789", "OK")
        C("cmdDelete").PerformClick()
        Assert.Equal("Selected Entries are Deleted Sucessfully", Said.Last())
        Assert.Equal(Split(shown, ",")(1), Listed())
        Assert.Equal(kept & "|" & kept & "|" & kept, String.Join("|", {"Voucher", "[Transaction]", "Tran"}.Select(Function(t) Rows("Select VoucherID From " & t & " Order By VoucherID").Replace(";", ","))))
    End Sub

    <Fact>
    Public Sub StockReportGivesOpeningPurchaseSaleAndClosingPerItemAndPrints()
        Open("")
        Book()
        M.mnuStockReport.PerformClick()
        F = MyProject.Forms.frmStockReport
        ' Lists 5 to 15 December. Bran opens at 10 − 4 = 6, takes in 5 and gives out 3, closing at
        ' 8, because the 20 December sale is outside the range. Salt opens at 0 and closes at 7.
        ' Totals: 6, 12, 3, 15.
        C("dtpFromDate").Value = #12/5/2026# : C("dtpToDate").Value = #12/15/2026#
        C("cmdOK").PerformClick()
        Assert.Equal("1|Bran|6.00|5.00|3.00|8.00;2|Salt|0.00|7.00|0.00|7.00", Grid())
        Assert.Equal("6 12 3 15", String.Join(" ", {"txtV1", "txtV2", "txtV3", "txtV4"}.Select(Function(n) C(n).Text)))
        Dim txt = Print()
        Assert.StartsWith("\Reports\StockRegister.rpt", txt)
        Assert.Contains("T1=Salt	T2=0.00	T3=7.00	T4=0.00	T5=7.00	T7=6	T8=12	T9=3	T10=15	T15=STOCK REGISTER	T16=FROM 05-12-2026 To 15-12-2026	N1=1", txt)
    End Sub

    <Fact>
    Public Sub ItemLedgerGivesOpeningMovementsRunningBalanceAndTotalsAndPrints()
        Open("")
        Book()
        Dim h = MyProject.Forms.frmHome
        h.MdiParent = M : h.Show()
        ' Ctrl+M on the home window opens the item ledger, which is closed and reopened from the
        ' menu to be driven.
        Raise(h, "KeyDown", Keys.Control Or Keys.M)
        Assert.True(MyProject.Forms.frmItemWiseStock.Visible)
        MyProject.Forms.frmItemWiseStock.Close()
        M.mnuItemLedger.PerformClick()
        F = MyProject.Forms.frmItemWiseStock
        C("cboItemName").Text = "Bran"
        C("dtpFromDate").Value = #12/5/2026# : C("dtpToDate").Value = #12/31/2026#
        C("cmdOK").PerformClick()
        ' Bran from 5 to 31 December opens at 6, then runs +5 → 11, −3 → 8, −1 → 7, for an opening
        ' of 6, 5 in, 4 out and a balance of 7.
        Assert.Equal("3|10-12-2026|Purchase|S2-Sham (M) Price : 20/-|5||11;4|12-12-2026|Sale|S2-Sham (M) Price : 25/-||3|8;6|20-12-2026|Sale|R1-Ram (M) Price : 25/-||1|7", Grid())
        Assert.Equal("6 5 4 7", String.Join(" ", {"txtOpStock", "txtTotalIn", "txtTotalOut", "txtBalance"}.Select(Function(n) C(n).Text)))
        Dim txt = Print()
        Assert.StartsWith("\Reports\ItemLedger.rpt", txt)
        Assert.Contains("T1=20-12-2026	T2=Sale	T3=R1-Ram (M) Price : 25/-	T5=1	T7=7	T8=Op. Bal. = 6	T9=5	T10=4	T11=7	T16=Bran	T17=From 05-12-2026 To 31-12-2026", txt)
    End Sub
End Class
