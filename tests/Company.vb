' Test set-up: a company database made from the program's template in a temp folder, opened as the program opens it.
Module Company
    Function NewCompany() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "mdm" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.Copy(Application.StartupPath & "/DB/Accountant12_Backup.accdb", dir & "/Accountant12.accdb")
        filepath = dir
        cnDao = de.OpenDatabase(dir & "\Accountant12.accdb")
        Return dir
    End Function

    ' A recordset's rows as "a|b|c", joined with ";".
    Function Rows(Sql As String, Optional Db As Database = Nothing) As String
        Dim l As New List(Of String), rs = If(Db, cnDao).OpenRecordset(Sql)
        Do While Not rs.EOF
            l.Add(String.Join("|", Enumerable.Range(0, rs.Fields.Count).Select(Function(i) rs.Fields(i).Value & "")))
            rs.MoveNext()
        Loop
        Return String.Join(";", l)
    End Function
End Module

' The main window shown behind the checks, with a new company open and its first user logged in.
Module Main
    Function OpenMain() As MDIParent1
        NewCompany()
        cnDao.Execute("Insert Into Company (CompanyName, city, mobile) Values ('Gopal Dairy', 'Pune', '9876543210')")
        GetLoginUserName = "admin"
        GetCompanyName = "Gopal Dairy"
        Dim m = MilkDiaryManagement.My.MyProject.Forms.MDIParent1
        m.Show()
        m.Ribbon1.Visible = True
        Return m
    End Function
End Module
