''' <summary>
''' Computes an account's balance as of a date from the Account and Tran tables through the shared
''' cnDao connection. Each function adds the account's OpBal to the sum of its Tran.Amount1 rows
''' dated before the given date (GetTempAccBalFromDate) or on or before it (GetTempAccBalToDate). So
''' for the same date, the To version also counts that day's transactions.
''' </summary>
Module modUpdateMasterBalance

    Public Function GetTempAccBalFromDate(ByVal vAccountID As Integer, ByVal vDate As Date)
        Dim vAccBal As Object, rs As DAO.Recordset, vOpBal As Object
        vAccBal = 0
        Dim NULL As DBNull = DBNull.Value
        ' The date is written as an Access #yyyy-MM-dd# literal in invariant culture, so local
        ' date settings don't change it.
        rs = cnDao.OpenRecordset("Select AccountID,OpBal,(Select Sum(Amount1) From Tran Where Date <#" & vDate.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "# And Tran.AccountID=Account.AccountID)as AccBal from Account Where AccountID=" & Val(vAccountID) & "")
        Do While Not rs.EOF
            ' A null OpBal counts as 0, and so does a null Sum (no matching transactions), so
            ' OpBal 500 with no earlier rows gives 500.
            vAccBal = IIf(rs.Fields("OpBal").Value Is NULL, 0, rs.Fields("OpBal").Value) + IIf(rs.Fields("AccBal").Value Is NULL, 0, rs.Fields("AccBal").Value)
            vOpBal = Val(vAccBal)
            rs.MoveNext()
        Loop
        rs.Close()
        ' If no Account row has this AccountID, the loop never runs and the function returns
        ' Nothing rather than 0.
        GetTempAccBalFromDate = vOpBal
    End Function
    Public Function GetTempAccBalToDate(ByVal vAccountID As Integer, ByVal vDate As Date)
        Dim vAccBal As Object, rs As DAO.Recordset, vOpBal As Object
        vAccBal = 0
        Dim NULL As DBNull = DBNull.Value
        rs = cnDao.OpenRecordset("Select AccountID,OpBal,(Select Sum(Amount1) From Tran Where Date <=#" & vDate.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "# And Tran.AccountID=Account.AccountID)as AccBal from Account Where AccountID=" & Val(vAccountID) & "")
        Do While Not rs.EOF
            vAccBal = IIf(rs.Fields("OpBal").Value Is NULL, 0, rs.Fields("OpBal").Value) + IIf(rs.Fields("AccBal").Value Is NULL, 0, rs.Fields("AccBal").Value)
            vOpBal = Val(vAccBal)
            rs.MoveNext()
        Loop
        rs.Close()
        ' Same result rules as GetTempAccBalFromDate, but transactions dated exactly vDate are
        ' included.
        GetTempAccBalToDate = vOpBal
    End Function
End Module
