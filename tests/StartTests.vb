' The start chain: splash, company list, a new company.
Public Class StartTests
    ''' <summary>
    ''' Holds the project's default form instances, and each test reaches the splash, the company
    ''' master and the rest through it.
    ''' </summary>
    Private F As MilkDiaryManagement.My.MyProject.MyForms = MilkDiaryManagement.My.MyProject.Forms

    <Fact>
    Public Sub SplashListsLanguages()
        ' Language 9 exists only for this test and is removed in Finally, so the language table
        ' goes back to English alone.
        cnDaoLanguage.Execute("Insert Into LanguageMaster (LanguageID, LanguageName) Values (9, 'Marathi')")
        Try
            F.frmSplash.Show()
            F.frmSplash.GetLoadAllLanguage()
            Assert.Equal({"English", "Marathi"}, F.frmSplash.cboLanguage.Items.Cast(Of String)())
        Finally
            cnDaoLanguage.Execute("Delete From LanguageMaster Where LanguageID=9")
            F.frmSplash.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NewCompanyJoinsTheList()
        ' The Data folder under the startup path is created before the splash continues.
        Directory.CreateDirectory(Application.StartupPath & "/Data")
        F.frmSplash.Show()
        F.frmSplash.cmdContinue.PerformClick()
        Assert.Same(F.MDIParent1, F.frmCompanyMaster.MdiParent)
        ' The count is taken before creating, so the assertion can demand exactly one more entry.
        Dim before = F.frmCompanyMaster.Lv1.Items.Count
        F.frmCompanyMaster.cmdNew.PerformClick()
        Dim c = F.frmCreateCompany
        Answer("OK")
        ' Validation runs in order: an empty name is refused first, then a mobile number that is
        ' not 10 digits.
        c.cmdAdd.PerformClick()
        Assert.Equal("Pls Enter CompanyName First", Said(0))
        ' A GUID in the name keeps it unique, so Single below finds only this company.
        c.txtCompanyName.Text = "Test Dairy " & Guid.NewGuid().ToString("N")
        c.txtMobile.Text = "98765"
        Answer("OK")
        c.cmdAdd.PerformClick()
        Assert.Equal("Pls Enter 10 Digit Mobile No.", Said(0))
        c.txtMobile.Text = "9876543210"
        c.txtCity.Text = "Pune"
        c.txtUserName.Text = "admin"
        c.txtPassword.Text = "pw"
        Answer("OK")
        c.cmdAdd.PerformClick()
        Assert.StartsWith("New Company has been sucessfully created", Said(0))
        Dim item = F.frmCompanyMaster.Lv1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = c.txtCompanyName.Text)
        ' Subitem 2 of the company's row holds its data folder, which is where the new
        ' Accountant12.accdb must be.
        Dim dir = item.SubItems(2).Text
        Try
            Assert.Equal(before + 1, F.frmCompanyMaster.Lv1.Items.Count)
            Assert.True(File.Exists(dir & "\Accountant12.accdb"))
            Dim db = de.OpenDatabase(dir & "\Accountant12.accdb")
            Assert.Equal("SUPER USER", db.OpenRecordset("Select * From Users")!UserPosition.Value)
            db.Close()
        Finally
            ' The connection is closed before the folder is deleted. The Company row is also
            ' removed, so the list returns to its earlier count for later runs.
            cnDao.Close()
            Directory.Delete(dir.Replace("\", "/"), True)
            cnDAOPrinting.Execute("Delete From Company Where CompanyName='" & c.txtCompanyName.Text & "'")
            F.MDIParent1.Close()
        End Try
    End Sub
End Class
