' An SMTP server on this machine for one mail; the program's SMTP settings point at it.
Module SmtpServer
    ' Returns once the server listens; the task gives all the client sent.
    Function StartSmtp() As Threading.Tasks.Task(Of String)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        MilkDiaryManagement.My.MySettings.Default.SmtpServer = "127.0.0.1"
        MilkDiaryManagement.My.MySettings.Default.SmtpPort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        Return Threading.Tasks.Task.Run(Function() Smtp(l))
    End Function

    Private Function Smtp(ByVal l As Net.Sockets.TcpListener) As String
        Using c = l.AcceptTcpClient(), r As New StreamReader(c.GetStream()), w As New StreamWriter(c.GetStream())
            l.Stop()
            w.AutoFlush = True
            w.Write("220 test" & vbCrLf)
            Dim s = "", line = r.ReadLine()
            Do Until line Is Nothing
                s &= line & vbLf
                If line = "DATA" Then
                    w.Write("354 go" & vbCrLf)
                    Do : line = r.ReadLine() : s &= line & vbLf : Loop Until line Is Nothing OrElse line = "."
                End If
                w.Write(If(line = "QUIT", "221 bye", "250 ok") & vbCrLf)
                If line = "QUIT" Then Exit Do
                line = r.ReadLine()
            Loop
            Return s
        End Using
    End Function
End Module
