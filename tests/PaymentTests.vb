Imports MilkDiaryManagement.My
' Payments, receipts, their registers and auto payment, opened from the main window.
Public Class PaymentTests
    ''' <summary>
    ''' The application directory, where Print.txt and the wa folder are looked for.
    ''' </summary>
    Private ReadOnly Dir As String = Windows.Forms.Application.StartupPath
    ''' <summary>
    ''' V and T are the Voucher and Tran queries whose rows the tests compare through Rows.
    ''' </summary>
    Const V = "Select VoucherID, TransactionType, VchNo, AccountID, AccountName, PartyCode, TotalAmount, LongNarration From Voucher"
    Const T = "Select VoucherID, TranType, AccountID, Amount, Amount1, DC, ShortNarration, ON6, OT20 From Tran"
    ''' <summary>
    ''' P1 and P2 follow Open's column order: ID, type, number, date, AccountID, code, amount and
    ''' note.
    ''' </summary>
    Const P1 = "1, 'Payment', 1, #01-Jan-20#, 1, 'R1', 20, 'a'", P2 = "2, 'Payment', 2, #02-Jan-20#, 2, 'S2', 30, 'b'"
    Private Function Items(lv As ListView) As String
        ' Skip(1) drops the item's own text, so each row is its subitems from the second column
        ' on; rows are joined with ; and cells with |.
        Return String.Join(";", lv.Items.Cast(Of ListViewItem)().Select(Function(it) String.Join("|", it.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text))))
    End Function

    ' Main window; farmer Ram owes 100, Shyam is owed 40; vouchers (ID, type, no., date, AccountID, code, amount, note) with their Tran.
    Private Function Open(ParamArray Vouchers() As String) As MDIParent1
        Dim m = OpenMain()
        ' Account 1 has OpBal 100, shown as a debit balance; account 2 has OpBal -40, which auto
        ' payment lists among credits.
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, OpBal) Values (1, 'Ram', 'Ram P', 'R1', '98765', 100)")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, OpBal) Values (2, 'Shyam', 'S', 'S2', '', -40)")
        For Each x In Vouchers
            cnDao.Execute("Insert Into Voucher (VoucherID, TransactionType, VchNo, Date, AccountID, PartyCode, TotalAmount, LongNarration) Values (" & x & ")")
        Next
        ' Names are copied from Account afterwards, so the voucher lists need only an AccountID.
        cnDao.Execute("Update Voucher Set AccountName=(Select AccountName From Account Where Account.AccountID=Voucher.AccountID)")
        ' Each voucher gets one Tran row: Amount is the total as given, and Amount1 is the total
        ' with a plus sign for a Payment and a minus sign otherwise, so a 99 receipt gives -99.
        cnDao.Execute("Insert Into Tran (VoucherID, TranType, Date, AccountID, Amount, Amount1, ShortNarration) Select VoucherID, TransactionType, Date, AccountID, TotalAmount, IIf(TransactionType='Payment', 1, -1) * TotalAmount, LongNarration From Voucher")
        With MyProject.Forms
            ' Dropping the default instances makes each test's menu click build fresh forms over
            ' this test's data.
            .frmPayment = Nothing : .frmReceipt = Nothing : .frmPaymentRegister = Nothing : .frmReceiptRegister = Nothing : .frmAutoPayment = Nothing
        End With
        Return m
    End Function

    ' Enters an entry as the user would: date, code (Enter), amount, note, Save; returns what the boxes said.
    Private Function Save(f As Form, code As String, amount As String, note As String, ParamArray replies() As String) As String
        ' Controls are found by name through nested containers, so the helper serves both the
        ' payment and receipt forms; a missing name throws on (0).
        Dim c = Function(n As String) f.Controls.Find(n, True)(0)
        ' Enter on the date moves on, and Enter on the code runs the account lookup.
        Raise(c("dtpDate"), "OnKeyDown", New KeyEventArgs(Keys.Enter))
        c("txtPartyCode").Text = code
        ' Answer is emptied before the lookup and given the replies only before Save; Said then
        ' holds only the prompts raised since, which is why the earlier refusal in
        ' PaymentNeedsAKnownParty is absent from the result.
        Answer()
        Raise(c("txtPartyCode"), "OnKeyDown", New KeyEventArgs(Keys.Enter))
        c("txtAmount").Text = amount
        c("cboShortNarration").Text = note
        Answer(replies)
        CType(c("cmdSave"), Button).PerformClick()
        Return String.Join("|", Said)
    End Function

    Private Function WaitFor(f As String, text As String) As String
        ' Polls up to 100 times at 100 ms, about ten seconds, so output that arrives after the
        ' click returns is still seen; the text is returned even if the wait runs out, and
        ' ReadAllText throws if the file never appeared.
        For i = 1 To 100
            If File.Exists(f) AndAlso File.ReadAllText(f).Contains(text) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllText(f)
    End Function

    ' Prints the register; returns the Printing rows, the report named and what Print.exe was handed; puts Path.OT7 back.
    Private Function Print(b As Button, title As String) As String
        ' OT7 is read first because printing overwrites it, and it is written back at the end.
        Dim ot7 = Rows("Select OT7 From Path", cnDAOPrinting)
        ' Deleting Print.txt makes WaitFor wait for this print's output, not an earlier one.
        File.Delete(Dir & "/Print.txt")
        b.PerformClick()
        ' Only the first line of Print.txt, trimmed, is kept; it starts with the report path.
        Print = Rows("Select T1, T2, T3, T4, N1, N2, T15, T16, C1 From Printing", cnDAOPrinting) & ";" & Rows("Select OT7 From Path", cnDAOPrinting) & ";" & WaitFor(Dir & "/Print.txt", title).Split(Chr(10))(0).Trim()
        cnDAOPrinting.Execute("Update Path Set OT7='" & ot7 & "'")
    End Function

    <Fact>
    Public Sub PaymentIsSavedListedAndSent()
        Dim m = Open()
        ' Payment templates with ON2 1: an SMS with the amount and party name, and a WhatsApp
        ' message with the amount.
        cnDao.Execute("Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Payment', 'Paid {Receipt Amount} to {Party Name}', 'SMS', 1)")
        cnDao.Execute("Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Payment', 'WA {Receipt Amount}', 'Whatsapp', 1)")
        StartGateway()
        Dim sent = Dir & "/wa/sent.txt"
        File.Delete(sent)
        m.mnuPayment.PerformClick()
        Dim f = MyProject.Forms.frmPayment
        ' The Yes accepts the WhatsApp prompt; the SMS goes out with no prompt, and then the saved
        ' message shows.
        Assert.Equal("Do you want to send Whatsapp this Number : 98765|Payment Entry Saved", Save(f, "R1", "50", "advance", "Yes"))
        Assert.Equal("1|Payment|1|1|Ram|R1|50|advance", Rows(V))
        ' A payment is a debit, with Amount and Amount1 both 50.
        Assert.Equal("1|Payment|1|50|50|D|advance|1|Payment", Rows(T))
        ' The balance of 150.00 Dr. is OpBal 100 plus the 50 payment; the next number offered is
        ' 2.
        Assert.Equal({"1|R1|Ram|50.00|advance", "50", "2", "(Bal. = 150.00 Dr.)"}, {Items(f.Lv1), f.txtTotalReceiptAmt.Text, f.txtVchNo.Text, f.lblBalance.Text})
        Assert.Equal({"/sms?key=k&to=98765&text=Paid 50 to Ram"}, Requests)
        Dim wa = WaitFor(sent, "WA 50")
        ' The wa table is cleared right after reading and before the asserts, so a failing assert
        ' still leaves it empty for later tests.
        de.OpenDatabase(Dir & "\wa\WaDB.mdb").Execute("Delete * From wa")
        Assert.StartsWith("To 9198765", wa)
        Assert.Contains("WA 50", wa)
    End Sub

    <Fact>
    Public Sub PaymentIsPagedEditedAndDeleted()
        Dim m = Open(P1, P2)
        m.mnuPayment.PerformClick()
        Dim f = MyProject.Forms.frmPayment, seen As New List(Of String)
        For Each b In {f.cmdFirst, f.cmdNext, f.cmdPrev, f.cmdLast}
            b.PerformClick()
            seen.Add(f.dtpDate.Value.ToString("dd-MM-yy") & " " & Items(f.Lv1))
        Next
        ' Previous from the second voucher and First both show 1 January; Next and Last show 2
        ' January.
        Assert.Equal({"01-01-20 1|R1|Ram|20.00|a", "02-01-20 2|S2|Shyam|30.00|b", "01-01-20 1|R1|Ram|20.00|a", "02-01-20 2|S2|Shyam|30.00|b"}, seen)
        ' After Last, the list holds only the 2 January voucher, so item 0 is voucher 2.
        f.Lv1.Items(0).Selected = True
        Raise(f.Lv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"&Update", "S2", "30", "b"}, {f.cmdSave.Text, f.txtPartyCode.Text, f.txtAmount.Text, f.cboShortNarration.Text})
        f.txtAmount.Text = "35"
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Equal("1|20;2|35", Rows("Select VoucherID, TotalAmount From Voucher Order By VoucherID"))
        ' The edit updates both the voucher total and its Tran Amount1 to 35, leaving voucher 1 at
        ' 20.
        Assert.Equal("1|20;2|35", Rows("Select VoucherID, Amount1 From Tran Order By VoucherID"))
        f.Lv1.Items(0).Selected = True
        Answer("Yes", "OK")
        Raise(f.Lv1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal("Entry has been deleted sucessfully", Said.Last())
        Assert.Equal(0, f.Lv1.Items.Count)
        ' Deleting from the list removes voucher 2 from Voucher and Tran, and the list for 2
        ' January empties.
        Assert.Equal("1;1", Rows("Select VoucherID From Voucher") & ";" & Rows("Select VoucherID From Tran"))
    End Sub

    <Fact>
    Public Sub PaymentNeedsAKnownParty()
        Open().mnuPayment.PerformClick()
        Dim f = MyProject.Forms.frmPayment
        f.txtPartyCode.Text = "ZZ"
        Answer("OK")
        Raise(f.txtPartyCode, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"Enter Party Code"}, Said)
        Assert.Equal("", f.txtAccountID.Text)
        ' With no code, the save is refused and nothing is written.
        Assert.Equal("Enter Party Code", Save(f, "", "50", "", "OK"))
        Assert.Equal("", Rows("Select * From Voucher"))
    End Sub

    <Fact>
    Public Sub ReceiptIsSavedAsCreditButNotForNothing()
        Dim m = Open()
        cnDao.Execute("Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Receipt', 'Got {Receipt Amount} from {Party Name}', 'SMS', 1)")
        ' This WhatsApp template has ON2 0, and no WhatsApp prompt appears for the receipt saved
        ' below.
        cnDao.Execute("Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Receipt', 'WA', 'Whatsapp', 0)")
        StartGateway()
        m.mnuReceipt.PerformClick()
        Dim f = MyProject.Forms.frmReceipt
        ' An amount of 0 is refused, and no voucher is written.
        Assert.Equal("Enter Amount", Save(f, "R1", "0", "", "OK"))
        Assert.Equal("", Rows("Select * From Voucher"))
        Assert.Equal("Receipt Entry Saved", Save(f, "R1", "30", "cash", "OK"))
        Assert.Equal("1|Receipt|1|1|Ram|R1|30|cash", Rows(V))
        ' A receipt is a credit: Amount 30, Amount1 -30 and DC C.
        Assert.Equal("1|Receipt|1|30|-30|C|cash|1|Receipt", Rows(T))
        ' The balance of 70.00 Dr. is OpBal 100 less the 30 received.
        Assert.Equal({"1|R1|Ram|30.00|cash", "30", "2", "(Bal. = 70.00 Dr.)"}, {Items(f.Controls.Find("Lv1", True)(0)), f.txtTotalReceiptAmt.Text, f.txtVchNo.Text, f.lblBalance.Text})
        Assert.Equal({"/sms?key=k&to=98765&text=Got 30 from Ram"}, Requests)
    End Sub

    <Fact>
    Public Sub PaymentRegisterListsFiltersPrintsAndOpens()
        ' Voucher 3 is a receipt and voucher 4 falls on 3 January, so neither appears in the
        ' payment register for 1-2 January.
        Dim m = Open(P1, P2, "3, 'Receipt', 1, #02-Jan-20#, 1, 'R1', 99, 'c'", "4, 'Payment', 3, #03-Jan-20#, 1, 'R1', 5, 'd'")
        m.mnuPaymentRegister.PerformClick()
        Dim r = MyProject.Forms.frmPaymentRegister, seen As New List(Of String)
        r.dtpFromDate.Value = #1/1/2020#
        r.dtpToDate.Value = #1/2/2020#
        For Each x In {"|", "S2|", "|ra"}
            ' Each pass sets the code and name searches and reruns OK: no filter, code S2, then
            ' ra, which matches one name only and so shows the name search ignores case.
            r.txtSearch.Text = x.Split("|"c)(0) : r.txtSearch1.Text = x.Split("|"c)(1)
            r.cmdOK.PerformClick()
            seen.Add(Items(r.Lv1) & " = " & r.txtBalance.Text)
        Next
        ' txtBalance sums the listed amounts: 20 + 30 = 50, then 30, then 20.
        Assert.Equal({"01-01-2020|R1|Ram|a|20.00;02-01-2020|S2|Shyam|b|30.00 = 50", "02-01-2020|S2|Shyam|b|30.00 = 30", "01-01-2020|R1|Ram|a|20.00 = 20"}, seen)
        ' Print follows the last filter, so Printing holds the single 1 January row; Path.OT7 and
        ' the first line of Print.txt both name PaymentRegister.rpt.
        Assert.Equal("01-01-2020|R1|Ram|a|0|20|PAYMENT REGISTER |FROM 01-01-2020 To 02-01-2020|Gopal Dairy;\Reports\PaymentRegister.rpt;\Reports\PaymentRegister.rpt", Print(r.cmdPrint, "PAYMENT REGISTER"))
        r.Lv1.Items(0).Selected = True
        ' Double-click opens the payment form on that voucher in Update mode.
        Raise(r.Lv1, "OnDoubleClick", EventArgs.Empty)
        Dim f = MyProject.Forms.frmPayment
        Assert.Equal({"True", "&Update", "R1", "20", "01-01-20"}, {f.Visible & "", f.cmdSave.Text, f.txtPartyCode.Text, f.txtAmount.Text, f.dtpDate.Value.ToString("dd-MM-yy")})
    End Sub

    <Fact>
    Public Sub RegisterBulkDeleteNeedsTheCode()
        Dim m = Open(P1, P2)
        m.mnuPaymentRegister.PerformClick()
        Dim r = MyProject.Forms.frmPaymentRegister
        ' Only the from date is set, and both January vouchers are listed.
        r.dtpFromDate.Value = #1/1/2020#
        r.cmdOK.PerformClick()
        r.Lv1.Items(1).Checked = True
        ' 12345 is refused and both vouchers stay; 123456789 then deletes the checked voucher 2
        ' from Voucher and Tran.
        Answer("Yes", "12345")
        r.cmdDelete.PerformClick()
        Assert.Equal("1;2", Rows("Select VoucherID From Voucher"))
        Answer("Yes", "123456789", "OK")
        r.cmdDelete.PerformClick()
        Assert.Equal("Selected Entries are Deleted Sucessfully", Said.Last())
        Assert.Equal("1;1", Rows("Select VoucherID From Voucher") & ";" & Rows("Select VoucherID From Tran"))
        ' The balance refreshes to the remaining 20.
        Assert.Equal("20", r.txtBalance.Text)
    End Sub

    <Fact>
    Public Sub ReceiptRegisterListsPrintsAndOpensReceipts()
        ' Voucher 1 is a payment, so the receipt register lists only receipts 2 and 3, totalling
        ' 30 + 15 = 45.
        Dim m = Open(P1, "2, 'Receipt', 1, #02-Jan-20#, 2, 'S2', 30, 'b'", "3, 'Receipt', 2, #02-Jan-20#, 1, 'R1', 15, 'c'")
        m.mnuReceiptRegsiter.PerformClick()
        Dim r = MyProject.Forms.frmReceiptRegister
        r.dtpFromDate.Value = #1/1/2020#
        r.cmdOK.PerformClick()
        Assert.Equal({"02-01-2020|S2|Shyam|b|30.00;02-01-2020|R1|Ram|c|15.00", "45"}, {Items(r.Lv1), r.txtBalance.Text})
        r.txtSearch.Text = "R1"
        r.cmdOK.PerformClick()
        ' Only the first seven fields are compared, which cover the single R1 receipt left by the
        ' search.
        Assert.Equal("02-01-2020|R1|Ram|c|0|15|RECEIPT REGISTER ", String.Join("|", Print(r.cmdPrint, "RECEIPT REGISTER").Split("|"c).Take(7)))
        r.Lv1.Items(0).Selected = True
        Raise(r.Lv1, "OnDoubleClick", EventArgs.Empty)
        Dim f = MyProject.Forms.frmReceipt
        ' lblHeader reads RECEIPT, showing that the receipt form opened rather than the payment
        ' form.
        Assert.Equal({"&Update", "R1", "15", "RECEIPT"}, {f.cmdSave.Text, f.txtPartyCode.Text, f.txtAmount.Text, f.lblHeader.Text})
    End Sub

    <Fact>
    Public Sub AutoPaymentPaysCreditsAndTakesDebits()
        Dim m = Open()
        m.mnuAutoPayment.PerformClick()
        Dim a = MyProject.Forms.frmAutoPayment, seen As New List(Of String)
        ' Five columns are visible, yet Pay is Cells(5), so one hidden column sits at index 1
        ' between Tick and Code.
        Assert.Equal("Tick|Code|Party Name|Balance|Pay", String.Join("|", a.Grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.HeaderText)))
        ' Credit balances come first, where account 2, owed 40, is paid; then debit balances,
        ' where account 1, owing 100, is received from.
        For Each o In {a.optCr, a.optDr}
            o.Checked = True
            a.cmdOK.PerformClick()
            seen.Add(String.Join(";", a.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(2).Value & "|" & r.Cells(3).Value & "|" & r.Cells(4).Value)))
            ' Ticking row 0 and entering 25 under Pay, then AutoPost and Post, books that amount
            ' for the row.
            a.Grid.Rows(0).Cells(0).Value = True
            a.Grid.Rows(0).Cells(5).Value = "25"
            a.cmdAutoPost.PerformClick()
            Answer("OK")
            a.cmdPost.PerformClick()
        Next
        Assert.Equal({"S2|Shyam|40.00", "R1|Ram|100.00"}, seen)
        ' Each type is numbered from 1 separately: a 25 payment to S2 and a 25 receipt from R1,
        ' both narrated Auto Post.
        Assert.Equal("1|Payment|1|2|Shyam|S2|25|Auto Post;2|Receipt|1|1|Ram|R1|25|Auto Post", Rows(V))
        Assert.Equal("1|Payment|2|25|25|D|Auto Post|1|Payment;2|Receipt|1|25|-25|C|Auto Post|1|Receipt", Rows(T))
        ' Said holds only the second pass's post message, because Answer starts it afresh.
        Assert.Equal("All Selected Post Entries Sucessfully", Said.Single())
    End Sub
End Class
