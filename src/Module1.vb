Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Microsoft.Office.Interop.Access.Dao
Imports System.Math

Module Module1
    ''' <summary>
    ''' Returns the Base64 text of the password's UTF-8 bytes, and Decrypt reverses it, so "abc"
    ''' becomes "YWJj" and Decrypt(Encrypt(s)) gives back s.
    ''' </summary>
    Public Function Encrypt(ByVal password As String) As String
        Dim encrypted As String = String.Empty
        Dim encryptpwd(password.Length - 1) As Byte
        encryptpwd = System.Text.Encoding.UTF8.GetBytes(password)
        encrypted = Convert.ToBase64String(encryptpwd)
        Return encrypted
    End Function
    ''' <summary>
    ''' Turns Base64 back into bytes and decodes them as UTF-8, sizing the char array from the
    ''' decoder's count first. Text that is not valid Base64 makes Convert.FromBase64String throw.
    ''' </summary>
    Public Function Decrypt(ByVal encryptpwd As String) As String
        Dim password As String = String.Empty
        Dim utf8encode As New System.Text.UTF8Encoding()
        Dim encodedString() As Char
        Dim encodedDecoder As Decoder = utf8encode.GetDecoder()
        Dim encryptbyte As Byte() = Convert.FromBase64String(encryptpwd)
        Dim charCount As Integer = encodedDecoder.GetCharCount(encryptbyte, 0, encryptbyte.Length)
        ' ReDim to charCount - 1 gives exactly charCount slots. For empty input this is -1, an
        ' empty array, so the result is an empty string.
        ReDim encodedString(charCount - 1)
        encodedDecoder.GetChars(encryptbyte, 0, encryptbyte.Length, encodedString, 0)
        password = New String(encodedString)
        Return password
    End Function
    Public Sub SelectAlltext(ByVal TextBox As TextBox)
        TextBox.SelectionStart = 0
        TextBox.SelectionLength = Len(TextBox.Text)
    End Sub
    ''' <summary>
    ''' Spells a number in words by recursion: each range emits its leading word and recurses on the
    ''' remainder, and 0 returns "" so the recursion stops. Every word keeps a trailing space, so
    ''' 345 becomes "Three Hundreds Forty Five ".
    ''' </summary>
    Public Function NumberToText(ByVal n As Integer) As String
        Dim Ones() As String
        Dim Tens() As String
        Select Case n
            Case 0
                NumberToText = ""
            Case 1 To 19
                Ones = New String() {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
                NumberToText = Ones(n - 1) & " "
            Case 20 To 99
                Tens = New String() {"Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
                ' n \ 10 - 2 maps 20–29 to index 0, so 47 picks "Forty" and recurses on 7.
                NumberToText = Tens(n \ 10 - 2) & " " & NumberToText(n Mod 10)
            Case 100 To 199
                NumberToText = "One Hundred " & NumberToText(n Mod 100)
            Case 200 To 999
                NumberToText = NumberToText(n \ 100) & "Hundreds " & NumberToText(n Mod 100)
            Case 1000 To 1999
                NumberToText = "One Thousand " & NumberToText(n Mod 1000)
            Case 2000 To 999999
                NumberToText = NumberToText(n \ 1000) & "Thousands " & NumberToText(n Mod 1000)
            Case 1000000 To 1999999
                NumberToText = "One Million " & NumberToText(n Mod 1000000)
            ' Select Case takes the first matching Case, so 1,000,000–1,999,999 already went to
            ' the case above and only 2,000,000 and up arrive here.
            Case 1000000 To 999999999
                NumberToText = NumberToText(n \ 1000000) & "Millions " & NumberToText(n Mod 1000000)
            Case 1000000000 To 1999999999
                NumberToText = "One Billion " & NumberToText(n Mod 1000000000)
            ' -12 gives "Minus Twelve ".
            Case Is < 0
                NumberToText = "Minus " & NumberToText(-n)
            Case Else
                ' Only 2,000,000,000 and above reach here, so 2,000,000,001 gives "Two Billion One
                ' ".
                NumberToText = NumberToText(n \ 1000000000) & "Billion " & NumberToText(n Mod 1000000000)
        End Select
    End Function
    ''' <summary>
    ''' Sends data as a synchronous POST through the late-bound WinHttp COM object and returns
    ''' "status ? statusText ? responseText". Any error returns just the error text instead, so
    ''' callers must parse the string to tell the two apart.
    ''' </summary>
    Public Function postdata(ByVal url As String, ByVal data As String) As String
        On Error GoTo err
        Dim request
        request = CreateObject("WinHttp.WinHttpRequest.5.1")
        request.open("POST", url, False)
        request.send(data)
        postdata = request.status & " ? " & request.statusText & " ? " & request.responseText
        Exit Function
err:
        postdata = Err.Description
    End Function
    ''' <summary>
    ''' Returns the suffix printed after a balance, " Dr."/" Cr." or " (+)"/" (-)", chosen by getdc
    ''' and the Options table's OT26 setting. cnDao must already be assigned, since its declaration
    ''' has no initializer.
    ''' </summary>
    Public Function GetBalancePrint(ByVal getdc As String)
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Options")
        ' Each row overwrites the result, so the last row decides. An unrecognised OT26 value or a
        ' getdc other than "d"/"c" keeps the earlier result, or Nothing if no row set one.
        Do While Not rs.EOF
            If IIf(rs.Fields("OT26").Value Is NULL, "", rs.Fields("OT26").Value) = "" Then
                If getdc = "d" Then
                    GetBalancePrint = " Dr."
                ElseIf getdc = "c" Then
                    GetBalancePrint = " Cr."
                End If
            ElseIf rs.Fields("OT26").Value = "Dr/Cr" Then
                If getdc = "d" Then
                    GetBalancePrint = " Dr."
                ElseIf getdc = "c" Then
                    GetBalancePrint = " Cr."
                End If
            ElseIf rs.Fields("OT26").Value = "+/-" Then
                If getdc = "d" Then
                    GetBalancePrint = " (+)"
                ElseIf getdc = "c" Then
                    GetBalancePrint = " (-)"
                End If
            End If
            rs.MoveNext()
        Loop
        rs.Close()
    End Function
#Region "CLEAN LIC STRING"
    ''' <summary>
    ''' Strips a fixed set of punctuation, including the double quote Chr(34). Letters, digits,
    ''' spaces and marks such as . , @ + = pass through, so "AB-12_cd" becomes "AB12cd".
    ''' </summary>
    Public Function CleanLicString(ByVal vString As String)
        vString = Replace(vString, "&", "")
        vString = Replace(vString, "'", "")
        vString = Replace(vString, "#", "")
        vString = Replace(vString, "`", "")
        vString = Replace(vString, "~", "")
        vString = Replace(vString, "!", "")
        vString = Replace(vString, "#", "")
        vString = Replace(vString, "$", "")
        vString = Replace(vString, "%", "")
        vString = Replace(vString, "^", "")
        vString = Replace(vString, "&", "")
        vString = Replace(vString, "*", "")
        vString = Replace(vString, "(", "")
        vString = Replace(vString, ")", "")
        vString = Replace(vString, "_", "")
        vString = Replace(vString, "\", "")
        vString = Replace(vString, "/", "")
        vString = Replace(vString, ";", "")
        vString = Replace(vString, ":", "")
        vString = Replace(vString, "'", "")
        vString = Replace(vString, "[", "")
        vString = Replace(vString, "]", "")
        vString = Replace(vString, "|", "")
        vString = Replace(vString, "{", "")
        vString = Replace(vString, "}", "")
        vString = Replace(vString, "-", "")
        vString = Replace(vString, Chr(34), "")
        CleanLicString = vString
    End Function
#End Region
#Region "SetListViewAlternateColors"
    ''' <summary>
    ''' Paints alternating row colours by tiling a bitmap 1 pixel wide and vestheight tall as the
    ''' list's background, with one colour in its top band and the other below.
    ''' </summary>
    Public Sub SetListViewAlternateColors(ByVal lv As ListView, ByVal color1 As Color, ByVal color2 As Color, ByVal vestheight As Integer)
        Dim bm As Bitmap
        If lv.Items.Count = 0 Then
            bm = New Bitmap(1, vestheight)
        Else
            bm = New Bitmap(1, vestheight)
        End If
        Using gr As Graphics = Graphics.FromImage(bm), brush1 As New SolidBrush(color1), brush2 As New SolidBrush(color2)
            If lv.HeaderStyle = ColumnHeaderStyle.None Then
                gr.FillRectangle(brush2, New Rectangle(New Point(0, 0), bm.Size))
                ' Height / 1.9 is converted to Integer for Size, so vestheight 40 gives a 21-pixel
                ' top band and 19 below. With no header, color1 is on top; with a header the
                ' colours swap.
                gr.FillRectangle(brush1, New Rectangle(New Point(0, 0), New Size(bm.Width, bm.Height / 1.9)))
            Else
                gr.FillRectangle(brush1, New Rectangle(New Point(0, 0), bm.Size))
                gr.FillRectangle(brush2, New Rectangle(New Point(0, 0), New Size(bm.Width, bm.Height / 1.9)))
            End If
        End Using
        ' The old image is disposed only after the new bitmap replaces it, so the control never
        ' holds a disposed image.
        Dim oldImage As Image = lv.BackgroundImage
        lv.BackgroundImage = bm
        If oldImage IsNot Nothing Then oldImage.Dispose()
        lv.BackgroundImageTiled = True
    End Sub
#End Region
    Public GetLanguageName As String
    Public GetProductName As String
    Public CompanyEmail As String
    Public CompanyEmailPassword As String
    Public LyEdit As Integer
    Private GetFilePath As String
    Private GetSoftwareMode As String
    Public GetDemoCount As Integer
    Public GetReleaseVersion As String
    Public GetCurrentVersion As String
    Public GetDownloadSplashFileName As String
    Public GetCompantListImgFileName As String
    Public GetUserLoginNo As String
    Public GetAMCPrintingMode As String
    Public fso
    ''' <summary>
    ''' These DAO databases are opened from files in the executable's folder when the module is
    ''' first initialized, and are shared through these fields.
    ''' </summary>
    Public de As DBEngine = New DBEngine
    Public cnDao As Database
    Public cnDaoLanguage As Database = de.OpenDatabase(Application.StartupPath & "\LanguagePack.mdb")
    Public cnDAOPrinting As Database = de.OpenDatabase(Application.StartupPath & "\Companies12.mdb")
    Public cnDAOPackage As Database = de.OpenDatabase(Application.StartupPath & "\Package.mdb")
    Public cnDAODbInfo As Database = de.OpenDatabase(Application.StartupPath & "\DbInfo.mdb")
    Public filepath As String
    ''' <summary>
    ''' Compared with Is to detect null field values, since DBNull.Value is a single shared
    ''' instance.
    ''' </summary>
    Public NULL As DBNull = DBNull.Value
    Public SMSAPIPart1 As String
    Public SMSAPIPart2 As String
    Public SMSAPIPart3 As String
    Public GetLastExeVersion As String
    Public GetCompanyName As String
    Public GetCompanyAddress As String
    Public GetCompanyCity As String
    Public GetLoginUserName As String
    Public GetPosition As String
    Public GetCustomerID As String
    Public GetFinancialStartDate As Date
    Public GetFinancialEndDate As Date
    Public GetBackupAsk As String
    Public getBackupDateWise As String
    Public Function GetDatabasePath() As String
        GetDatabasePath = filepath
    End Function
End Module
