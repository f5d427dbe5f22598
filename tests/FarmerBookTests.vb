' Farmer master and farmer book, item book: opened from the main window and driven through their own handlers.
Public Class FarmerBookTests
    ''' <summary>
    ''' Each property of the program's My.Forms collection returns that form's default instance. A
    ''' test therefore reads the same form object that a menu or button in the program opened.
    ''' </summary>
    Private Frm As MilkDiaryManagement.My.MyProject.MyForms = MilkDiaryManagement.My.MyProject.Forms

    ''' <summary>
    ''' Adds the account row straight to the company database, with opening balance 10 and flags ON1
    ''' to ON5 set to 0. Off goes into ON7, and the purchase test sets it to 1 for the farmer it
    ''' expects to be left out. The values are joined into the SQL unescaped, so no argument may
    ''' contain an apostrophe.
    ''' </summary>
    Private Sub Farmer(Id As Integer, Name As String, Code As String, Mobile As String, Optional Off As Integer = 0)
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PrintName, PartyCode, mobile, city, OpBal, ON1, ON2, ON3, ON4, ON5, ON7) Values (" & Id & ", '" & Name & "', '', '" & Code & "', '" & Mobile & "', 'Pune', 10, 0, 0, 0, 0, 0, " & Off & ")")
    End Sub

    ''' <summary>
    ''' Joins the text in column Col of each row, in display order, with commas. Column 0 is the
    ''' item's own text.
    ''' </summary>
    Private Function Listed(Lv As ListView, Optional Col As Integer = 0) As String
        Return String.Join(",", Lv.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(Col).Text))
    End Function

    ' Answers the next file dialog with a file name, as a user types it and presses Open.
    Private Sub PickFile(Name As String)
        ' Mono's file dialog remembers its last folder here; a folder since deleted leaves the dialog stuck.
        File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/.mono/mwf_config")
        ' Dialogs answers any modal form whose type is outside the program's namespace. Hold keeps
        ' it away from the file dialog while that dialog is open, so only this timer handles it.
        ' Hold stays set until the test clears it.
        Dim IsFile = Function(f As Form) f.Modal AndAlso f.GetType().Name = "DialogForm"
        Hold = Function() Application.OpenForms.Cast(Of Form)().Any(IsFile)
        Dim t As Threading.Timer = Nothing
        ' The timer checks every 100 ms. On the first tick that finds the dialog, it disposes
        ' itself so it acts only once. It then works on the dialog's own thread through Invoke.
        t = New Threading.Timer(Sub(s)
                                    Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(IsFile)
                                    If d Is Nothing Then Exit Sub
                                    t.Dispose()
                                    d.Invoke(Sub()
                                                 Dim b = d.Controls.OfType(Of Button).First(Function(x) x.Text = "Open")
                                                 ' The file-name box is taken to be the combo box on
                                                 ' the same row as Open, matched by an equal Top.
                                                 d.Controls.OfType(Of ComboBox).First(Function(x) x.Top = b.Top).Text = Name
                                                 b.PerformClick()
                                             End Sub)
                                End Sub, Nothing, 100, 100)
    End Sub

    Private Function Book() As frmAddressBook
        Dim m = OpenMain()
        Farmer(1, "Ram", "1", "98765")
        Farmer(2, "Raju", "2", "98766")
        Farmer(3, "Shyam", "10", "12345")
        ' The three farmers get codes 1, 2 and 10. The books below expect the list in that order,
        ' which is numeric order. A text sort would give 1,10,2.
        m.mnuFarmerBook.PerformClick()
        Return Frm.frmAddressBook
    End Function

    <Fact>
    Public Sub MilkPurchaseOpensFarmerMasterAndLeavesOutDeactivated()
        Dim m = OpenMain()
        Farmer(1, "Ram", "1", "98765")
        Farmer(2, "Raju", "2", "98766", 1)
        m.mnuMilkPurchase.PerformClick()
        Dim p = Frm.frmMilkPurchase
        ' Calling Answer with no replies empties Said, so the check at the end proves that no
        ' message box came up.
        Answer()
        ' Both farmers' names begin with R. Farmer 2 has ON7 = 1, so only code 1 is listed.
        p.txtPartyCode.Text = "R"
        Assert.Equal("1", Listed(p.LvAccount))
        p.txtPartyCode.Text = "1"
        ' Return takes code 1. F1 then opens the farmer master on that account, with the button
        ' showing &Update. F3 opens a blank master, with the button showing &Save.
        Raise(p.txtPartyCode, "OnKeyDown", New KeyEventArgs(Keys.Return))
        Raise(p.txtPartyCode, "OnKeyDown", New KeyEventArgs(Keys.F1))
        Dim a = Frm.frmAccount
        Assert.Equal({"&Update", "Ram"}, {a.cmdNew.Text, a.txtAccountName.Text})
        a.Close()
        Raise(p.txtPartyCode, "OnKeyDown", New KeyEventArgs(Keys.F3))
        Assert.Equal({"&Save", ""}, {Frm.frmAccount.cmdNew.Text, Frm.frmAccount.txtAccountName.Text})
        Assert.Empty(Said)
        Frm.frmAccount.Close()
        p.Close()
    End Sub

    <Fact>
    Public Sub BookListsSearchesAndOpensFarmerMaster()
        Dim f = Book()
        Assert.Equal("1,2,10", Listed(f.Lv1, 1))
        ' Searching the code for "1" keeps codes 1 and 10 and drops code 2.
        f.txtSearch.Text = "1"
        Raise(f.txtSearch, "OnKeyUp", New KeyEventArgs(Keys.D1))
        Assert.Equal("Ram,Shyam", Listed(f.Lv1, 2))
        ' Each box is cleared before the next is filled, so earlier text can't narrow the next
        ' result. The lower-case "raj" still finds farmer 2, so the name search ignores case.
        f.txtSearch.Text = "" : f.txtSearch1.Text = "raj"
        Raise(f.txtSearch1, "OnKeyUp", New KeyEventArgs(Keys.J))
        Assert.Equal("Raju", Listed(f.Lv1, 2))
        ' Only farmer 3's mobile, 12345, contains "123".
        f.txtSearch1.Text = "" : f.txtSearch2.Text = "123"
        Raise(f.txtSearch2, "OnKeyUp", New KeyEventArgs(Keys.D3))
        Assert.Equal("Shyam", Listed(f.Lv1, 2))
        ' After that filter only farmer 3's row is left, so item 0 is farmer 3. A double-click
        ' opens it for update with code 10.
        f.Lv1.Items(0).Selected = True
        Raise(f.Lv1, "OnDoubleClick", EventArgs.Empty)
        Dim a = Frm.frmAccount
        Assert.Equal({"&Update", "Shyam", "10"}, {a.cmdNew.Text, a.txtAccountName.Text, a.txtPartyCode.Text})
        a.Close()
        f.cmdNew.PerformClick()
        Assert.Equal("&Save", Frm.frmAccount.cmdNew.Text)
        Frm.frmAccount.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintHandsCheckedFarmersToPrintExe()
        Dim f = Book()
        Dim txt = Application.StartupPath & "/Print.txt"
        ' The old Print.txt is deleted so that Written waits for a new one and can't return a
        ' stale file.
        File.Delete(txt)
        ' Items 0 and 2 are codes 1 and 10. Only these checked rows should reach the Printing
        ' table.
        f.Lv1.Items(0).Checked = True : f.Lv1.Items(2).Checked = True
        f.cmdPrint.PerformClick()
        Try
            Dim l As New List(Of String)
            With cnDAOPrinting.OpenRecordset("Select * From Printing")
                Do While Not .EOF
                    l.Add(String.Join("|", .Fields("T1").Value, .Fields("T2").Value, .Fields("T5").Value, .Fields("T17").Value, .Fields("C1").Value))
                    .MoveNext()
                Loop
            End With
            ' T17 shows the balance of 10 from Farmer as "10.00 Dr.", and C1 holds the open
            ' company's name.
            Assert.Equal({"1|Ram|98765|(Bal. = 10.00 Dr.)|Gopal Dairy", "10|Shyam|12345|(Bal. = 10.00 Dr.)|Gopal Dairy"}, l)
            Assert.Equal("\AddressBook.rpt", cnDAOPrinting.OpenRecordset("Select OT7 From Path").Fields("OT7").Value)
            Assert.StartsWith("\AddressBook.rpt", Written())
        Finally
            ' The printing database is not part of the temporary company copy. Its rows and its
            ' OT7 path would last into later tests, so they are cleared here.
            cnDAOPrinting.Execute("Delete * From Printing")
            cnDAOPrinting.Execute("Update Path Set OT7=''")
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExportWritesWorkbook()
        Dim f = Book()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' A snapshot is taken first, so that Except leaves only the workbook this click made.
        ' Single fails if the click made no workbook or more than one.
        Dim before = Directory.GetFiles(docs, "Book*.xlsx")
        f.cmdExport.PerformClick()
        Dim made = Directory.GetFiles(docs, "Book*.xlsx").Except(before).Single()
        Try
            Dim s = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(made).Sheets(1)
            ' Row 1 holds the headers, and columns 1, 2 and 5 hold name, code and mobile. The rows
            ' are expected in name order: farmer 2's name sorts before farmer 1's and lands in row
            ' 2, and farmer 3 is last in row 4. Adding & "" turns numeric cells into text.
            Assert.Equal({"Farmer Name", "Code", "Mobile", "Raju", "2", "98766", "Shyam"}, {s.Cells(1, 1).Value, s.Cells(1, 2).Value, s.Cells(1, 5).Value, s.Cells(2, 1).Value, s.Cells(2, 2).Value & "", s.Cells(2, 5).Value & "", s.Cells(4, 1).Value})
        Finally
            File.Delete(made)
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportReplacesSameCodeAndAddsNew()
        Dim f = Book()
        Dim x = Path.Combine(filepath, "farmers.xlsx")
        Dim w As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim sh = w.CreateSheet("Sheet1")
        sh.CreateRow(0).CreateCell(0).SetCellValue("Farmer Name")
        ' Each entry gives the row index, name, code and mobile. The name goes in column 0, the
        ' code in column 1 as a number, and the mobile in column 4. Code 2 repeats farmer 2's
        ' code, and code 20 is new.
        For Each r In {New Object() {1, "Ramesh", 2, "55555"}, New Object() {2, "Ganesh", 20, "77777"}}
            Dim row = sh.CreateRow(r(0))
            row.CreateCell(0).SetCellValue(CStr(r(1))) : row.CreateCell(1).SetCellValue(CDbl(r(2))) : row.CreateCell(4).SetCellValue(CStr(r(3)))
        Next
        Using s = File.Create(x) : w.Write(s) : End Using
        PickFile(x)
        Answer("OK")
        f.cmdImport.PerformClick()
        ' Hold is cleared once the file dialog has closed, so boxes in later steps get answered
        ' again.
        Hold = Nothing
        Assert.Equal("Records sucessfully fetched", Said.Last())
        Assert.Equal("Ram,Ramesh,Shyam,Ganesh", Listed(f.Lv1, 2))
        ' The replaced farmer comes back with ID 4, which is the largest existing ID (3) plus 1,
        ' and the new farmer gets ID 5. The list sorts by code (1, 2, 10, 20), so the IDs read
        ' 1,4,3,5.
        Assert.Equal("1,4,3,5|98765,55555,12345,77777", Listed(f.Lv1) & "|" & Listed(f.Lv1, 5))
        f.Close()
    End Sub

    <Fact>
    Public Sub BulkDeleteKeepsFarmersWithVouchers()
        Dim f = Book()
        ' A voucher for account 2 keeps farmer 2 from being deleted.
        cnDao.Execute("Insert Into Voucher (VoucherID, AccountID) Values (1, 2)")
        For Each x As ListViewItem In f.Lv1.Items : x.Checked = True : Next
        ' "Yes" confirms, and the next reply is typed into the input box. With this text nothing
        ' is deleted, and only two boxes appear.
        Answer("Yes", "12345678")
        f.cmdBulkDelete.PerformClick()
        Assert.Equal(2, Said.Count)
        Assert.Equal(3, CInt(cnDao.OpenRecordset("Select Count(*) From Account").Fields(0).Value))
        ' With this text the delete goes ahead, and "OK" closes the success box. Only farmer 2
        ' remains, since its voucher keeps it.
        Answer("Yes", "123456789", "OK")
        f.cmdBulkDelete.PerformClick()
        Assert.Equal("Selected accounts are Deleted Sucessfully", Said.Last())
        Assert.Equal("Raju", Listed(f.Lv1, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub SmsGoesToEachCheckedFarmer()
        Dim f = Book()
        ' StartGateway points the three URL parts at the local server and empties Requests.
        StartGateway()
        f.cmdSMS.PerformClick()
        f.txtMessage.Text = "Milk rate up"
        ' "Milk rate up" has 12 characters, and the label shows the count with a leading space.
        Assert.Equal(" 12", f.lblLength.Text)
        f.Lv1.Items(0).Checked = True : f.Lv1.Items(2).Checked = True
        f.cmdSendSMS.PerformClick()
        ' Each URL is part 1, then part 2 and the mobile number, then part 3 and the text. They
        ' are in list order, and the check runs right after the click.
        Assert.Equal({"/sms?key=k&to=98765&text=Milk rate up", "/sms?key=k&to=12345&text=Milk rate up"}, Requests)
        f.Close()
    End Sub

    <Fact>
    Public Sub ItemBookListsSearchesEditsAndBulkDeletes()
        Dim m = OpenMain()
        cnDao.Execute("Insert Into Items (ItemID, ItemName, UnitName, SalePrice) Values (1, 'Bran', 'Bag', 5)")
        cnDao.Execute("Insert Into Items (ItemID, ItemName, UnitName, SalePrice) Values (2, 'Salt', 'Kg', 12.5)")
        cnDao.Execute("Insert Into Items (ItemID, ItemName) Values (3, 'Soap')")
        ' A transaction row for item 2 keeps item 2 from being bulk-deleted.
        cnDao.Execute("Insert Into [Transaction] (VoucherID, ItemID) Values (1, 2)")
        m.mnuItemList.PerformClick()
        Dim f = Frm.frmItemsBook
        Assert.Equal("Bran,Salt,Soap", Listed(f.Lv1, 1))
        ' The sale price of 12.5 is shown with two decimals in column 4.
        Assert.Equal("12.50", f.Lv1.Items(1).SubItems(4).Text)
        ' The lower-case "s" matches the names beginning with S and not the one beginning with B.
        f.txtSearch.Text = "s"
        Raise(f.txtSearch, "OnKeyUp", New KeyEventArgs(Keys.S))
        Assert.Equal("Salt,Soap", Listed(f.Lv1, 1))
        f.Lv1.Items(0).Selected = True
        Raise(f.Lv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"2", "Salt", "True"}, {Frm.frmItems.txtItemID.Text, Frm.frmItems.txtItemName.Text, Frm.frmItems.cmdUpdate.Enabled.ToString()})
        Frm.frmItems.Close()
        ' Select-all checks only the two rows left by the filter. The delete removes the one
        ' without a transaction. Clearing the search then reloads the full list, where the
        ' unchecked first item is still present.
        Raise(f.chkSelectAll, "OnClick", EventArgs.Empty)
        Answer("Yes", "123456789", "OK")
        f.cmdBulkDelete.PerformClick()
        f.txtSearch.Text = ""
        Raise(f.txtSearch, "OnKeyUp", New KeyEventArgs(Keys.Back))
        Assert.Equal("Bran,Salt", Listed(f.Lv1, 1))
        f.Close()
    End Sub
End Class
