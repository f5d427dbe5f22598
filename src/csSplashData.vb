' The release details the update server sends to the splash, as JSON.
Public Class csSplashData
    Public title As String
    Public whatsnew As String
    Public httpinfolink As String
    Public version As String
    Public version1 As String
    Public jpgfilename As String
End Class
