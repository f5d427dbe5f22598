' Milk purchase entry, opened from the ribbon: rates as the Options say, save, list, edit, delete, moving between dates, slip, SMS and WhatsApp.
Public Class MilkPurchaseTests
    Private F As frmMilkPurchase

    ' A farmer R1 (per-fat buffalo rate 7, per-litre cow rate 45), a deactivated R2, two list rates; the Options as given.
    Private Sub Open(ByVal Options As String, ParamArray More() As String)
        Dim m = OpenMain()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, OT1, OT2, ON1, ON2) Values (1, 'Ram', 'Ram P', 'R1', '98765', 'Fat', 'Ltr', 7, 45)")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, ON7) Values (2, 'Raju', 'R2', 1)")
        cnDao.Execute("Insert Into MilkRates (MilkType, Fat, SNF, MilkRate) Values ('Buffalo', 6.5, 9, 50)")
        cnDao.Execute("Insert Into MilkRates (MilkType, Fat, SNF, MilkRate) Values ('Cow', 4, 28, 35)")
        ' Options is spliced in after a comma, so it must hold at least one column assignment; an
        ' empty string would leave a trailing comma and the Update would fail.
        cnDao.Execute("Update Options Set OT22='9', " & Options)
        ' The extra statements run after the Options update and before the menu click, so any rows
        ' they add already exist when the form opens.
        For Each q In More : cnDao.Execute(q) : Next
        ' Clearing the default instance makes the menu click below build a fresh form, so no list,
        ' totals or edit state carries over from an earlier test.
        MilkDiaryManagement.My.MyProject.Forms.frmMilkPurchase = Nothing
        Answer()
        m.mnuMilkPurchase.PerformClick()
        ' Read only after the click, because the click is what creates the default instance this
        ' field then holds.
        F = MilkDiaryManagement.My.MyProject.Forms.frmMilkPurchase
    End Sub

    ''' <summary>
    ''' Both KeyDown and KeyUp are raised, so a handler on either event gets the key.
    ''' </summary>
    Private Sub Key(ByVal c As Control, ByVal k As Keys)
        Raise(c, "KeyDown", New KeyEventArgs(k))
        Raise(c, "KeyUp", New KeyEventArgs(k))
    End Sub

    ' Date and shift chosen, the entry number taken as the cursor reaches it.
    Private Sub Day(ByVal d As Date, ByVal Shift As Integer)
        F.dtpDate.Value = d
        F.cboShift.SelectedIndex = Shift
        ' Date and shift are set before Enter, so the list and totals the form loads are those of
        ' that day and shift.
        Key(F.cboShift, Keys.Return)
        Raise(F.txtVchNo, "GotFocus")
    End Sub

    ' Keys in one entry as a user does, field by field with Enter; Type -1 leaves the milk type as it is.
    Private Sub Entry(ByVal Code As String, ByVal Qty As String, ByVal Fat As String, Optional ByVal SNF As String = "", Optional ByVal Type As Integer = 0, Optional ByVal Rate As String = "")
        F.txtPartyCode.Text = Code
        Key(F.txtPartyCode, Keys.Return)
        F.txtQty.Text = Qty
        F.txtFatPercentage.Text = Fat
        Key(F.txtFatPercentage, Keys.Return)
        ' LostFocus is raised by hand, because setting Text and raising keys moves no real focus.
        Raise(F.txtFatPercentage, "LostFocus")
        ' With the FAT/CLR option the CLR box is the visible one, so the second reading goes there
        ' instead of into SNF.
        Dim s = If(F.txtSNFPercentage.Visible, F.txtSNFPercentage, F.txtCLRPercentage)
        If SNF <> "" Then s.Text = SNF
        Key(s, Keys.Return)
        If Type >= 0 Then F.cboMilkType.SelectedIndex = Type
        Key(F.cboMilkType, Keys.Return)
        ' An empty Rate keeps whatever rate the form worked out, but Enter is still pressed so the
        ' entry moves on.
        If Rate <> "" Then F.txtMilkRate.Text = Rate
        Key(F.txtMilkRate, Keys.Return)
    End Sub

    <Fact>
    Public Sub SaveWritesVoucherTransactionAndLedgerAndListsTheShift()
        ' OT16 'N' here leads to a Voucher with OT16 'Y' and a ledger row; the next test shows
        ' that 'Y' gives 'N' and no ledger row.
        Open("OT16='N'")
        Day(#12/14/2026#, 0)
        Assert.Equal("1", F.txtVchNo.Text)
        Entry("R1", "10", "6.5")
        ' Answer is given no replies and Said stays empty, so a plain save asks nothing.
        Answer()
        F.cmdSave.PerformClick()
        Assert.Empty(Said)
        ' The date is stored day first, shift index 0 is Morning and milk type index 0 is Buffalo.
        Assert.Equal("1|1|14/12/2026|1|R1|Morning|Buffalo|Y", Rows("Select VoucherID, VchNo, Date, AccountID, PartyCode, Shift, MilkType, OT16 From Voucher"))
        ' Fat 6.5 with no SNF keyed is saved with SNF 9 and rate 50, as in the buffalo list row;
        ' 10 x 50 = 500, FatKg 10 x 6.5 / 100 = 0.65, SNFKg 10 x 9 / 100 = 0.9.
        Assert.Equal("1|Ram|10|6.5|9|50|500|0.65|0.9", Rows("Select VchNo, AccountName, Qty, FatPercentage, SNFPercentage, MilkRate, Subtotal, FatKg, SNFKg From Transaction1"))
        ' The credit is stored as 500 in Amount and -500 in Amount1, and the narration carries the
        ' slip number, litres, fat and SNF.
        Assert.Equal("1|Milk Purchase|500|-500|C|Slip No. 1 Ltr: 10 FAT: 6.5 SNF: 9", Rows("Select VoucherID, TranType, Amount, Amount1, DC, ShortNarration From Tran"))
        ' The trailing space is the cleared party code, and the totals show two decimals.
        Assert.Equal("1 10.00 500.00 ", F.Lv1.Items.Count & " " & F.txtTotalQty.Text & " " & F.txtTotalAmount.Text & " " & F.txtPartyCode.Text)
        Raise(F.txtVchNo, "GotFocus")
        Assert.Equal("2", F.txtVchNo.Text)
    End Sub

    <Fact>
    Public Sub NoLedgerRowWhenOptionsDontPostBills()
        Open("OT16='Y'")
        Day(#12/14/2026#, 0)
        Entry("R1", "10", "6.5")
        F.cmdSave.PerformClick()
        Assert.Equal("N", Rows("Select OT16 From Voucher"))
        Assert.Equal("", Rows("Select * From Tran"))
    End Sub

    <Fact>
    Public Sub FarmerIsPickedFromTheListWithoutDeactivatedOnes()
        Open("ON37=0")
        F.txtPartyCode.Text = "R"
        ' "R" matches both R1 and R2, but only account 1 is listed because R2 is deactivated.
        Assert.Equal({"1"}, F.LvAccount.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Key(F.txtPartyCode, Keys.Down)
        Key(F.LvAccount, Keys.Return)
        ' A farmer with no entries shows a zero Cr. balance, and picking from the list hides it.
        Assert.Equal("1 Ram R1 (Bal. = 0.00 Cr.) False", String.Join(" ", F.txtAccountID.Text, F.lblFarmerName.Text, F.txtPartyCode.Text, F.lblBalance.Text, F.fraLv.Visible))
    End Sub

    <Fact>
    Public Sub UnknownOrDeactivatedCodeAndBlankFieldsAreRefused()
        Open("ON37=0")
        Day(#12/14/2026#, 0)
        For Each c In {"ZZ", "R2", ""}
            F.txtPartyCode.Text = c
            Answer("OK")
            ' A blank code is caught only on save, so for "" the loop clicks Save instead of
            ' pressing Enter.
            If c = "" Then F.cmdSave.PerformClick() Else Key(F.txtPartyCode, Keys.Return)
            Assert.Equal({"Enter Party Code"}, Said)
        Next
        F.txtPartyCode.Text = "R1"
        F.txtVchNo.Text = ""
        Answer("OK")
        F.cmdSave.PerformClick()
        Assert.StartsWith("Entry No. can't be Blank", Said.Single())
        ' Neither refusal wrote a voucher.
        Assert.Equal("", Rows("Select * From Voucher"))
    End Sub

    <Fact>
    Public Sub SecondEntryForTheFarmerAndShiftIsFlagged()
        Open("ON37=0")
        Day(#12/14/2026#, 0) : Entry("R1", "10", "6.5") : F.cmdSave.PerformClick()
        Day(#12/14/2026#, 1) : Entry("R1", "8", "6.5")
        ' The same farmer in the other shift of the day is not flagged.
        Assert.False(F.lblMsg.Visible)
        Day(#12/14/2026#, 0) : Entry("R1", "7", "6.5")
        Assert.True(F.lblMsg.Visible)
        Answer("No")
        F.cmdSave.PerformClick()
        ' Answering No to the repeat warning keeps only the first entry, as Qty 10 shows.
        Assert.StartsWith("This Farmer's Milk Purchase entry has been already punched", Said.Single())
        Assert.Equal("10", Rows("Select Qty From Transaction1"))
    End Sub

    <Fact>
    Public Sub EditByDoubleClickAndDeleteByKey()
        Open("ON37=0")
        Day(#12/14/2026#, 0) : Entry("R1", "10", "6.5") : F.cmdSave.PerformClick()
        F.Lv1.Items(0).Selected = True
        Raise(F.Lv1, "DoubleClick")
        ' A double click loads the row for editing, and the save button becomes Update.
        Assert.Equal("&Update 10 500", F.cmdSave.Text & " " & F.txtQty.Text & " " & F.txtSubtotal.Text)
        F.txtQty.Text = "12"
        ' Enter on the fat box works the subtotal out again: 12 x 50 = 600.
        Key(F.txtFatPercentage, Keys.Return)
        Answer("Yes")
        F.cmdSave.PerformClick()
        ' VoucherID and VchNo stay 1, so the edit rewrites the entry instead of adding one.
        Assert.Equal("1|1|12|600", Rows("Select VoucherID, VchNo, Qty, Subtotal From Transaction1"))
        Assert.Equal("1|-600", Rows("Select VoucherID, Amount1 From Tran"))
        ' With ON16 set on the voucher, the delete below is refused.
        cnDao.Execute("Update Voucher Set ON16=1")
        F.Lv1.Items(0).Selected = True
        Answer("OK")
        Key(F.Lv1, Keys.Delete)
        Assert.StartsWith("This Entry Can't be Delete", Said.Single())
        cnDao.Execute("Update Voucher Set ON16=0")
        ' Yes confirms the delete and OK closes the success message, in that order.
        Answer("Yes", "OK")
        Key(F.Lv1, Keys.Delete)
        Assert.EndsWith("Code : R1" & Chr(13) & "Name : Ram", Said(0))
        Assert.Equal("Entry has been deleted sucessfully", Said.Last())
        ' Deleting clears the voucher, its transaction and its ledger row together.
        Assert.Equal("", Rows("Select VoucherID From Voucher") & Rows("Select VoucherID From Transaction1") & Rows("Select VoucherID From Tran"))
        Assert.Equal(0, F.Lv1.Items.Count)
    End Sub

    <Fact>
    Public Sub FirstPrevNextLastMoveBetweenDatesWithEntries()
        Open("ON37=0")
        Day(#12/10/2026#, 1) : Entry("R1", "8", "6.5") : F.cmdSave.PerformClick()
        Day(#12/14/2026#, 0) : Entry("R1", "10", "6.5") : F.cmdSave.PerformClick()
        Day(#12/20/2026#, 0) : Entry("R1", "5", "6.5") : F.cmdSave.PerformClick()
        ' Navigation starts from the 15th, a day with no entries.
        Day(#12/15/2026#, 0)
        Dim Seen As New List(Of String)
        For Each b In {F.cmdFirst, F.cmdNext, F.cmdLast, F.cmdPrev}
            b.PerformClick()
            Seen.Add(F.dtpDate.Value.ToString("dd-MM ") & F.cboShift.Text & " " & F.Lv1.Items.Count & " " & F.txtTotalQty.Text & " " & F.txtTotalAmount.Text)
        Next
        ' First goes to the 10th evening, Next skips to the 14th, Last to the 20th and Prev back
        ' to the 14th, so only dates holding entries are visited.
        Assert.Equal({"10-12 Evening 1 8.00 400.00", "14-12 Morning 1 10.00 500.00", "20-12 Morning 1 5.00 250.00", "14-12 Morning 1 10.00 500.00"}, Seen)
    End Sub

    <Theory>
    <InlineData("N")>
    <InlineData("Y")>
    Public Sub SlipPrintsThroughPrintExeOrDirect(ByVal Direct As String)
        Open("AskForBillPrinting='Y', OT4='" & Direct & "'")
        ' The count is taken before saving, so Printed(n) is the report this save adds.
        Dim txt = Application.StartupPath & "/Print.txt", n = CRAXDRT.Report.Printed.Count
        ' Deleting Print.txt first means Written reads only what this save writes.
        File.Delete(txt)
        Day(#12/14/2026#, 0) : Entry("R1", "10", "6.5")
        Answer("Yes")
        F.cmdSave.PerformClick()
        Try
            Assert.Equal({"Do you wish to print Slip"}, Said)
            Dim r = cnDAOPrinting.OpenRecordset("Select * From Printing")
            ' 10 litres at 50 is printed as 500.00 and in words.
            Assert.Equal("Ram|R1|10.00|50.00|500.00|Five Hundreds |Gopal Dairy", String.Join("|", r!T1, r!T15, r!T16, r!T19, r!T27, r!M7, r!C1))
            ' T30 holds the time of printing in the current culture's AM or PM form.
            Assert.Matches("^\d\d:\d\d:\d\d (" & Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AMDesignator & "|" & Globalization.CultureInfo.CurrentCulture.DateTimeFormat.PMDesignator & ")$", r!T30 & "")
            If Direct = "Y" Then
                Assert.EndsWith("\MilkSlip.rpt", CRAXDRT.Report.Printed(n).Path)
            Else
                ' Printing by the separate program stores the report path and the farmer's mobile
                ' in the Path table.
                Assert.Equal("\MilkSlip.rpt|98765", cnDAOPrinting.OpenRecordset("Select OT7 & '|' & OT11 From Path").Fields(0).Value)
                Assert.StartsWith("\MilkSlip.rpt", Written())
            End If
        Finally
            ' Unprint runs even when an assert fails, so no print state is left for later tests.
            Unprint()
        End Try
    End Sub

    <Fact>
    Public Sub SmsAndWhatsAppGoToTheFarmer()
        Open("ON37=0", "Insert Into VatJournal (VATID, Tax, OM1, OT2, ON2) Values (1, 'Milk Purchase', 'WA {Farmer Name} {Ltr.} L {Avg. Rate}', 'Whatsapp', 1)",
             "Insert Into VatJournal (VATID, Tax, OM1, OT1, OT2, ON2) Values (2, 'Milk Purchase', 'Dear {Farmer Name} {Ltr.} L Rs {Total Amt}', '&tid=7', 'SMS', 1)")
        StartGateway()
        Dim sent = Application.StartupPath & "/wa/sent.txt", wa = de.OpenDatabase(Application.StartupPath & "\wa\WaDB.mdb")
        ' Only text added to sent.txt after this length counts for this test.
        Dim before = If(File.Exists(sent), File.ReadAllText(sent).Length, 0)
        Day(#12/14/2026#, 0) : Entry("R1", "10", "6.5")
        Answer("OK", "Yes")
        F.cmdSave.PerformClick()
        Try
            ' The SMS template is filled from the entry and its OT1 text is added to the end of
            ' the request.
            Assert.Equal({"/sms?key=k&to=98765&text=Dear Ram 10 L Rs 500.00&tid=7"}, Requests)
            ' The WhatsApp prompt is the second message, answered with the queued Yes.
            Assert.Equal("Do you want to send Whatsapp this Number : 98765", Said(1))
            ' The WhatsApp number is stored with 91 ahead of the mobile 98765.
            Assert.Equal("919876", Left(wa.OpenRecordset("Select wanumber From wa").Fields(0).Value, 6))
            ' Polls up to 100 times at 100 ms, about ten seconds, for the gateway to write.
            For i = 1 To 100
                If File.Exists(sent) AndAlso File.ReadAllText(sent).Length > before Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The average rate is 500 / 10 = 50.00.
            Assert.Contains("WA Ram 10 L 50.00", File.ReadAllText(sent).Substring(before))
        Finally
            ' Emptying the queue table lets a later run start with no old messages.
            wa.Execute("Delete From wa")
        End Try
    End Sub

    ''' <summary>
    ''' Each row gives the Options, the milk type index (0 buffalo, 1 cow, -1 left as is), fat, SNF
    ''' or CLR, a keyed rate, and the rate and amount expected; for example Account Wise buffalo
    ''' gives 7 x 6.5 x 10 = 455 and Account Wise cow gives 45 x 10 = 450.
    ''' </summary>
    <Theory>
    <InlineData("OT11='List Wise'", 0, "6.5", "", "", "50.00", "500.00")>
    <InlineData("OT15='FAT/CLR'", 1, "4", "28", "", "35", "350.00")>
    <InlineData("OT11='Account Wise'", 0, "6.5", "9", "", "7", "455.00")>
    <InlineData("OT12='Account Wise'", 1, "4", "8.5", "", "45", "450.00")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 1', ON1=50", 0, "6.5", "9", "", "50.00", "5.12")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 2', ON1=50", 0, "6.5", "9", "", "50.00", "3.25")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 10', ON1=5", 0, "6.5", "9", "", "5.00", "325.00")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 30', BillFooter4=300", 0, "6.5", "9", "", "3.48", "34.82")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 11', BillFooter4=7, ON11=1", 0, "6.5", "9", "", "0.46", "5.00")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 1', ON2=30", 1, "4", "8.5", "", "30.00", "2.31")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 16', BillFooter2=300, BillFooter3=200", 1, "4", "8.5", "", "29.00", "290.00")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 17', BillFooter2=300, BillFooter3=200", 1, "4", "8.5", "", "29.00", "290.00")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 29'", 1, "4", "8.5", "", "29.00", "290.00")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 30', BillFooter2=300", 1, "4", "8.5", "", "2.88", "28.76")>
    <InlineData("OT12='Set Wise', CowMilkPurchaseSet='Set 11', BillFooter2=300", 1, "4", "8.5", "", "12.00", "120.00")>
    <InlineData("OT11='Set Wise', BuffaloMilkPurchaseSet='Set 28', ON10=1", 0, "6.5", "9", "50", "50", "32.50")>
    <InlineData("ON10=1, OT12='List Wise'", 1, "4", "8.5", "40", "40", "400.00")>
    <InlineData("ON37=1, OT12='Account Wise'", -1, "40", "8.5", "", "45", "450.00")>
    Public Sub RateAndAmountAsTheOptionsSay(ByVal Options As String, ByVal Type As Integer, ByVal Fat As String, ByVal SNF As String, ByVal Rate As String, ByVal MilkRate As String, ByVal Amount As String)
        Open(Options)
        Entry("R1", "10", Fat, SNF, Type, Rate)
        Assert.Equal(MilkRate & " " & Amount, F.txtMilkRate.Text & " " & F.txtSubtotal.Text)
    End Sub

    ' Options OT6: the SNF is worked out from the CLR keyed in (fat x 0.2 + CLR / 4 + addition).
    <Fact>
    Public Sub SnfIsWorkedOutFromTheClr()
        Open("OT15='FAT/CLR', OT6='Y'")
        Entry("R1", "10", "4", "28", 1)
        ' 4 x 0.2 + 28 / 4 = 7.8, and fat 4 with CLR 28 matches the cow list rate 35, so 10 litres
        ' come to 350.00.
        Assert.Equal("28 7.8 35 350.00", String.Join(" ", F.txtCLRPercentage.Text, F.txtSNFPercentage.Text, F.txtMilkRate.Text, F.txtSubtotal.Text))
    End Sub
End Class
