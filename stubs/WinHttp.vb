' Stands in for WinHTTP's WinHttpRequest (COM); the request is made by .NET's HttpWebRequest.
Namespace WinHttp
    <System.Runtime.InteropServices.ProgId("WinHttp.WinHttpRequest.5.1")>
    Public Class WinHttpRequest
        Private Req As Net.HttpWebRequest
        Public Status As Integer, StatusText, ResponseText As String
        ''' <summary>
        ''' async is ignored, so Send always blocks here. WinHttpRequest returns from Send at once
        ''' when it is True.
        ''' </summary>
        Public Sub Open(method As String, url As String, Optional async As Boolean = False)
            Req = Net.WebRequest.Create(url)
            Req.Method = method
        End Sub
        Public Sub Send(Optional Body As String = "")
            Dim r As Net.HttpWebResponse
            If Req.Method <> "GET" AndAlso Req.Method <> "HEAD" Then
                Dim b = Text.Encoding.UTF8.GetBytes(Body)
                Req.ContentLength = b.Length
                If b.Length > 0 Then Using s = Req.GetRequestStream() : s.Write(b, 0, b.Length) : End Using
            End If
            Try
                r = Req.GetResponse()
            Catch e As Net.WebException When e.Response IsNot Nothing
                r = e.Response
            End Try
            Using s As New IO.StreamReader(r.GetResponseStream())
                Status = r.StatusCode : StatusText = r.StatusDescription : ResponseText = s.ReadToEnd()
            End Using
        End Sub
    End Class
End Namespace
