Imports MilkDiaryManagement.My
' Milk sale entry and register, opened from the main window as the user opens them.
Public Class MilkSaleTests
    ''' <summary>
    ''' Shared, so every test looks for Print.txt and the wa folder under the same application
    ''' directory.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Windows.Forms.Application.StartupPath

    ' A customer and a buffalo rate list, then the given SQL; the entry form opened by Ctrl+D on the home screen.
    Private Function Entry(ParamArray sql() As String) As MilkDiaryManagement.frmMilkSale
        ' Assigning Nothing to the My.Forms default instance discards any sale form left by an
        ' earlier test, so the later read of frmMilkSale gets a new form that loads this test's
        ' data.
        MyProject.Forms.frmMilkSale = Nothing
        Dim m = OpenMain()
        ' The account carries ON2 45, which RateFollowsTheOptions shows becoming the rate for milk
        ' type index 1 under account-wise rates.
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, ON2, OT2) Values (1, 'Ram', 'Ram P', 'R1', '98765', 45, 'Ltr')")
        ' A single Buffalo rate of 50 at fat 6.5 and SNF 9, the values SaveOne types, so a default
        ' save books 10 × 50 = 500.
        cnDao.Execute("Insert Into MilkRates (MilkType, Fat, SNF, MilkRate) Values ('Buffalo', 6.5, 9, 50)")
        ' Extra statements run after the base rows and before the form opens, so a test can change
        ' Options or add vouchers that the form then reads.
        For Each q In sql : cnDao.Execute(q) : Next
        Dim h = MyProject.Forms.frmHome
        h.MdiParent = m : h.Show()
        ' The sale form is reached through the home screen's Ctrl+D handler, so the shortcut
        ' itself is exercised.
        Raise(h, "KeyDown", Keys.Control Or Keys.D)
        Return MyProject.Forms.frmMilkSale
    End Function

    ' Customer R1: 10 litres at fat 6.5, SNF 9, numbered and saved.
    Private Sub SaveOne(f As MilkDiaryManagement.frmMilkSale, ParamArray answers() As String)
        f.txtPartyCode.Text = "R1"
        ' Answer is emptied before the code lookup and loaded with the caller's replies only just
        ' before Save, so those replies meet the save's prompts and Said then holds only what was
        ' shown after that point.
        Answer()
        Raise(f.txtPartyCode, "KeyDown", Keys.Return)
        f.txtQty.Text = "10" : f.txtFatPercentage.Text = "6.5"
        ' The fat box's KeyUp handler is what works out the rate; setting Text alone does not
        ' raise KeyUp.
        Raise(f.txtFatPercentage, "KeyUp", Keys.D5)
        f.txtSNFPercentage.Text = "9"
        ' Raised once SNF is set, so the milk type is handled with fat and SNF both filled.
        Raise(f.cboMilkType, "KeyUp", Keys.Return)
        ' Focusing the number box fills txtVchNo; a blank number blocks the save, as EntryRefuses
        ' shows.
        Raise(f.txtVchNo, "GotFocus")
        Answer(answers)
        f.cmdSave.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveBooksTheSaleAtTheListRate()
        Dim f = Entry()
        f.dtpDate.Value = #12/10/2026#
        f.txtPartyCode.Text = "Ra"
        ' Typing Ra and pressing Down moves into the matching account list; Enter there copies the
        ' ID, name, code and mobile into the form.
        Raise(f.txtPartyCode, "KeyDown", Keys.Down)
        Raise(f.LvAccount, "KeyDown", Keys.Return)
        Assert.Equal({"1", "Ram", "R1", "98765"}, {f.txtAccountID.Text, f.lblFarmerName.Text, f.txtPartyCode.Text, f.lblMobile.Text})
        SaveOne(f)
        ' No replies were given and Said is empty, so the save raised no prompt under the default
        ' Options.
        Assert.Empty(Said)
        Dim sh = f.cboShift.Text
        ' The 10 December date is stored as 10/12/2026; the shift is whatever the form chose, so
        ' it is read back rather than fixed.
        Assert.Equal("1|Milk Sale|1|10/12/2026|1|Ram|R1|" & sh & "|Buffalo|Y", Rows("Select VoucherID, TransactionType, VchNo, Date, AccountID, AccountName, PartyCode, Shift, MilkType, OT16 From Voucher"))
        ' FatKg 0.65 and SNFKg 0.9 match 10 litres at 6.5% and 9%; Subtotal 500 is 10 × the list
        ' rate of 50.
        Assert.Equal("1|1|10|6.5|9|0.65|0.9|50|500|" & sh & "|Buffalo", Rows("Select VoucherID, VchNo, Qty, FatPercentage, SNFPercentage, FatKg, SNFKg, MilkRate, Subtotal, Shift, MilkType From Transaction1"))
        ' Tran gets one debit of 500 in both Amount and Amount1, with a narration built from the
        ' slip number, litres, fat and SNF.
        Assert.Equal("1|Milk Sale|1|500|500|D|Sale|1|Slip No. 1 Ltr: 10 FAT: 6.5 SNF: 9", Rows("Select VoucherID, TranType, AccountID, Amount, Amount1, DC, OT20, ON6, ShortNarration From Tran"))
        ' After saving, the form lists the entry, totals 10 litres and 500, and clears the code
        ' for the next entry while staying in Save mode.
        Assert.Equal({"1", "10.00", "500.00", "", "&Save"}, {f.Lv1.Items.Count.ToString(), f.txtTotalQty.Text, f.txtTotalAmount.Text, f.txtPartyCode.Text, f.cmdSave.Text})
    End Sub

    <Fact>
    Public Sub SaveSendsSmsWhatsAppAndPrintsTheSlip()
        ' AskForBillPrinting Y makes the save ask about the slip; each VatJournal row is a Milk
        ' Sale message template whose braces are filled from the entry.
        Dim f = Entry("Update Options Set AskForBillPrinting='Y', OT4='N'",
                      "Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Milk Sale', 'WA {Farmer Name} {Total Amt}', 'Whatsapp', 1)",
                      "Insert Into VatJournal (Tax, OM1, OT2, ON2) Values ('Milk Sale', '{Farmer Name} {Ltr.} L Rs {Total Amt} Bal {Current Ledger Balance}', 'SMS', 1)")
        StartGateway()
        ' Deleting both output files first means Written and the sent.txt check see only what this
        ' save produced.
        File.Delete(Dir & "/Print.txt") : File.Delete(Dir & "/wa/sent.txt")
        ' The first Yes accepts the WhatsApp prompt and the second accepts the slip print, in the
        ' order asserted next.
        SaveOne(f, "Yes", "Yes")
        Assert.Equal({"Do you want to send Whatsapp this Number : 98765", "Do you wish to print Slip"}, Said)
        ' The SMS balance of 500.00 Dr. is the single 500 debit just booked, since the account has
        ' no opening balance.
        Assert.Equal({"/sms?key=k&to=98765&text=Ram 10 L Rs 500.00 Bal 500.00 Dr."}, Requests)
        Assert.Matches("^\\MilkSlip.rpt\s+C1=Gopal Dairy.*T1=Ram\tT2=Ram P.*T16=10.000\tT17=6.500\tT18=9.000\tT19=50.000.*T27=500.000", Written())
        ' The WhatsApp record addresses the mobile with 91 put in front of it.
        Assert.Matches("To 9198765 \(N/A\)\s+Bill has been Genrated to\s+WA Ram 500.00", Written("/wa/sent.txt"))
        ' Clearing the wa table and the printing Path fields keeps this test's output away from
        ' tests that run after it.
        de.OpenDatabase(Dir & "\wa\WaDB.mdb").Execute("Delete * From wa")
        cnDAOPrinting.Execute("Update Path Set OT7='', OT11=''")
    End Sub

    <Fact>
    Public Sub EntryIsEditedAndDeletedFromItsList()
        Dim f = Entry()
        SaveOne(f)
        f.Lv1.Items(0).Selected = True
        ' Double-click loads the selected row back in Update mode with its VoucherID, so the next
        ' save rewrites voucher 1 instead of adding a second voucher.
        Raise(f.Lv1, "DoubleClick")
        Assert.Equal({"&Update", "R1", "10", "1"}, {f.cmdSave.Text, f.txtPartyCode.Text, f.txtQty.Text, f.txtVoucherID.Text})
        f.txtQty.Text = "12" : f.txtSubtotal.Text = "600"
        f.cmdSave.PerformClick()
        ' Each of the three tables still has one row for voucher 1, now with 12 litres, subtotal
        ' 600 and a 600 debit.
        Assert.Equal("1;1|12|600;1|600|D", Rows("Select VoucherID From Voucher") & ";" & Rows("Select VoucherID, Qty, Subtotal From Transaction1") & ";" & Rows("Select VoucherID, Amount, DC From Tran"))
        f.Lv1.Items(0).Selected = True
        ' Yes confirms the delete and OK dismisses the success message.
        Answer("Yes", "OK")
        Raise(f.Lv1, "KeyDown", Keys.Delete)
        Assert.Equal("Entry has been deleted sucessfully", Said.Last())
        ' The union returns nothing, so the delete removes the voucher from Voucher, Transaction1
        ' and Tran alike.
        Assert.Equal("", Rows("Select VoucherID From Voucher Union All Select VoucherID From Transaction1 Union All Select VoucherID From Tran"))
        Assert.Equal(0, f.Lv1.Items.Count)
    End Sub

    <Fact>
    Public Sub ButtonsWalkTheSaleDatesAndShifts()
        ' Two sale vouchers on different dates and shifts, each with one Transaction1 row copied
        ' from it, so every step shows exactly one item.
        Dim f = Entry("Insert Into Voucher (VoucherID, Date, Shift, TransactionType) Values (1, #10-Dec-26#, 'Morning', 'Milk Sale')",
                      "Insert Into Voucher (VoucherID, Date, Shift, TransactionType) Values (2, #12-Dec-26#, 'Evening', 'Milk Sale')",
                      "Insert Into Transaction1 (VoucherID, TransactionType, VchNo, Date, Shift, MilkType) Select VoucherID, TransactionType, 1, Date, Shift, 'Cow' From Voucher")
        Dim seen As New List(Of String)
        For Each b In {f.cmdFirst, f.cmdNext, f.cmdPrev, f.cmdLast}
            b.PerformClick()
            seen.Add(f.dtpDate.Value.ToString("dd-MM") & " " & f.cboShift.Text & " " & f.Lv1.Items.Count)
        Next
        ' First and Previous land on 10 December morning, while Next and Last land on 12 December
        ' evening: with only two vouchers, Next from the first is also the last.
        Assert.Equal({"10-12 Morning 1", "12-12 Evening 1", "10-12 Morning 1", "12-12 Evening 1"}, seen)
    End Sub

    <Fact>
    Public Sub RateFollowsTheOptions()
        ' Switches to FAT/CLR input, set-wise buffalo rates from Set 28, DefaultSNFAddition 0.5
        ' and account-wise rates; ON1 is 60, and the buffalo rate below comes out as 60.00.
        Dim f = Entry("Update Options Set OT15='FAT/CLR', OT11='Set Wise', BuffaloMilkPurchaseSet='Set 28', ON1=60, DefaultSNFAddition=0.5, OT12='Account Wise'")
        ' With FAT/CLR chosen, the CLR box is shown.
        Assert.True(f.txtCLRPercentage.Visible)
        f.txtPartyCode.Text = "R1"
        Raise(f.txtPartyCode, "KeyDown", Keys.Return)
        f.txtQty.Text = "10" : f.txtFatPercentage.Text = "6.5" : f.txtCLRPercentage.Text = "28"
        Raise(f.txtCLRPercentage, "KeyUp", Keys.D8)
        ' SNF 8.800 matches 28/4 + 0.2 × 6.5 + 0.5, and the subtotal of 39.00 matches 60 × 0.65,
        ' the fat kilograms in 10 litres at 6.5%.
        Assert.Equal({"60.00", "39.00", "8.800"}, {f.txtMilkRate.Text, f.txtSubtotal.Text, f.txtSNFPercentage.Text})
        f.cboMilkType.SelectedIndex = 1
        ' Index 1 is the milk type that a Cow entry shows in RegisterDoubleClick; its rate of 45
        ' is the account's ON2, and 10 × 45 = 450.
        Raise(f.cboMilkType, "KeyUp", Keys.Return)
        Assert.Equal({"45", "450.00"}, {f.txtMilkRate.Text, f.txtSubtotal.Text})
    End Sub

    <Fact>
    Public Sub EntryRefusesMissingCodeOrNumberAndWarnsOfASecondEntry()
        Dim f = Entry()
        ' The three OK replies dismiss the three refusals in turn.
        Answer("OK", "OK", "OK")
        f.cmdSave.PerformClick()
        f.txtPartyCode.Text = "ZZ"
        ' An unknown code gives the same message as an empty one and fills no account.
        Raise(f.txtPartyCode, "KeyDown", Keys.Return)
        ' A known code with a blank entry number is refused with a two-line message, and the line
        ' breaks are stripped before comparing.
        f.txtPartyCode.Text = "R1" : f.txtVchNo.Text = ""
        f.cmdSave.PerformClick()
        Assert.Equal({"Enter Party Code", "Enter Party Code", "Enter No. can't be BlankPls Input Entry No."}, Said.Select(Function(s) s.Replace(vbCr, "").Replace(vbLf, "")))
        ' None of the refused saves wrote a voucher.
        Assert.Equal("", Rows("Select VoucherID From Voucher"))
        SaveOne(f)
        f.txtPartyCode.Text = "R1"
        Raise(f.txtPartyCode, "KeyDown", Keys.Return)
        ' After a sale for R1 is saved, entering R1 again shows lblMsg, the warning of a second
        ' entry for that party.
        Assert.True(f.lblMsg.Visible)
    End Sub

    ' Three sales from 10 to 11 December and one later; the register opened by the ribbon and filled for 1-15 December.
    Private Function Register() As MilkDiaryManagement.frmMilkSaleRegister
        ' Dropped so that the ribbon click below opens a new register form.
        MyProject.Forms.frmMilkSaleRegister = Nothing
        Dim m = OpenMain()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (1, 'Ram', 'R1', '98765')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, mobile) Values (2, 'Shyam', 'S2', '91234')")
        ' Voucher 4 is dated 20 December, outside the 1-15 December range, so the lists and totals
        ' below cover vouchers 1 to 3 only.
        For Each v In {"1, #10-Dec-26#, 1, 'Ram', 'R1', 'Morning', 'Buffalo', 10, 6.5, 0.65, 0.85, 500", "2, #10-Dec-26#, 2, 'Shyam', 'S2', 'Evening', 'Cow', 5, 4, 0.2, 0.4, 150", "3, #11-Dec-26#, 1, 'Ram', 'R1', 'Morning', 'Buffalo', 2, 7, 0.14, 0.17, 100", "4, #20-Dec-26#, 1, 'Ram', 'R1', 'Morning', 'Buffalo', 99, 7, 1, 9, 999"}
            cnDao.Execute("Insert Into Transaction1 (VoucherID, Date, AccountID, AccountName, PartyCode, Shift, MilkType, Qty, FatPercentage, FatKg, SNFKg, Subtotal, TransactionType, VchNo) Values (" & v & ", 'Milk Sale', 1)")
        Next
        ' Voucher and Tran rows are copied from Transaction1, so each sale exists in all three
        ' tables, which the register's delete must clear.
        cnDao.Execute("Insert Into Voucher (VoucherID, Date, AccountID, TransactionType) Select VoucherID, Date, AccountID, TransactionType From Transaction1")
        cnDao.Execute("Insert Into Tran (VoucherID, Date, AccountID, TranType) Select VoucherID, Date, AccountID, TransactionType From Transaction1")
        m.mnuMilkSaleRegister.PerformClick()
        Dim f = MyProject.Forms.frmMilkSaleRegister
        f.dtpFromDate.Value = #12/1/2026# : f.dtpToDate.Value = #12/15/2026#
        Answer()
        f.cmdOK.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub RegisterListsFiltersAndTotals()
        Dim f = Register()
        ' 17 = 10 + 5 + 2 litres; 0.99 and 1.42 sum FatKg and SNFKg; 5.82 and 8.35 match 0.99/17 ×
        ' 100 and 1.42/17 × 100; 750 = 500 + 150 + 100.
        Assert.Equal({"3", "17", "0.99", "5.82", "1.42", "8.35", "750"}, {f.Lv1.Items.Count.ToString(), f.txtQty.Text, f.txtV2.Text, f.txtV1.Text, f.txtV3.Text, f.txtV4.Text, f.txtSubtotal.Text})
        ' The first row shows date, number, M for morning, BM for buffalo, code, name, litres and
        ' fat.
        Assert.Equal("10-12-2026|1|M|BM|R1|Ram|10.00|6.50", String.Join("|", Enumerable.Range(1, 8).Select(Function(i) f.Lv1.Items(0).SubItems(i).Text)))
        Dim n As New List(Of Integer)
        f.cboShift.SelectedIndex = 1 : f.cmdOK.PerformClick() : n.Add(f.Lv1.Items.Count)
        f.cboShift.SelectedIndex = 0 : f.cboMilkType.SelectedIndex = 2 : f.cmdOK.PerformClick() : n.Add(f.Lv1.Items.Count)
        ' The search boxes refilter as their text changes, without OK; the counts are two morning
        ' sales, one Cow sale, two for code R1, one name starting Sh and two mobiles containing
        ' 987.
        f.cboMilkType.SelectedIndex = 0 : f.txtSearch.Text = "R1" : n.Add(f.Lv1.Items.Count)
        f.txtSearch.Text = "" : f.txtSearch1.Text = "Sh" : n.Add(f.Lv1.Items.Count)
        f.txtSearch1.Text = "" : f.txtSearch2.Text = "987" : n.Add(f.Lv1.Items.Count)
        Assert.Equal({2, 1, 2, 1, 2}, n)
        Assert.Empty(Said)
    End Sub

    <Fact>
    Public Sub RegisterPrintFillsPrintingForItsReport()
        Dim f = Register()
        File.Delete(Dir & "/Print.txt")
        f.cmdPrint.PerformClick()
        ' Printing gets one row per listed sale in list order, each ending with the same C1 text;
        ' voucher 4 is absent.
        Assert.Equal("10-12-2026|1|R1|Ram|10|500|Gopal Dairy;10-12-2026|1|S2|Shyam|5|150|Gopal Dairy;11-12-2026|1|R1|Ram|2|100|Gopal Dairy", Rows("Select T1, T2, T5, T6, N2, N11, c1 From Printing", cnDAOPrinting))
        ' Written's text starts with the report path the register hands to printing.
        Assert.StartsWith("\Reports\MilkPurchaseRegisterDetail.rpt", Written())
        ' Clearing Path.OT7 keeps the report path set here away from later tests.
        cnDAOPrinting.Execute("Update Path Set OT7=''")
    End Sub

    <Fact>
    Public Sub RegisterSendsTheMessageToEachCheckedFarmer()
        Dim f = Register()
        StartGateway()
        f.cmdSMS.PerformClick()
        Assert.True(f.fraSMS.Visible)
        ' Items 1 and 2 are the S2 sale and the second R1 sale; one request goes to each checked
        ' row's mobile, in list order.
        f.Lv1.Items(1).Checked = True : f.Lv1.Items(2).Checked = True
        f.txtMessage.Text = "Milk bill ready"
        f.cmdSendSMS.PerformClick()
        Assert.Equal({"/sms?key=k&to=91234&text=Milk bill ready", "/sms?key=k&to=98765&text=Milk bill ready"}, Requests)
    End Sub

    <Fact>
    Public Sub RegisterDeletesCheckedEntriesOnlyWithTheCode()
        Dim f = Register()
        f.Lv1.Items(0).Checked = True : f.Lv1.Items(2).Checked = True
        ' Code 12345 is refused, and all four vouchers stay.
        Answer("Yes", "12345")
        f.cmdDelete.PerformClick()
        Assert.Equal("1;2;3;4", Rows("Select VoucherID From Voucher"))
        ' With 123456789, the checked vouchers 1 and 3 are removed from all three tables; voucher
        ' 2 and the out-of-range voucher 4 remain, and the list keeps only voucher 2.
        Answer("Yes", "123456789", "OK")
        f.cmdDelete.PerformClick()
        Assert.Equal("Selected Entries are Deleted Sucessfully", Said.Last())
        Assert.Equal("2;4;2;4;2;4", Rows("Select VoucherID From Voucher Union All Select VoucherID From Tran Union All Select VoucherID From Transaction1"))
        Assert.Equal(1, f.Lv1.Items.Count)
    End Sub

    <Fact>
    Public Sub RegisterDoubleClickOpensTheEntryForEdit()
        Dim f = Register()
        ' Dropped first so that the double-click must create and show a new sale form.
        MyProject.Forms.frmMilkSale = Nothing
        f.Lv1.Items(1).Selected = True
        Raise(f.Lv1, "DoubleClick")
        Dim s = MyProject.Forms.frmMilkSale
        Assert.True(s.Visible)
        ' The sale form opens voucher 2 in Update mode with its code, name, 5 litres and milk type
        ' index 1 for Cow.
        Assert.Equal({"&Update", "2", "S2", "Shyam", "5", "1"}, {s.cmdSave.Text, s.txtVoucherID.Text, s.txtPartyCode.Text, s.lblFarmerName.Text, s.txtQty.Text, s.cboMilkType.SelectedIndex.ToString()})
    End Sub
End Class
