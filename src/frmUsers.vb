''' <summary>
''' Maintains the Users table. The list view shows users ordered by UserID, double-clicking a row
''' loads that user into the edit boxes, and Save inserts or updates. The UserID field decides
''' which: 0 means a new user, and any other value means the user loaded last. CleanBox resets it
''' after each save and delete and on New, and Lv1Load refills the list.
''' </summary>
Public Class frmUsers
    ''' <summary>
    ''' Zero marks a new record, and a nonzero value is the key that Save and Delete act on.
    ''' </summary>
    Dim UserID As Integer

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmUsers_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            .Add("ID", 40)
            .Add("User Name", 180)
            .Add("Full Name", 250)
            .Add("Position", 150)
        End With
        Call Lv1Load()
    End Sub

    Sub Lv1Load()
        Dim X As ListViewItem
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Users Order By UserID")
        Lv1.Items.Clear()
        Do While Not Rs.EOF
            ' Each column passes through & "" so that a null cell shows as empty text.
            X = Lv1.Items.Add(Rs.Fields("UserID").Value & "")
            X.SubItems.Add(Rs.Fields("UserName").Value & "")
            X.SubItems.Add(Rs.Fields("UserFullName").Value & "")
            X.SubItems.Add(Rs.Fields("UserPosition").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    ''' <summary>
    ''' Returns an open recordset on the matching user, or at EOF if none matches. The caller must
    ''' close it.
    ''' </summary>
    Function UserRecord(ByVal ID As Integer) As DAO.Recordset
        Dim Qd As DAO.QueryDef
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pUserID Long; Select * From Users Where UserID=[pUserID]")
        Qd.Parameters("pUserID").Value = ID
        Return Qd.OpenRecordset()
    End Function

    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        ' The first column holds the ID, so Val of its text gives the key to look up.
        Dim Rs As DAO.Recordset = UserRecord(Val(Lv1.SelectedItems(0).Text))
        If Not Rs.EOF Then
            UserID = Rs.Fields("UserID").Value
            txtUserName.Text = Rs.Fields("UserName").Value & ""
            txtUserFullName.Text = Rs.Fields("UserFullName").Value & ""
            cboUserPosition.Text = Rs.Fields("UserPosition").Value & ""
            txtPassword.Text = Rs.Fields("Password").Value & ""
        End If
        Rs.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim Rs As DAO.Recordset
        If txtUserName.Text = "" Then
            MsgBox("Pls Enter User Name", MsgBoxStyle.Information, "")
            txtUserName.Focus()
            Exit Sub
        End If
        ' A new user gets one more than the highest UserID, or 1 when the table is empty. For
        ' example, with IDs 3 and 7 stored, the new one is 8.
        If UserID = 0 Then
            Rs = cnDao.OpenRecordset("Select Max(UserID) From Users")
            UserID = IIf(Rs(0).Value Is NULL, 0, Rs(0).Value) + 1
            Rs.Close()
            Rs = cnDao.OpenRecordset("Select * From Users")
            Rs.AddNew()
            Rs.Fields("UserID").Value = UserID
        Else
            Rs = UserRecord(UserID)
            ' Edit is followed by the same field assignments as AddNew, and nothing is written
            ' until Update.
            Rs.Edit()
        End If
        Rs.Fields("UserName").Value = txtUserName.Text
        Rs.Fields("UserFullName").Value = txtUserFullName.Text
        Rs.Fields("UserPosition").Value = cboUserPosition.Text
        Rs.Fields("Password").Value = txtPassword.Text
        Rs.Update()
        Rs.Close()
        MsgBox("User Saved", MsgBoxStyle.Information, "")
        ' Resetting UserID here means the next Save inserts a new user instead of changing this
        ' one.
        CleanBox()
        Call Lv1Load()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing happens until a user has been loaded by double-click.
        If UserID = 0 Then Exit Sub
        If MsgBox("Are you sure to delete this user", MsgBoxStyle.Question + vbYesNo) = vbYes Then
            Dim Qd As DAO.QueryDef
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pUserID Long; Delete * From Users Where UserID=[pUserID]")
            Qd.Parameters("pUserID").Value = UserID
            Qd.Execute()
            CleanBox()
            Call Lv1Load()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        CleanBox()
    End Sub

    Sub CleanBox()
        UserID = 0
        txtUserName.Text = ""
        txtUserFullName.Text = ""
        cboUserPosition.Text = ""
        txtPassword.Text = ""
        txtUserName.Focus()
    End Sub
End Class
