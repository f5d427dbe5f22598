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
End Module
