' Item master, remove-null, videos list and other reports, driven through the forms' own handlers.
Public Class ItemTests
    Private Frm As MilkDiaryManagement.My.MyProject.MyForms = MilkDiaryManagement.My.MyProject.Forms

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so the main window is shown before
    ''' every test. The farmer bill test checks it as the MDI parent.
    ''' </summary>
    Sub New()
        Frm.MDIParent1.Show()
    End Sub

    Private Function Items(ByVal Where As String) As Recordset
        ' The Where text is added to the SQL as it stands.
        Return cnDao.OpenRecordset("Select * From Items Where " & Where)
    End Function

    Private Sub Fill(ByVal f As frmItems, ByVal Name As String)
        f.txtItemName.Text = Name : f.txtUnitName.Text = "Kg" : f.txtSalePrice.Text = "12.5" : f.txtPurchasePrice.Text = "10" : f.txtHSNCode.Text = "2309"
    End Sub

    <Fact>
    Public Sub SaveAddsItemWithMaxPlusOne()
        NewCompany()
        cnDao.Execute("Insert Into Items (ItemID, ItemName) Values (7, 'Bran')")
        Dim f = Frm.frmItems
        f.Show()
        Fill(f, "Cattle Feed")
        Answer("OK")
        f.cmdSave.PerformClick()
        Dim rs = Items("ItemID=8")
        Assert.Equal("Cattle Feed", rs.Fields("ItemName").Value)
        Assert.Equal(12.5, rs.Fields("SalePrice").Value)
        ' The HSN code typed in Fill is stored in OT1.
        Assert.Equal("2309", rs.Fields("OT1").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveRefusesEmptyName()
        NewCompany()
        Dim f = Frm.frmItems
        f.Show()
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Contains("Enter Item Name", Said(0))
        Assert.True(Items("1=1").EOF)
        f.Close()
    End Sub

    <Fact>
    Public Sub EditThenUpdate()
        NewCompany()
        cnDao.Execute("Insert Into Items (ItemID, ItemName, UnitName, SalePrice, PurchasePrice, OT1) Values (3, 'Bran', 'Bag', 5, 4, '1001')")
        ' LyEdit must be set before LvEditItem, which loads that item into the item form for
        ' editing. In edit mode Save is disabled, and fields left alone, such as the price of 5,
        ' stay as they were.
        LyEdit = 3
        LvEditItem()
        Dim f = Frm.frmItems
        Assert.Equal("1001", f.txtHSNCode.Text)
        Assert.False(f.cmdSave.Enabled)
        f.txtItemName.Text = "Wheat Bran"
        Answer("OK")
        f.cmdUpdate.PerformClick()
        Dim rs = Items("ItemID=3")
        Assert.Equal("Wheat Bran", rs.Fields("ItemName").Value)
        Assert.Equal(5.0, rs.Fields("SalePrice").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteKeepsItemWithTransactions()
        NewCompany()
        cnDao.Execute("Insert Into Items (ItemID, ItemName) Values (1, 'Bran')")
        cnDao.Execute("Insert Into Items (ItemID, ItemName) Values (2, 'Salt')")
        cnDao.Execute("Insert Into [Transaction] (VoucherID, ItemID) Values (1, 2)")
        Dim f = Frm.frmItems
        For Each Id In {1, 2}
            LyEdit = Id
            LvEditItem()
            ' "Yes" confirms each delete and "OK" closes the box that follows. Item 2 survives
            ' because of its transaction row.
            Answer("Yes", "OK")
            f.cmdDelete.PerformClick()
        Next
        Assert.True(Items("ItemID=1").EOF)
        Assert.False(Items("ItemID=2").EOF)
        f.Close()
    End Sub

    <Fact>
    Public Sub F3FromPurchaseShowsSavedItem()
        NewCompany()
        Dim p = Frm.frmPurchase
        p.Show()
        ' The handler is private, so reflection calls it. F3 opens the item form with
        ' txtEntryFocus set to "Purchase", and saving there refills the purchase form's item list.
        p.GetType().GetMethod("cboItemName_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {p.cboItemName, New KeyEventArgs(Keys.F3)})
        Dim f = Frm.frmItems
        Assert.Equal("Purchase", f.txtEntryFocus.Text)
        Fill(f, "Mineral Mix")
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Contains("Mineral Mix", p.cboItemName.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        f.Close()
        p.Close()
    End Sub

    <Fact>
    Public Sub RemoveNullSetsNullsToZero()
        NewCompany()
        ' Only the null amount and the null quantity become 0. The amount of 5 stays as it is.
        cnDao.Execute("Insert Into Tran (AccountID, Amount1) Values (1, Null)")
        cnDao.Execute("Insert Into Tran (AccountID, Amount1) Values (2, 5)")
        cnDao.Execute("Insert Into Transaction1 (VoucherID, Qty) Values (1, Null)")
        Dim f = Frm.frmRemoveNull
        f.Show()
        Answer("OK")
        f.cmdRemoveNull.PerformClick()
        Assert.Equal(0.0, cnDao.OpenRecordset("Select Amount1 From Tran Where AccountID=1").Fields("Amount1").Value)
        Assert.Equal(5.0, cnDao.OpenRecordset("Select Amount1 From Tran Where AccountID=2").Fields("Amount1").Value)
        Assert.Equal(0.0, cnDao.OpenRecordset("Select Qty From Transaction1").Fields("Qty").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub OtherReportsOpensFarmerBill2()
        NewCompany()
        Dim f = Frm.frmOtherReports
        f.Show()
        f.cmdFarmerBill2.PerformClick()
        Assert.True(Frm.frmFarmerBill2.Visible)
        Assert.Same(Frm.MDIParent1, Frm.frmFarmerBill2.MdiParent)
        Frm.frmFarmerBill2.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub VideosListShowsMainVideos()
        ' The package database is not part of the company copy, so this row is removed again in
        ' Finally.
        cnDAOPackage.Execute("Insert Into MainVideos (VideoID, title, Description, VideoLink) Values (901, 'Milk Entry', 'How to enter milk', 'https://example.com/v')")
        Try
            Dim f = Frm.frmYoutubeCorner
            f.Show()
            Dim x = f.Lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "Milk Entry")
            ' Column 2 of the row whose title matches holds the video link.
            Assert.Equal("https://example.com/v", x.SubItems(2).Text)
            f.Close()
        Finally
            cnDAOPackage.Execute("Delete * From MainVideos Where VideoID=901")
        End Try
    End Sub
End Class
