Public Class ModuleTests
    <Fact>
    Public Sub BalanceFromAndToDate()
        NewCompany()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, OpBal) Values (1, 'Ram', 100)")
        cnDao.Execute("Insert Into Tran (AccountID, Date, Amount1) Values (1, #01-Dec-26#, 10)")
        cnDao.Execute("Insert Into Tran (AccountID, Date, Amount1) Values (1, #14-Dec-26#, -30)")
        cnDao.Execute("Insert Into Tran (AccountID, Date, Amount1) Values (2, #01-Dec-26#, 999)")
        Assert.Equal(110.0, GetTempAccBalFromDate(1, #12/14/2026#))
        Assert.Equal(80.0, GetTempAccBalToDate(1, #12/14/2026#))
        Assert.Equal(100.0, GetTempAccBalToDate(1, #11/30/2026#))
    End Sub

    <Fact>
    Public Sub BalanceSignFollowsOptions()
        NewCompany()
        Assert.Equal(" Dr.", GetBalancePrint("d"))
        cnDao.Execute("Update Options Set OT26='+/-'")
        Assert.Equal(" (-)", GetBalancePrint("c"))
    End Sub
End Class
