Imports System.ComponentModel
Imports System.Data.OleDb
Imports DAO
Imports System.Drawing.Color
Imports System.Security.Cryptography
Imports System.IO
Imports Newtonsoft.Json
Imports Microsoft.Win32

Public Class frmSplash
    ''' <summary>
    ''' Moves focus to the continue button each time the form becomes active, so pressing Enter goes
    ''' straight into GetLogin.
    ''' </summary>
    Private Sub frmSplash_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        cmdContinue.Focus()
    End Sub
    ''' <summary>
    ''' Escape exits the whole application from the splash screen, not only this form.
    ''' </summary>
    Private Sub frmSplash_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Saves the chosen language, puts its display name in the shared GetLanguageName, then hides
    ''' the splash and opens the company form inside MDIParent1. Any error shows a message box, and
    ''' if it happens before Hide the splash stays on screen.
    ''' </summary>
    Private Function GetLogin()
        On Error GoTo Err
        ' The combo index is stored rather than the name, so index 0 always means the built-in
        ' English entry that GetLoadAllLanguage adds first; changing the list order changes what
        ' stored indexes point to.
        cnDaoLanguage.Execute("Update [LastChoice] Set LastChoiceID=" & Val(cboLanguage.SelectedIndex) & "")


        GetLanguageName = cboLanguage.Text


        Me.Hide()
        MDIParent1.Show()
        MDIParent1.Ribbon1.Visible = False


        frmCompanyMaster.MdiParent = MDIParent1
        frmCompanyMaster.Dock = DockStyle.Fill
        frmCompanyMaster.Show()

        Exit Function
Err:
        MsgBox("Error " & Err.Number & vbCr & _
               " " & Err.Description, vbInformation + vbOKOnly, "")
    End Function


    Private Sub cboLanguage_KeyDown(sender As Object, e As KeyEventArgs) Handles cboLanguage.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdContinue.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the language list, colours and logo are set up first, then the server
    ''' check runs under Resume Next so a network or JSON failure cannot stop the form from opening.
    ''' </summary>
    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo Err

        GetCurrentVersion = "200924"

        ' Sets the current user's short date format in the registry, which affects every program
        ' that user runs, not only this one.
        Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd-MMM-yy")


        GetLoadAllLanguage()
        lblColour()

        lblCurrentVersion.Text = "Current Version : #" & GetCurrentVersion

        GetShowLogo()


        On Error Resume Next

        GetSeverDetails()

        Err.Clear()

        ' GetReleaseVersion is only assigned by GetSeverDetails after a response is parsed, so
        ' when that call exits early the comparison uses whatever value it already held.
        If GetCurrentVersion = GetReleaseVersion Then
            cmdUpdateSoftware.Visible = False
        End If
        Exit Sub
Err:
        MsgBox("Error " & Err.Number & vbCr & _
               " " & Err.Description, vbOKOnly)
    End Sub


    Function lblColour()
        lblCurrentVersion.BackColor = Color.Indigo
        lblTitle.BackColor = Color.Indigo

        lblNewVersion.BackColor = Color.Indigo
        lblNewVersion.ForeColor = Color.White
        lblCurrentVersion.ForeColor = Color.White
    End Function
    ''' <summary>
    ''' Fills the combo with English first and then the LanguageMaster names in alphabetical order,
    ''' then restores the saved LastChoiceID. It returns "Catch" or "End" as a status string, which
    ''' frmSplash_Load ignores.
    ''' </summary>
    Function GetLoadAllLanguage()
        Try


            Dim cmdLanguage As DAO.Recordset
            cmdLanguage = cnDaoLanguage.OpenRecordset("Select * From LanguageMaster Order By LanguageName")
            cboLanguage.Items.Clear()
            cboLanguage.Items.Add("English")
            Do While cmdLanguage.EOF = False
                cboLanguage.Items.Add(cmdLanguage.Fields("LanguageName").Value)
                cboLanguage.SelectedIndex = 0
                cmdLanguage.MoveNext()
            Loop
            cmdLanguage.Close()

            cmdLanguage = cnDaoLanguage.OpenRecordset("Select * From LastChoice")
            Do While cmdLanguage.EOF = False
                ' A stored 0 means English, which is already selected. A nonzero value such as 2
                ' selects the second database language. An index past the end of the list throws
                ' and ends up in the Catch. If LastChoice holds several rows, the last nonzero one
                ' wins.
                If Val(cmdLanguage.Fields("LastChoiceID").Value) = 0 Then

                Else
                    cboLanguage.SelectedIndex = cmdLanguage.Fields("LastChoiceID").Value
                End If
                cmdLanguage.MoveNext()
            Loop
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Asks the update server for release details and shows them on the labels. When no network is
    ''' available, it hides the version label and the update button and returns without making any
    ''' request.
    ''' </summary>
    Function GetSeverDetails()
        If My.Computer.Network.IsAvailable = False Then
            lblCurrentVersion.Visible = False
            cmdUpdateSoftware.Visible = False
            Exit Function
        End If
        Dim GetSchoolDetails As New csSplashData
        Dim Url As String = "http://updates.example/test/json.php?type=releasedetails24&software=milkman"
        Dim Data As String = ""
        Dim response As String = postdata(Url, Data)
        Dim JSON As String


        If response = "null" Then
            Exit Function
        End If
        JSON = response

        ' Removing the brackets turns a one-element JSON array into a single object that
        ' DeserializeObject can read as csSplashData, and the status prefix is stripped too.
        ' Brackets inside string values are removed as well.
        JSON = Replace(JSON, "[", "")
        JSON = Replace(JSON, "]", "")
        JSON = Replace(JSON, "200 ? OK ? ", "")


        GetSchoolDetails = JsonConvert.DeserializeObject(Of csSplashData)(JSON)

        lblTitle.Text = GetSchoolDetails.title
        lblWhatsNew.Text = GetSchoolDetails.whatsnew
        lblWebLink.Text = GetSchoolDetails.httpinfolink
        Dim vers As String = GetSchoolDetails.version
        lblNewVersion.Text = "Release Version : #" & vers & ""
        GetReleaseVersion = vers
        ' Any version1 other than "23" shows that text and then stops the program immediately with
        ' End.
        If GetSchoolDetails.version1 <> "23" Then
            MsgBox(GetSchoolDetails.version1, vbOKOnly, "")
            End
        End If

        On Error Resume Next


        ' The image name comes from the server, so IsInsideFolder must accept it before it is used
        ' to build a path. An empty or rejected name clears GetDownloadSplashFileName.
        If GetSchoolDetails.jpgfilename <> "" AndAlso IsInsideFolder(Application.StartupPath & "\Updates", GetSchoolDetails.jpgfilename) Then
            GetDownloadSplashFileName = GetSchoolDetails.jpgfilename


            fso = CreateObject("Scripting.FileSystemObject")
            If Not fso.FolderExists(Application.StartupPath + "\" + "Updates") Then
                fso.CreateFolder(Application.StartupPath + "\" + "Updates")

            End If

            ' Under Resume Next a missing or unreadable image is ignored, and the logo from
            ' GetShowLogo stays in place.
            ImgSplash.Image = Image.FromFile(Application.StartupPath & "\Updates\" & GetDownloadSplashFileName)
        Else
            GetDownloadSplashFileName = ""

        End If
        Err.Clear()
    End Function

    ''' <summary>
    ''' Resolves both paths to absolute form and checks that the file path starts with the folder
    ''' path plus a trailing separator. For example, with base C:\App\Updates\, "a.jpg" passes,
    ''' while "..\x.jpg" resolves to C:\App\x.jpg and fails. The length check rejects a name that
    ''' resolves to the folder itself, and invalid path characters throw and return False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseFolder As String, ByVal fileName As String) As Boolean
        Try
            Dim basePath As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim fullPath As String = Path.GetFullPath(Path.Combine(basePath, fileName))
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) AndAlso fullPath.Length > basePath.Length
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub cmdContinue_Click(sender As Object, e As EventArgs) Handles cmdContinue.Click
        On Error GoTo Err
        GetLogin()
        Exit Sub
Err:
        MsgBox("Error " & Err.Number & vbCr & _
               " " & Err.Description, vbInformation + vbOKOnly, "")
    End Sub

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        GetLogin()
    End Sub
    ''' <summary>
    ''' Kills every running process whose name matches exactly, then pumps messages around a
    ''' one-second pause so the processes have time to exit.
    ''' </summary>
    Sub KillProcess(ByVal ProcessName As String)
        'Get the list of running instances.
        Dim ItemList As Process() = Process.GetProcessesByName(ProcessName)

        'Loop through the returned procs and terminate.
        Dim item As Process
        For Each item In ItemList
            item.Kill()
        Next

        'Give the processes a chance for work and clean up.
        Application.DoEvents()
        Threading.Thread.Sleep(1000)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Goes ahead only when Develop.ON20 is 1 and a mobile number is entered. It decrypts OT7 and
    ''' OT6 from the Function table, sends them with the number, and then calls GetUpdateSoftware
    ''' whatever the response is.
    ''' </summary>
    Private Sub cmdUpdateSoftware_Click(sender As Object, e As EventArgs) Handles cmdUpdateSoftware.Click
        On Error GoTo Err
        Dim rst As DAO.Recordset
        rst = cnDAOPackage.OpenRecordset("Select ON20 From Develop")
        Dim ON20 As String
        Dim OT7, OT6 As String
        If rst.EOF = False Then
            ON20 = IIf(rst.Fields("ON20") Is NULL, 0, rst.Fields("ON20").Value)
        End If
        rst.Close()
        If Val(ON20) <> 1 Then
            Exit Sub
        End If
        Dim Mobile As String = InputBox("Enter Your Mobile No.")
        If Mobile = "" Then Exit Sub

        rst = cnDAODbInfo.OpenRecordset("Select * From Function")

        If rst.EOF = False Then
            If rst.Fields("OT7").Value.ToString = "" Then
            Else
                OT7 = Decrypt(rst.Fields("OT7").Value)

            End If
            If rst.Fields("OT6").Value.ToString = "" Then
            Else
                OT6 = Decrypt(rst.Fields("OT6").Value)
            End If
        End If
        rst.Close()

        ' Val turns the decrypted text into numbers, so a blank or non-numeric value is sent as 0.
        Dim URL As String = "http://updates.example/test/json.php?type=getautoupdate&companyid=" & Val(OT7) & "&keyno=" & Val(OT6) & "&mobile=" & Mobile & "&software=milkman"

        Dim DATA As String = ""
        Dim response As String = postdata(URL, DATA)
        GetUpdateSoftware()

        Exit Sub
Err:
        MsgBox("Error " & Err.Number & vbCr & _
               " " & Err.Description, vbOKOnly)
    End Sub

    ''' <summary>
    ''' Writes software.txt with a fixed tag and temp.txt with the current process name into the
    ''' startup folder, starts AutoUp.exe, kills the listed processes, and then ends this program.
    ''' </summary>
    Function GetUpdateSoftware()
        Dim ProgName As String

        ProgName = Process.GetCurrentProcess().ProcessName
        ' Removes the Visual Studio hosting suffix so that the name written to temp.txt is the
        ' same when running under the debugger.
        ProgName = Replace(ProgName, ".vshost", "")
        On Error Resume Next
        Dim file = System.IO.File.Create(Application.StartupPath + "\software.txt")
        ' GetBytes does not emit a byte-order mark even though the encoding is created with True,
        ' so the files contain only the text.
        Dim text As Byte() = New System.Text.UTF8Encoding(True).GetBytes("milk")
        file.Write(text, 0, text.Length)
        file.Close()
        Err.Clear()
        On Error Resume Next

        Dim file1 = System.IO.File.Create(Application.StartupPath + "\temp.txt")
        Dim text1 As Byte() = New System.Text.UTF8Encoding(True).GetBytes(ProgName)
        file1.Write(text1, 0, text1.Length)
        file1.Close()
        Err.Clear()
        Threading.Thread.Sleep(1000)
        Process.Start(Application.StartupPath & "\AutoUp.exe")
        KillProcess("Milk Man")
        KillProcess("MilkDiaryManagement")
        KillProcess("BusinessERP")
        KillProcess("wa")
        KillProcess("wa1")

        End
    End Function

    ''' <summary>
    ''' Reads the splash picture from the first row of Develop in Package.mdb through OleDb and
    ''' shows it. Under Resume Next, a missing database, an empty table or a null picture is ignored
    ''' and the designer image is kept.
    ''' </summary>
    Private Sub GetShowLogo()
        On Error Resume Next
        Dim byteImg As Byte()

        Dim cn As New System.Data.OleDb.OleDbConnection
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Persist Security Info=false;Data Source=" & Application.StartupPath & "\Package.mdb"
        cn.Open()

        Dim dataAdap As System.Data.OleDb.OleDbDataAdapter
        Dim dataT As System.Data.DataTable


        Dim strSelect As String = "SELECT SplashPicture,ON10 From Develop"
        Dim cmd As New System.Data.OleDb.OleDbCommand


        With cmd
            .Connection = cn
            .CommandText = strSelect
            .Parameters.Clear()
        End With


        dataAdap = New System.Data.OleDb.OleDbDataAdapter()
        dataT = New System.Data.DataTable()
        dataAdap.SelectCommand = cmd
        dataAdap.Fill(dataT)

        ' Only the first row is used, and any other rows in Develop are ignored.
        byteImg = dataT.Rows(0)("SplashPicture")
        Dim Ms As New System.IO.MemoryStream(byteImg)
        ImgSplash.Image = Image.FromStream(Ms)

        Dim iHead As String = dataT.Rows(0)("ON10")
        Err.Clear()
    End Sub
End Class
