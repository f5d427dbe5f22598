''' <summary>
''' Calls shared module routines and one private form method directly, outside any window flow.
''' Balances combine OpBal with Tran Amount1 for that account only: 110 is 100 + 10 for entries
''' before 14 December, 80 adds the -30 dated on it, and 100 is the balance up to 30 November. Other
''' tests cover a negative amount in words and the Dr. or (-) suffix chosen by Options OT26.
''' DatabaseUpdate restores a dropped column and table. The AMC date is kept in OT8 in a form that
''' DecryptDate with 11 reads back as today plus 20 days, and a second check restores it to the date
''' picker.
''' </summary>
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
    Public Sub NegativeAmountIsWrittenInWords()
        Assert.Equal("Minus Twenty Five ", NumberToText(-25))
    End Sub

    <Fact>
    Public Sub BalanceSignFollowsOptions()
        NewCompany()
        Assert.Equal(" Dr.", GetBalancePrint("d"))
        cnDao.Execute("Update Options Set OT26='+/-'")
        Assert.Equal(" (-)", GetBalancePrint("c"))
    End Sub

    <Fact>
    Public Sub OpenedCompanyGetsTheTemplatesTablesAndColumns()
        NewCompany()
        cnDao.Execute("Alter Table Account Drop Column DC")
        cnDao.Execute("Drop Table Ledger")
        DatabaseUpdate()
        Assert.True(cnDao.OpenRecordset("Select DC From Account").EOF)
        Assert.True(cnDao.OpenRecordset("Select Op1, OT1 From Ledger").EOF)
    End Sub

    <Fact>
    Public Sub AmcTrialDateIsKeptEncrypted()
        Dim f = MilkDiaryManagement.My.MyProject.Forms.frmCompanyMaster
        Dim check = GetType(frmCompanyMaster).GetMethod("GetCheckAMCRecord", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            cnDAODbInfo.Execute("Update [Function] Set OT8=''")
            check.Invoke(f, Nothing)
            Dim kept = cnDAODbInfo.OpenRecordset("Select OT8 From [Function]")!OT8.Value
            Assert.NotEqual(Format(Today.AddDays(20), "dd-MM-yyyy"), kept)
            Assert.Equal(Today.AddDays(20), DecryptDate(kept, 11))
            f.dtpAMCDate.Value = Today
            check.Invoke(f, Nothing)
            Assert.Equal(Today.AddDays(20), f.dtpAMCDate.Value.Date)
        Finally
            cnDAODbInfo.Execute("Update [Function] Set OT8=''")
            f.Close()
        End Try
    End Sub
End Class
