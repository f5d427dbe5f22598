Module modEncryptLic
    ' The AMC date as kept in DbInfo Function.OT8: each character of dd-MM-yyyy moved on by the key.
    Public Function EncryptDate(ByVal vDate As Date, ByVal vKey As Integer) As String
        Dim s As String = Format(vDate, "dd-MM-yyyy")
        EncryptDate = ""
        For i As Integer = 1 To Len(s)
            EncryptDate = EncryptDate & Chr(Asc(Mid(s, i, 1)) + vKey)
        Next
    End Function
    Public Function DecryptDate(ByVal vText As String, ByVal vKey As Integer) As Date
        Dim s As String = ""
        For i As Integer = 1 To Len(vText)
            s = s & Chr(Asc(Mid(vText, i, 1)) - vKey)
        Next
        DecryptDate = DateSerial(Mid(s, 7, 4), Mid(s, 4, 2), Mid(s, 1, 2))
    End Function
    ' The machine id sent with the licence check.
    Public Function SystemMotherBoardSerialNumber() As String
        SystemMotherBoardSerialNumber = Environment.MachineName
    End Function
End Module
