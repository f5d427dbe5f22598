''' <summary>
''' Shows the Defaultpath value from the Path table of the printing database and lets the user type
''' or browse a new folder. Save writes that folder back, closes the form and then has
''' frmCompanyMaster reload its path and its company list.
''' </summary>
Public Class frmChangeDatabasePath

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmChangeDatabasePath_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmChangeDatabasePath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Rs As DAO.Recordset
        Rs = cnDAOPrinting.OpenRecordset("Select * From Path")
        ' If Path has several rows, the last row's value stays in the box. A Null value shows as
        ' empty.
        Do Until Rs.EOF
            txtPath.Text = Rs.Fields("Defaultpath").Value & ""
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then txtPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim Qd As DAO.QueryDef
        ' The update has no Where clause, so every row in Path gets the new value. Passing the
        ' path as a parameter keeps a quote in it from breaking the SQL.
        Qd = cnDAOPrinting.CreateQueryDef("", "PARAMETERS pPath Text ( 255 ); Update Path Set Defaultpath=[pPath]")
        Qd.Parameters("pPath").Value = txtPath.Text
        Qd.Execute()
        MsgBox("Database Path has been changed", MsgBoxStyle.Information, "")
        Me.Close()
        frmCompanyMaster.GetPathLoad()
        frmCompanyMaster.GetLoadCompany()
    End Sub
End Class
