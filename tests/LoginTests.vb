Imports MilkDiaryManagement.My
Public Class LoginTests
    Private Sub AddUser()
        cnDao.Execute("Insert Into Users (UserID, UserName, UserFullName, UserPosition, [Password]) Values (2, 'ram', 'Ram Lal', 'SUPER USER', 'pw1')")
        cnDao.Execute("Insert Into Company (CompanyName, city) Values ('Gopal Dairy', 'Pune')")
    End Sub

    Private Function Login(ByVal user As String, ByVal pwd As String) As frmLogin
        NewCompany()
        AddUser()
        GetLoginUserName = ""
        MyProject.Forms.MDIParent1.Show()
        MyProject.Forms.MDIParent1.Ribbon1.Visible = False
        Dim f = MyProject.Forms.frmLogin
        f.MdiParent = MyProject.Forms.MDIParent1
        f.Show()
        f.txtUserName.Text = user
        f.txtPassword.Text = pwd
        Answer()
        f.cmdLogin.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub LoginOpensCompany()
        Dim f = Login("RAM", "pw1")
        Assert.True(f.IsDisposed)
        Assert.Equal("ram", GetLoginUserName)
        Assert.Equal("Gopal Dairy", GetCompanyName)
        Assert.True(MyProject.Forms.MDIParent1.Ribbon1.Visible)
        Assert.Same(MyProject.Forms.MDIParent1, MyProject.Forms.frmHome.MdiParent)
        Assert.Equal("ram", MyProject.Forms.frmHome.lblLoginUserName.Text)
        MyProject.Forms.frmHome.Close()
    End Sub

    <Fact>
    Public Sub WrongPasswordRefused()
        Dim f = Login("ram", "pw2")
        Assert.Contains("Invalid User Name or Password", Said(0))
        Assert.False(f.IsDisposed)
        Assert.Equal("", GetLoginUserName)
        f.Close()
    End Sub

    Private Function Users() As frmUsers
        NewCompany()
        AddUser()
        GetLoginUserName = "ram"
        Dim f = MyProject.Forms.frmUsers
        f.Show()
        Return f
    End Function

    Private Function Pick(ByVal f As frmUsers, ByVal i As Integer) As frmUsers
        f.Lv1.Items(i).Selected = True
        Raise(f.Lv1, "DoubleClick", EventArgs.Empty)
        Return f
    End Function

    Private Function Rows() As String
        Dim rs = cnDao.OpenRecordset("Select * From Users Order By UserID")
        Rows = ""
        Do Until rs.EOF
            Rows &= rs.Fields("UserID").Value & ":" & rs.Fields("UserName").Value & ":" & rs.Fields("Password").Value & " "
            rs.MoveNext()
        Loop
    End Function

    <Fact>
    Public Sub UserAdded()
        Dim f = Users()
        f.txtUserName.Text = "sita"
        f.txtPassword.Text = "s1"
        Answer()
        f.cmdSave.PerformClick()
        Assert.Equal("2:ram:pw1 3:sita:s1 ", Rows())
        Assert.Equal("sita", f.Lv1.Items(1).SubItems(1).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub UserChanged()
        Dim f = Pick(Users(), 0)
        f.txtPassword.Text = "new"
        Answer()
        f.cmdSave.PerformClick()
        Assert.Equal("2:ram:new ", Rows())
        f.Close()
    End Sub

    <Fact>
    Public Sub UserDeleted()
        Dim f = Users()
        cnDao.Execute("Insert Into Users (UserID, UserName) Values (3, 'sita')")
        f.Lv1Load()
        Pick(f, 1)
        Answer("Yes")
        f.cmdDelete.PerformClick()
        Assert.Equal("2:ram:pw1 ", Rows())
        f.Close()
    End Sub

    <Fact>
    Public Sub UserNameRequired()
        Dim f = Users()
        Answer()
        f.cmdSave.PerformClick()
        Assert.Equal({"Pls Enter User Name"}, Said)
        Assert.Equal("2:ram:pw1 ", Rows())
        f.Close()
    End Sub

    Private Function SetPath(ByVal p As String) As frmCompanyMaster
        Dim m = MyProject.Forms.frmCompanyMaster
        m.Show()
        Dim f = MyProject.Forms.frmChangeDatabasePath
        f.Show()
        f.txtPath.Text = p
        Answer()
        f.cmdSave.PerformClick()
        Return m
    End Function

    <Fact>
    Public Sub PathChangeSearchesNewPath()
        Dim root = Path.Combine(Path.GetTempPath(), "mdm" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root & "/Data 1")
        NewCompany()
        cnDao.Execute("Insert Into Company (CompanyName, city) Values ('Gopal Dairy', 'Pune')")
        File.Copy(filepath & "/Accountant12.accdb", root & "/Data 1/Accountant12.accdb")
        Try
            Dim m = MyProject.Forms.frmCompanyMaster
            m.Show()
            m.txtPath.Text = root
            Raise(m.txtPath, "KeyDown", Keys.Enter)
            Assert.Equal(root & "/Data 1", m.Lv1.Items.Cast(Of ListViewItem)().Single().SubItems(2).Text)
            m.Lv1.Items.Clear()
            SetPath(root)
            Assert.Equal(root, cnDAOPrinting.OpenRecordset("Select * From Path").Fields("Defaultpath").Value)
            Assert.Equal("Gopal Dairy", m.Lv1.Items(0).Text)
            m.Close()
        Finally
            cnDAOPrinting.Execute("Update Path Set Defaultpath='Data'")
        End Try
    End Sub

    <Fact>
    Public Sub ProfileShowsCompanyAndUser()
        NewCompany()
        AddUser()
        GetLoginUserName = "ram"
        Dim shown As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each p In Application.OpenForms.OfType(Of frmProfile)().ToList()
                                   t.Stop()
                                   shown.AddRange(p.Lv1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                                   p.Close()
                               Next
                           End Sub
        t.Start()
        Raise(MyProject.Forms.MDIParent1.PictureBox1, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Contains("Gopal Dairy", shown)
        Assert.Contains("Ram Lal", shown)
    End Sub
End Class
