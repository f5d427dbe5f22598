' A web server on this machine standing where the SMS gateway would be: it keeps each request's URL.
Module Gateway
    Public Requests As New List(Of String)
    Private Listener As Net.HttpListener
    Private Url As String

    ' Points the program's SMS gateway parts here; returns once the server listens.
    Sub StartGateway()
        If Listener Is Nothing Then
            Dim t As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            t.Start()
            Url = "http://127.0.0.1:" & CType(t.LocalEndpoint, Net.IPEndPoint).Port & "/"
            t.Stop()
            Listener = New Net.HttpListener
            Listener.Prefixes.Add(Url)
            Listener.Start()
            Dim th As New Threading.Thread(Sub()
                                               Do
                                                   Dim c = Listener.GetContext()
                                                   SyncLock Requests : Requests.Add(Uri.UnescapeDataString(c.Request.RawUrl)) : End SyncLock
                                                   Dim b = Text.Encoding.UTF8.GetBytes("OK")
                                                   c.Response.OutputStream.Write(b, 0, b.Length)
                                                   c.Response.Close()
                                               Loop
                                           End Sub)
            th.IsBackground = True
            th.Start()
        End If
        SyncLock Requests : Requests.Clear() : End SyncLock
        SMSAPIPart1 = Url & "sms?key=k"
        SMSAPIPart2 = "&to="
        SMSAPIPart3 = "&text="
    End Sub
End Module
