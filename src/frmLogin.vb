''' <summary>
''' Checks the typed user name and password against the Users table through a parameterized query,
''' so the text is never joined into the SQL. On a match it stores the user name, the first Company
''' row's name and the first FinancialYear row's start and end dates in module-level values. If
''' either table is empty, that value keeps whatever it held before. Only after these are set does
''' it enable the timer, label and ribbon on MDIParent1 and show frmHome with the user name. On no
''' match the password is cleared and the form stays open, while Close or Escape returns to
''' frmCompanyMaster.
''' </summary>
Public Class frmLogin

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close() : frmCompanyMaster.Show()
    End Sub

    Private Sub frmLogin_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close() : frmCompanyMaster.Show()
    End Sub

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        Dim Rs As DAO.Recordset
        Dim Qd As DAO.QueryDef
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pUserName Text ( 255 ), pPassword Text ( 255 ); Select * From Users Where UserName=[pUserName] And [Password]=[pPassword]")
        Qd.Parameters("pUserName").Value = txtUserName.Text
        Qd.Parameters("pPassword").Value = txtPassword.Text
        Rs = Qd.OpenRecordset()
        If Rs.EOF Then
            Rs.Close()
            MsgBox("Invalid User Name or Password", MsgBoxStyle.Critical, "Login Failed")
            txtPassword.Text = ""
            txtPassword.Focus()
            Exit Sub
        End If
        GetLoginUserName = Rs.Fields("UserName").Value & ""
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From Company")
        If Not Rs.EOF Then GetCompanyName = Rs.Fields("CompanyName").Value & ""
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        If Not Rs.EOF Then
            GetFinancialStartDate = Rs.Fields("StartDate").Value
            GetFinancialEndDate = Rs.Fields("EndDate").Value
        End If
        Rs.Close()
        MDIParent1.Timer3.Enabled = True
        MDIParent1.lblVideos.Visible = True
        MDIParent1.Ribbon1.Visible = True
        frmHome.lblLoginUserName.Text = GetLoginUserName
        frmHome.MdiParent = MDIParent1
        frmHome.Show()
        Me.Close()
    End Sub
End Class
