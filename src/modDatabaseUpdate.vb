''' <summary>
''' Probes the open company database (cnDao) with zero-row queries against a template database under
''' DB. A listed table whose probe throws is created with the template's columns. Then each template
''' column whose own probe throws is added with ALTER TABLE. Nothing is dropped or retyped, so a
''' column that already exists with another type is left as it is.
''' </summary>
Module modDatabaseUpdate
    ' Brings the opened company database up to the template's tables and columns.
    Public Sub DatabaseUpdate()
        Dim dbTemplate As Database = de.OpenDatabase(Application.StartupPath & "\DB\Accountant12_Backup.accdb")
        Dim rs As DAO.Recordset, Columns As String
        For Each TableName As String In New String() {"Voucher", "Transaction1", "[Transaction]", "Tran", "Account", "Company", "FinancialYear", "Options", "VatJournal", "MilkRates", "Items", "Ledger", "Users"}
            ' Where 1=0 returns no rows, so only the template's field list is read.
            rs = dbTemplate.OpenRecordset("Select * From " & TableName & " Where 1=0")
            Columns = ""
            For i As Integer = 0 To rs.Fields.Count - 1
                Columns = Columns & IIf(Columns = "", "", ",") & "[" & rs.Fields(i).Name & "] " & GetSqlType(rs.Fields(i).Type)
            Next
            Try
                cnDao.OpenRecordset("Select * From " & TableName & " Where 1=0").Close()
            Catch ex As Exception
                cnDao.Execute("Create Table " & TableName & " (" & Columns & ")")
            End Try
            For i As Integer = 0 To rs.Fields.Count - 1
                Try
                    cnDao.OpenRecordset("Select [" & rs.Fields(i).Name & "] From " & TableName & " Where 1=0").Close()
                Catch ex As Exception
                    cnDao.Execute("Alter Table " & TableName & " Add Column [" & rs.Fields(i).Name & "] " & GetSqlType(rs.Fields(i).Type))
                End Try
            Next
            rs.Close()
        Next
        dbTemplate.Close()
    End Sub
    ''' <summary>
    ''' Maps DAO field type codes 4, 7 and 8 to Long, Double and DateTime; every other code, such as
    ''' Yes/No or Currency, becomes Text.
    ''' </summary>
    Private Function GetSqlType(ByVal vType As Integer) As String
        Select Case vType
            Case 4 : GetSqlType = "Long"
            Case 7 : GetSqlType = "Double"
            Case 8 : GetSqlType = "DateTime"
            Case Else : GetSqlType = "Text"
        End Select
    End Function
End Module
