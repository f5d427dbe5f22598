Public Class frmAutoBackup
    ''' <summary>
    ''' Backs up the company database as a RAR archive in AutoBKP on the program's drive, then
    ''' copies that archive into the folder in txtPath and returns to the company master form.
    ''' </summary>
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        On Error GoTo Err_Handler
        Dim v_filepath, v_dm, v_filename, v_path As Object
        Dim v_cname As String
        Dim Fso, Fso1 As Object
        Fso = CreateObject("Scripting.FileSystemObject")
        Fso1 = CreateObject("Scripting.FileSystemObject")

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Company")

        ' Each pass overwrites v_cname, so the last Company record read supplies the name used in
        ' every file name below.
        While Not rs.EOF
            v_cname = rs.Fields("CompanyName").Value
            rs.MoveNext()
        End While
        rs.Close()

        Dim drv, upload, fname, rfname, sfname As String
        ' Temp and AutoBKP are created at the root of the drive the program runs from, taken as
        ' the root of StartupPath.
        drv = IO.Path.GetPathRoot(Application.StartupPath)
        If Not Fso.FolderExists(drv & "Temp") Then
            Fso.CreateFolder(drv & "Temp")
        End If
        If Not Fso.FolderExists(drv & "AutoBKP") Then
            Fso.CreateFolder(drv & "AutoBKP")
        End If

        v_dm = txtPath.Text
        ' The full date and the 24-hour time to the second keep each archive name distinct.
        v_filename = Format(Now(), "yyyyMMdd") & "_" & Format(Now(), "HHmmss")

        ' The database in the folder held by filepath is copied into Temp, and the archive is
        ' built from that copy. Spaces and slashes in the company name become underscores, so "A
        ' B/C" gives a base name of "A_B_C_" followed by the timestamp.
        Fso1.CopyFile(filepath & "\Accountant12.accdb", drv & "Temp\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename & ".accdb")
        v_path = drv & "Temp\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename & ".accdb"
        fname = drv & "AutoBKP\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename
        rfname = Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename
        ' The WinRAR "a" command adds the Temp copy to fname plus ".rar". Each path is wrapped in
        ' Chr(34) quotes so that names with spaces stay single arguments.
        sfname = Chr(34) & Application.StartupPath & "\Tool\WinRAR.exe" & Chr(34) & " a " & Chr(34) & fname & ".rar" & Chr(34) & " " & Chr(34) & v_path & Chr(34)
        ' Shell waits for WinRAR to finish, so the archive is complete when the next lines run.
        Call Shell(sfname, vbMaximizedFocus, True, -1)
        Kill(v_path)

        ' Sets OD1 in every row of the Path table to the current time, using the database's Now
        ' function.
        cnDAOPrinting.Execute("Update Path Set OD1=Now")

        v_filepath = fname & ".rar"

        MsgBox("Backup Saved Sucessfully. . .", MsgBoxStyle.Information, "Backup Saved")

        ' txtPath ends in a backslash when set on load, so rfname is appended directly. The True
        ' argument overwrites any archive of the same name.
        Fso1.CopyFile(v_filepath, txtPath.Text & rfname & ".rar", True)
        Me.ShapeContainer1.Enabled = True
        frmCompanyMaster.MdiParent = MDIParent1
        frmCompanyMaster.Dock = DockStyle.Fill
        frmCompanyMaster.Show()
        Exit Sub
Err_Handler:
        ' Any failing step jumps here and shows the error number and description. All later steps
        ' are skipped, including deleting the Temp copy.
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub
    ''' <summary>
    ''' Reports whether the process with this ID is still alive. GetProcessById throws
    ''' ArgumentException when no such process runs, and that case is read as finished.
    ''' </summary>
    Private Function IsRarRunning(ByVal pid As Integer) As Boolean
        Try
            Return Not Process.GetProcessById(pid).HasExited
        Catch ex As ArgumentException
            Return False
        End Try
    End Function

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hides the ribbon and shows the company master form docked to fill the MDI parent before
        ' this form closes. Pressing Escape does the same.
        MDIParent1.Ribbon1.Visible = False
        frmCompanyMaster.MdiParent = MDIParent1
        frmCompanyMaster.Dock = DockStyle.Fill
        frmCompanyMaster.Show()
        Me.Close()
    End Sub

    Private Sub frmAutoBackup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub frmAutoBackup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            MDIParent1.Ribbon1.Visible = False
            frmCompanyMaster.MdiParent = MDIParent1
            frmCompanyMaster.Dock = DockStyle.Fill
            frmCompanyMaster.Show()
            Me.Close()
        End If

    End Sub
    Private Sub frmAutoBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults the destination to a Backup folder under the program's folder. Both backup
        ' handlers read whatever the box holds when clicked.
        txtPath.Text = Application.StartupPath & "\Backup\"
    End Sub

    ''' <summary>
    ''' Builds the same archive as cmdBackup but starts WinRAR without waiting. It then polls for
    ''' WinRAR's exit before deleting the Temp copy, copying the archive to txtPath and opening the
    ''' email form.
    ''' </summary>
    Private Sub cmdEmailBackup_Click(sender As Object, e As EventArgs) Handles cmdEmailBackup.Click
        On Error GoTo Err_Handler
        Dim v_filepath, v_dm, v_filename, v_path As Object
        Dim v_cname As String
        Dim Fso, Fso1 As Object
        Fso = CreateObject("Scripting.FileSystemObject")
        Fso1 = CreateObject("Scripting.FileSystemObject")

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Company")

        While Not rs.EOF
            v_cname = rs.Fields("CompanyName").Value
            rs.MoveNext()
        End While
        rs.Close()

        Dim drv, upload, fname, rfname, sfname As String
        drv = IO.Path.GetPathRoot(Application.StartupPath)
        If Not Fso.FolderExists(drv & "Temp") Then
            Fso.CreateFolder(drv & "Temp")
        End If
        If Not Fso.FolderExists(drv & "AutoBKP") Then
            Fso.CreateFolder(drv & "AutoBKP")
        End If

        v_dm = txtPath.Text
        v_filename = Format(Now(), "yyyyMMdd") & "_" & Format(Now(), "HHmmss")

        Fso1.CopyFile(filepath & "\Accountant12.accdb", drv & "Temp\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename & ".accdb")
        v_path = drv & "Temp\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename & ".accdb"
        fname = drv & "AutoBKP\" & Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename
        rfname = Replace(Replace(v_cname, " ", "_"), "/", "_") & "_" & v_filename
        sfname = Chr(34) & Application.StartupPath & "\Tool\WinRAR.exe" & Chr(34) & " a " & Chr(34) & fname & ".rar" & Chr(34) & " " & Chr(34) & v_path & Chr(34)
        ' With Wait set to False, Shell returns WinRAR's process ID at once, and the loop below
        ' uses that ID to detect completion.
        Dim rarPid As Integer = Shell(sfname, vbMaximizedFocus, False, -1)

        cnDAOPrinting.Execute("Update Path Set OD1=Now")

        v_filepath = fname & ".rar"

        ' After a two-second pause, IsRarRunning is checked repeatedly with no delay between
        ' checks until WinRAR exits. A further two-second pause comes before the Temp copy is
        ' deleted.
        System.Threading.Thread.Sleep(2000)
        Do While True
            If Not IsRarRunning(rarPid) Then
                System.Threading.Thread.Sleep(2000)
                Kill(v_path)
                Fso1.CopyFile(v_filepath, txtPath.Text & rfname & ".rar", True)
                System.Threading.Thread.Sleep(2000)
                Exit Do
            End If
        Loop

        frmEmailBackup.Show()
        frmEmailBackup.txtSubject.Text = "Backup Date : " & Format(Now(), "dd-MM-yyyy")
        ' The attachment is the archive in AutoBKP, not the copy in txtPath. The subject carries
        ' today's date as day-month-year.
        frmEmailBackup.txtAttachment.Text = drv & "AutoBKP\" & rfname & ".rar"
        Exit Sub
Err_Handler:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub
End Class
