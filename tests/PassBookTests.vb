''' <summary>
''' Fills a farmer's pass book for December and checks its grids, totals, printing and account
''' picking. Fresh makes a new company and drops the default form instance. Filled adds one account
''' and its entries, picks code R1, sets 1-31 December and presses OK, expecting no prompt. The two
''' 1 December purchases of 10 and 8 litres share one Grid1 row of 18 litres and 720, an average of
''' 40. The January purchase is left out, and the sale goes to Grid2. The opening 120 Dr. is OpBal
''' 100 plus the November 20, and the closing 140 adds the 50 payment and the -30 receipt.
''' </summary>
Public Class PassBookTests
    Private Function Fresh() As MilkDiaryManagement.frmFarmerPassBook
        NewCompany()
        MilkDiaryManagement.My.MyProject.Forms.frmFarmerPassBook = Nothing
        Return MilkDiaryManagement.My.MyProject.Forms.frmFarmerPassBook
    End Function

    ' A farmer with milk bought and sold in December, one purchase outside the period, a payment, a receipt and an earlier entry.
    Private Function Filled() As MilkDiaryManagement.frmFarmerPassBook
        Dim f = Fresh()
        cnDao.Execute("Insert Into Company (CompanyName) Values ('Dairy')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, OpBal) Values (1, 'Ram', 'Ram P', 'R1', '98765', 100)")
        cnDao.Execute("Insert Into Transaction1 (TransactionType, Date, AccountID, MilkType, Shift, Qty, FatPercentage, MilkRate, Subtotal) Values ('Milk Purchase', #01-Dec-26#, 1, 'Buffalo', 'Morning', 10, 6, 40, 400)")
        cnDao.Execute("Insert Into Transaction1 (TransactionType, Date, AccountID, MilkType, Shift, Qty, FatPercentage, MilkRate, Subtotal) Values ('Milk Purchase', #01-Dec-26#, 1, 'Buffalo', 'Evening', 8, 6, 40, 320)")
        cnDao.Execute("Insert Into Transaction1 (TransactionType, Date, AccountID, MilkType, Shift, Qty, Subtotal) Values ('Milk Purchase', #01-Jan-27#, 1, 'Cow', 'Morning', 99, 999)")
        cnDao.Execute("Insert Into Transaction1 (TransactionType, Date, AccountID, MilkType, Shift, Qty, Subtotal) Values ('Milk Sale', #02-Dec-26#, 1, 'Cow', 'Morning', 2, 100)")
        cnDao.Execute("Insert Into Tran (TranType, Date, AccountID, Amount, Amount1, DC) Values ('Opening', #25-Nov-26#, 1, 20, 20, 'D')")
        cnDao.Execute("Insert Into Tran (TranType, Date, AccountID, Amount, Amount1, DC) Values ('Payment', #03-Dec-26#, 1, 50, 50, 'D')")
        cnDao.Execute("Insert Into Tran (TranType, Date, AccountID, Amount, Amount1, DC) Values ('Receipt', #04-Dec-26#, 1, 30, -30, 'C')")
        f.Show()
        f.txtPartyCode.Text = "R1"
        f.GetPickAccountName()
        f.dtpFromDate.Value = #12/1/2026#
        f.dtpToDate.Value = #12/31/2026#
        Answer()
        f.cmdOK.PerformClick()
        Assert.Empty(Said)
        Return f
    End Function

    Private Function Printed() As List(Of String)
        Dim l As New List(Of String)
        With cnDAOPrinting.OpenRecordset("Select * From Printing")
            Do While Not .EOF
                l.Add(.Fields("T5").Value & "|" & .Fields("T2").Value & "|" & .Fields("N2").Value & "|" & .Fields("c1").Value)
                .MoveNext()
            Loop
        End With
        Return l
    End Function

    Private Function PathOT7() As String
        Return cnDAOPrinting.OpenRecordset("Select OT7 From Path").Fields("OT7").Value & ""
    End Function

    <Fact>
    Public Sub OkFillsMilkPaymentsReceiptsAndBalances()
        Dim f = Filled()
        Assert.Equal(1, f.Grid1.Rows.Count)
        Assert.Equal({"01-12-2026", "BM", "10", "8", "18.00", "720.00"}, {0, 1, 2, 9, 16, 17}.Select(Function(c) f.Grid1.Rows(0).Cells(c).Value & "").ToArray())
        Assert.Equal(1, f.Grid2.Rows.Count)
        Assert.Equal({"CM", "2", "2.00", "100.00"}, {1, 2, 14, 15}.Select(Function(c) f.Grid2.Rows(0).Cells(c).Value & "").ToArray())
        Assert.Equal({"18.00", "720.00", "2.00", "100.00", "50", "30", "40.00"}, {f.txtTotal6, f.txtTotal7, f.txtTotal8, f.txtTotal9, f.txtTotal2, f.txtTotal3, f.txtAverageRate}.Select(Function(t) t.Text).ToArray())
        Assert.Equal("120.00 Dr.", f.txtTotal4.Text)
        Assert.Equal("140.00 Dr.", f.txtTotal5.Text)
    End Sub

    <Fact>
    Public Sub PrintFillsPrintingAndHandsItToPrintExe()
        Dim f = Filled()
        Dim txt = Application.StartupPath & "/Print.txt"
        File.Delete(txt)
        f.cmdPrint.PerformClick()
        Assert.Equal({"MILK PURCHASE DETAILS|BM|10|Dairy", "MILK SALE DETAILS|CM|2|Dairy"}, Printed())
        Assert.Equal("\FarmerPassBook.rpt", PathOT7())
        Assert.StartsWith("\FarmerPassBook.rpt", Written())
    End Sub

    <Fact>
    Public Sub SlipsPrintDirectToTheSlipReport()
        Dim f = Filled()
        f.chkDirectPrint.Checked = True
        Dim n = CRAXDRT.Report.Printed.Count
        f.cmdPrintSlips.PerformClick()
        Assert.Equal(2, Printed().Count)
        Assert.Equal("\FarmerPassBookSlip.rpt", PathOT7())
        Assert.Equal(n + 1, CRAXDRT.Report.Printed.Count)
        Assert.EndsWith("\FarmerPassBookSlip.rpt", CRAXDRT.Report.Printed.Last().Path)
    End Sub

    <Fact>
    Public Sub FarmerIsPickedFromTheList()
        Dim f = Fresh()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile) Values (7, 'Ram', 'Ram P', 'R1', '98765')")
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode) Values (8, 'Raju', 'R2')")
        f.Show()
        f.txtPartyCode.Text = "Ra"
        Assert.True(f.fraLv.Visible)
        Assert.Equal(2, f.LvAccount.Items.Count)
        Raise(f.txtPartyCode, "KeyDown", Keys.Down)
        Raise(f.LvAccount, "KeyDown", Keys.Return)
        Assert.Equal({"7", "Ram", "R1", "98765"}, {f.txtAccountID.Text, f.lblFarmerName.Text, f.txtPartyCode.Text, f.lblMobile.Text})
        Assert.False(f.fraLv.Visible)
    End Sub

    <Fact>
    Public Sub UnknownPartyCodeIsRefused()
        Dim f = Fresh()
        f.Show()
        f.txtPartyCode.Text = "ZZ"
        Answer("OK")
        Raise(f.txtPartyCode, "KeyDown", Keys.Return)
        Assert.Equal({"Enter Party Code"}, Said)
        Assert.Equal("", f.txtAccountID.Text)
    End Sub
End Class
