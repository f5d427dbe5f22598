' Stands in for the programs the code starts: Print.exe, wa\wa.exe, wa\wa1.exe, Tool\WinRAR.exe, ALNOREX_MilkDiaryMGMT.exe; acts by the name it runs under.
Module Program
    Sub Main(args As String())
        Dim exe = Reflection.Assembly.GetEntryAssembly().Location, dir = Path.GetDirectoryName(exe)
        Select Case LCase(Path.GetFileNameWithoutExtension(exe))
            Case "print"
                Dim s As New Text.StringBuilder
                Using cn = Open(dir & "/Companies12.mdb"), r = Query(cn, "Select * From Printing Order By rowid")
                    s.AppendLine(New SqliteCommand("Select OT7 From Path", cn).ExecuteScalar() & "")
                    While r.Read()
                        Dim l As New List(Of String)
                        For i = 0 To r.FieldCount - 1
                            If r.GetValue(i) & "" <> "" Then l.Add(r.GetName(i) & "=" & r.GetValue(i))
                        Next
                        s.AppendLine(String.Join(vbTab, l))
                    End While
                End Using
                File.WriteAllText(dir & "/Print.txt", s.ToString())
                Console.Write(s)
            Case "alnorex_milkdiarymgmt"
                File.AppendAllText(dir & "/ALNOREX_MilkDiaryMGMT.txt", Now.ToString("s") & Environment.NewLine)
            Case "wa", "wa1"
                Using cn = Open(dir & "/WaDB.mdb"), r = Query(cn, "Select * From wa Order By rowid"), w = File.AppendText(dir & "/sent.txt")
                    While r.Read()
                        w.WriteLine("To " & r("wanumber") & " (" & r("T1") & ")" & If(r("M1") & "" = "", "", " [" & r("M1") & "]"))
                        w.WriteLine(Replace(r("msg") & "", "\n", Environment.NewLine))
                    End While
                End Using
            Case "winrar"
                ' Only WinRAR's a command does anything here, storing the third argument's file
                ' under its bare name. WinRAR's other commands are ignored.
                If LCase(args(0)) = "a" Then
                    Using z = ZipFile.Open(args(1), ZipArchiveMode.Update)
                        Dim name = Path.GetFileName(Replace(args(2), "\", "/"))
                        If z.GetEntry(name) IsNot Nothing Then z.GetEntry(name).Delete()
                        z.CreateEntryFromFile(args(2), name)
                    End Using
                End If
        End Select
    End Sub

    Function Open(p As String) As SqliteConnection
        Open = New SqliteConnection("Data Source=" & p)
        Open.Open()
    End Function

    Function Query(cn As SqliteConnection, sql As String) As SqliteDataReader
        Return New SqliteCommand(sql, cn).ExecuteReader()
    End Function
End Module
