Imports MilkDiaryManagement.My
' Home and backup screens (the main window's close shows them), the videos link, captions in a chosen language.
Public Class HomeTests
    ' Other tests' forms are closed first: the close turns into home and backup unless frmCompanyMaster is open.
    Private Sub CloseAll()
        ' The list is copied first because closing a form changes Application.OpenForms during the
        ' loop.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name <> "MDIParent1").ToList() : f.Close() : Next
    End Sub

    ''' <summary>
    ''' The SQL runs after OpenMain, so it lands in the new company's database. Closing the main
    ''' window is expected to keep it open and add backup and home as its MDI children.
    ''' </summary>
    Private Function Home(ParamArray Sql() As String) As frmHome
        Dim m = OpenMain()
        For Each q In Sql : cnDao.Execute(q) : Next
        CloseAll()
        Answer()
        m.Close()
        Assert.Same(m, MyProject.Forms.frmAutoBackup.MdiParent)
        Assert.Same(m, MyProject.Forms.frmHome.MdiParent)
        Return MyProject.Forms.frmHome
    End Function

    ''' <summary>
    ''' Both forms are closed so that the next test's close shows them afresh.
    ''' </summary>
    Private Sub Done()
        MyProject.Forms.frmHome.Close()
        MyProject.Forms.frmAutoBackup.Close()
    End Sub

    ''' <summary>
    ''' The date goes in as an Access #dd-MMM-yy# literal.
    ''' </summary>
    Private Function Milk(ByVal Type As String, ByVal Qty As Double, ByVal Day As Date) As String
        Return "Insert Into Transaction1 (TransactionType, MilkType, Qty, [Date]) Values ('Milk Purchase', '" & Type & "', " & Qty & ", #" & Format(Day, "dd-MMM-yy") & "#)"
    End Function

    <Fact>
    Public Sub HomeShowsTodaysMilkAndDates()
        ' Buffalo milk is 12.5 today and 30 yesterday, and the label shows 12.5, so only today's
        ' entries count. Entry Upto shows the voucher date as dd-MM-yyyy.
        Dim h = Home(Milk("Buffalo", 12.5, Today), Milk("Buffalo", 30, Today.AddDays(-1)), Milk("Cow", 7, Today), "Insert Into Voucher (VoucherID, [Date]) Values (1, #14-Dec-26#)")
        Assert.Equal("BM Ltr : 12.5", h.lblBMQty.Text)
        Assert.Equal("CM Ltr : 7", h.lblCMQty.Text)
        ' Last Bkp shows the OD1 date from the printing database, followed by a space.
        Assert.Contains("Last Bkp:" & cnDAOPrinting.OpenRecordset("Select OD1 From Path").Fields("OD1").Value & " ", h.lblKeyNoDetails.Text)
        Assert.Contains("Entry Upto: 14-12-2026", h.lblKeyNoDetails.Text)
        Done()
    End Sub

    <Fact>
    Public Sub ShortcutsOpenTheirForms()
        Dim h = Home(), opened As New List(Of String)
        ' Runs one action and records any box text it caused. It also records each newly opened
        ' form's name, with "?" added when the form is not an MDI child of the main window, and
        ' then closes that form.
        Dim Opens = Sub(act As Action)
                        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                        Answer()
                        act()
                        opened.AddRange(Said)
                        For Each f In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                            opened.Add(f.Name & If(f.MdiParent Is MyProject.Forms.MDIParent1, "", "?"))
                            f.Close()
                        Next
                    End Sub
        For Each l In h.fraShortcutKeys.Controls.OfType(Of Button)().OrderBy(Function(x) x.Text)
            ' Ctrl plus the eighth character of the button's caption is sent to the home form. For
            ' a capital letter or a digit, Asc gives exactly the Keys value of that key.
            Opens(Sub() Raise(h, "KeyDown", New KeyEventArgs(Keys.Control Or Asc(Mid(l.Text, 8, 1)))))
            Opens(AddressOf l.PerformClick)
        Next
        Done()
        Dim names = Split("frmAddressBook frmMilkPurchase frmMilkPurchaseRegister frmMilkSale frmMilkSaleRegister frmFarmerBill frmFarmerPassBook frmPayment frmReceipt frmLedger frmProfitability frmItemWiseStock frmMilkRates frmItemsBook frmOutstandingRecievable")
        ' The buttons are taken in caption order. Each one's key and its click must open the same
        ' form, so every name appears twice, with no "?" and no box text.
        Assert.Equal(names.SelectMany(Function(n) {n, n}), opened)
    End Sub

    ' The copy of the company database goes to <root>Temp, its archive to <root>AutoBKP and Backup\ beside the program.
    Private Function Archive(ByVal Click As Action) As String
        Dim root = Path.GetPathRoot(Windows.Forms.Application.StartupPath), bkp = Windows.Forms.Application.StartupPath & "/Backup/"
        Directory.CreateDirectory(bkp)
        ' OD1 is kept so that Finally can put back the last-backup date that the backup
        ' overwrites.
        Dim od1 = cnDAOPrinting.OpenRecordset("Select OD1 From Path").Fields("OD1").Value
        Dim name = "", t = Diagnostics.Stopwatch.StartNew()
        ' The box after the backup waits (as a user would) until the archive is there.
        Hold = Function() t.ElapsedMilliseconds < 5000 AndAlso Not (Directory.Exists(root & "AutoBKP") AndAlso Directory.GetFiles(root & "AutoBKP", "Gopal_Dairy_*").Any())
        Try
            Click()
            name = Path.GetFileNameWithoutExtension(Directory.GetFiles(root & "AutoBKP", "Gopal_Dairy_*.rar").Single())
            Assert.Equal(Today, CDate(cnDAOPrinting.OpenRecordset("Select OD1 From Path").Fields("OD1").Value).Date)
            ' The archive copy is read as text. It must start with PK, the zip signature, and
            ' contain the database file's name in its entry.
            Dim zip = File.ReadAllText(bkp & name & ".rar")
            Assert.StartsWith("PK", zip)
            Assert.Contains(name & ".accdb", zip)
            Assert.False(File.Exists(root & "Temp/" & name & ".accdb"))
            Return name
        Finally
            Hold = Nothing
            ' Putting back OD1 and deleting the three files keeps later backup tests from finding
            ' a second archive, which would make Single fail.
            cnDAOPrinting.Execute("Update Path Set OD1=#" & Format(od1, "dd-MMM-yy") & "#")
            For Each f In {root & "Temp/" & name & ".accdb", root & "AutoBKP/" & name & ".rar", bkp & name & ".rar"}
                File.Delete(f)
            Next
            Done()
        End Try
    End Function

    <Fact>
    Public Sub BackupArchivesCompanyDatabase()
        Home()
        Answer()
        Archive(AddressOf MyProject.Forms.frmAutoBackup.cmdBackup.PerformClick)
        ' Only the success message appears. After the backup, the company master opens inside the
        ' main window.
        Assert.Equal({"Backup Saved Sucessfully. . ."}, Said)
        Assert.Same(MyProject.Forms.MDIParent1, MyProject.Forms.frmCompanyMaster.MdiParent)
        MyProject.Forms.frmCompanyMaster.Close()
    End Sub

    <Fact>
    Public Sub EmailBackupSendsArchive()
        Home()
        Dim Mail = StartSmtp(), f = MyProject.Forms.frmEmailBackup
        Answer()
        Dim name = Archive(Sub()
                               MyProject.Forms.frmAutoBackup.cmdEmailBackup.PerformClick()
                               f.txtTo.Text = "owner@example.com"
                               f.cmdSend.PerformClick()
                           End Sub)
        ' The mail must arrive within 10 seconds. Its subject carries today's date as dd-MM-yyyy,
        ' and its body names the archive.
        Assert.True(Mail.Wait(10000))
        Assert.Contains("Subject: Backup Date : " & Format(Now, "dd-MM-yyyy"), Mail.Result)
        Assert.Contains(name & ".rar", Mail.Result)
    End Sub

    <Fact>
    Public Sub VideosOpenFromMainWindow()
        Dim m = OpenMain()
        Raise(m.lblVideos, "Click", EventArgs.Empty)
        Assert.True(MyProject.Forms.frmYoutubeCorner.Visible)
        Assert.Same(m, MyProject.Forms.frmYoutubeCorner.MdiParent)
        MyProject.Forms.frmYoutubeCorner.Close()
    End Sub

    <Fact>
    Public Sub BackupButtonStartsTheBackupProgram()
        Dim m = OpenMain()
        ' The file is deleted first, so Written waits for the one this click writes.
        File.Delete(Windows.Forms.Application.StartupPath & "/ALNOREX_MilkDiaryMGMT.txt")
        Answer()
        Raise(m.btnBackupNew, "Click")
        Assert.Empty(Said)
        Assert.StartsWith(Format(Today, "yyyy-MM-dd"), Written("/ALNOREX_MilkDiaryMGMT.txt"))
    End Sub

    <Fact>
    Public Sub ChosenLanguageGivesCaptions()
        ' The language choice, the stored last choice and the main window are put back in Finally.
        ' The main window is disposed, so the next My.Forms access creates a fresh one.
        Dim F = MyProject.Forms, Was = GetLanguageName, Choice = cnDaoLanguage.OpenRecordset("Select LastChoiceID From LastChoice").Fields(0).Value
        cnDaoLanguage.Execute("Insert Into LanguageMaster (LanguageID, LanguageName) Values (9, 'Marathi')")
        For Each r In {"Select Company', 'कंपनी निवडा", "Farmer Book', 'शेतकरी पुस्तक"}
            cnDaoLanguage.Execute("Insert Into LanguagePack (LanguageID, LanguageName, LabelText, LanguageText) Values (9, 'Marathi', '" & r & "')")
        Next
        Try
            CloseAll()
            ' The main window is disposed so that the splash's Continue builds a new one, which
            ' reads its captions in the chosen language.
            F.MDIParent1.Dispose()
            NewCompany()
            F.frmSplash.Show()
            F.frmSplash.cboLanguage.SelectedItem = "Marathi"
            F.frmSplash.cmdContinue.PerformClick()
            Assert.Equal("कंपनी निवडा", F.frmCompanyMaster.lblHeader.Text)
            Assert.Equal("शेतकरी पुस्तक", F.MDIParent1.mnuFarmerBook.Text)
            F.MDIParent1.mnuFarmerBook.PerformClick()
            Assert.Equal("शेतकरी पुस्तक", F.frmAddressBook.lblHeader.Text)
        Finally
            cnDaoLanguage.Execute("Delete From LanguagePack Where LanguageID=9")
            cnDaoLanguage.Execute("Delete From LanguageMaster Where LanguageID=9")
            cnDaoLanguage.Execute("Update LastChoice Set LastChoiceID=" & Choice)
            GetLanguageName = Was
            F.frmSplash.Close()
            F.MDIParent1.Dispose()
        End Try
    End Sub
End Class
