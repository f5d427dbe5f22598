Imports MilkDiaryManagement.My
' Rate chart, settings, SMS gateway and templates, company info: opened from the ribbon, driven through their handlers.
Public Class SettingsTests
    ''' <summary>
    ''' Opens the rate chart from the ribbon of a fresh main window, with no replies queued.
    ''' </summary>
    Private Function Rates() As frmMilkRates
        Answer()
        OpenMain().mnuRateList.PerformClick()
        Return MyProject.Forms.frmMilkRates
    End Function

    <Fact>
    Public Sub RateChartEditSaveAndMilkTypes()
        Dim f = Rates()
        ' The default chart has 12 columns and 51 rows. SNF headers run from 8.50 in column 1 to
        ' 9.50 in column 11, and fat runs from 5.00 in row 0 to 10.00 in row 50, so both go in
        ' steps of 0.1.
        Assert.Equal("12 51 8.50 9.50 5.00 10.00", String.Join(" ", f.Grid.ColumnCount, f.Grid.RowCount, f.Grid.Columns(1).Name, f.Grid.Columns(11).Name, f.Grid.Rows(0).Cells(0).Value, f.Grid.Rows(50).Cells(0).Value))
        ' Typing into the editing control and then moving the current cell commits 33.5 into the
        ' cell at fat 5.1 (row 1) and SNF 8.6 (column 2).
        f.Grid.CurrentCell = f.Grid.Rows(1).Cells(2)
        f.Grid.EditingControl.Text = "33.5"
        f.Grid.CurrentCell = f.Grid.Rows(2).Cells(2)
        Answer("OK")
        f.cmdSave.PerformClick()
        Assert.Equal("Rate List SuccessFully Updated", Said.Single())
        ' Saving writes a row for every fat and SNF pair, 51 rows × 11 SNF columns = 561, and only
        ' the edited one has a rate above 0.
        Assert.Equal("561", Rows("Select Count(*) From MilkRates"))
        Assert.Equal("Buffalo|5.1|8.6|33.5", Rows("Select MilkType, Fat, SNF, MilkRate From MilkRates Where MilkRate > 0"))
        Answer()
        ' Switching to type 1 and back reloads type 0 from the table, so the edit reappears
        ' formatted as 33.50.
        For Each t In {1, 0}
            f.cboMilkType.SelectedIndex = t
            Raise(f.cboMilkType, "OnSelectionChangeCommitted")
        Next
        Assert.Equal("33.50", f.Grid.Rows(1).Cells(2).Value)
        f.cboMilkType.SelectedIndex = 1
        Raise(f.cboMilkType, "OnSelectionChangeCommitted")
        ' Milk type 1 has its own shape: 21 rows, first SNF 8.00 and first fat 3.00.
        Assert.Equal("12 21 8.00 3.00", String.Join(" ", f.Grid.ColumnCount, f.Grid.RowCount, f.Grid.Columns(1).Name, f.Grid.Rows(0).Cells(0).Value))
        Assert.Empty(Said)
        f.Close()
    End Sub

    <Fact>
    Public Sub RateChartImportAndExport()
        Dim f = Rates()
        f.cmdImport.PerformClick()
        ' A click on lblClose hides the import frame, which is opened again before the real
        ' import.
        Raise(f.lblClose, "OnClick")
        Assert.False(f.fraImport.Visible)
        f.cmdImport.PerformClick()
        Dim p = filepath & "/rates.xlsx", b As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim s = b.CreateSheet("Sheet1")
        ' Sheet row 0 and column 0 are left for the headers, so cell (1,1) lands in grid row 0,
        ' column 1, and cell (2,2) lands in grid row 1, column 2.
        s.CreateRow(1).CreateCell(1).SetCellValue(30)
        s.CreateRow(2).CreateCell(2).SetCellValue(31.5)
        Using o = File.Create(p) : b.Write(o) : End Using
        ' A path with an extra x does not exist, so the message names it and the import frame
        ' stays open.
        f.txtPath.Text = p & "x"
        Answer("OK")
        f.cmdImportData.PerformClick()
        Assert.True(f.fraImport.Visible)
        Assert.Contains("rates.xlsxx", Said.Single())
        f.txtPath.Text = p
        Answer("OK")
        f.cmdImportData.PerformClick()
        Assert.Equal("Records sucessfully fetched", Said.Single())
        Assert.False(f.fraImport.Visible)
        ' The grid cell the sheet did not set comes back empty, which leaves the trailing space.
        Assert.Equal("30.00 31.50 ", String.Join(" ", f.Grid.Rows(0).Cells(1).Value, f.Grid.Rows(1).Cells(2).Value, f.Grid.Rows(1).Cells(1).Value))
        Dim d = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), before = Directory.GetFiles(d, "Book*.xlsx")
        ' The export writes a new Book*.xlsx in My Documents, and the snapshot taken just before
        ' it singles that file out.
        f.cmdExport.PerformClick()
        Dim x = Directory.GetFiles(d, "Book*.xlsx").Except(before).Single()
        Using i = File.OpenRead(x)
            Dim e = New NPOI.XSSF.UserModel.XSSFWorkbook(i).GetSheetAt(0)
            ' The exported sheet puts the SNF headers in row 0 and the fat values in column 0,
            ' with the rates in the same places the import read them from.
            Assert.Equal("8.5 5 30 31.5", String.Join(" ", e.GetRow(0).GetCell(1), e.GetRow(1).GetCell(0), e.GetRow(1).GetCell(1), e.GetRow(2).GetCell(2)))
        End Using
        File.Delete(x)
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsBehindPasswordLoadAndUpdate()
        Dim m = OpenMain()
        ' A wrong reply keeps the options form closed, while "next" lets it open.
        Answer("nope")
        m.mnuSetting.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of frmOptions)())
        Answer("next")
        m.mnuSetting.PerformClick()
        Dim f = MyProject.Forms.frmOptions
        Assert.True(f.Visible)
        Assert.Equal("5 9.5 List Wise Set 1", String.Join(" ", f.txtBFatMin.Text, f.txtBSNFMax.Text, f.cboGetMilkRates.Text, f.cboBuffaloMilkPurchaseSet.Text))
        f.txtBFatMin.Text = "6" : f.chkOT1.Checked = True : f.txtBuffaloMilkRate.Text = "42.5" : f.cboGetMilkRates.Text = "Set Wise"
        Answer("OK")
        f.cmdUpdate.PerformClick()
        Assert.Equal("Option Updated", Said.Single())
        ' The check box is stored as Y in OT1 and the buffalo rate in ON1, and BFatMax keeps its
        ' 10 because it was not edited.
        Assert.Equal("6|Y|42.5|Set Wise|10", Rows("Select BFatMin, OT1, ON1, GetMilkRates, BFatMax From Options"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SmsGatewayParts()
        Answer()
        OpenMain().mnuSMS.PerformClick()
        Dim f = MyProject.Forms.frmSMSTemplate
        f.cmdSMSAPI.PerformClick()
        Assert.True(f.fraSMSAPI.Visible)
        ' Saving twice leaves a single 'SMS Setting' row holding the second URL, so a later save
        ' replaces an earlier one. The three parts are also held in SMSAPIPart1 to SMSAPIPart3.
        For Each u In {"http://old/", "http://g/send?k=1"}
            f.txtSMSAPI.Text = u : f.txtPart2.Text = "&to=" : f.txtPart3.Text = "&msg="
            Answer("OK")
            f.cmdOK.PerformClick()
        Next
        Assert.Equal("SMS API Sucessfully Integrated", Said.Single())
        Assert.Equal("http://g/send?k=1&to=&msg=", SMSAPIPart1 & SMSAPIPart2 & SMSAPIPart3)
        Assert.Equal("http://g/send?k=1|&to=|&msg=", Rows("Select OM1, OM2, OM3 From VatJournal Where Tax='SMS Setting'"))
        Raise(f.lblClose, "OnClick")
        Assert.False(f.fraSMSAPI.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub SmsTemplatesEditCopyDeleteSwitch()
        Answer()
        OpenMain()
        ' Inserts a stored template for Milk Purchase with ON2 = 1, which the list shows as
        ' ticked.
        cnDao.Execute("Insert Into VatJournal (VATID, Tax, OM1, OT1, ON2) Values (4, 'Milk Purchase', 'Milk {Ltr.}', 'T1', 1)")
        MyProject.Forms.MDIParent1.mnuSMS.PerformClick()
        Dim f = MyProject.Forms.frmSMSTemplate
        Assert.Equal(12, f.Lv1.Items.Count)
        ' Selects the template row whose message text equals t and double-clicks it to load it
        ' into the editor.
        Dim Pick = Sub(t As String)
                       f.Lv1.Items.Cast(Of ListViewItem).First(Function(x) x.SubItems(1).Text = t).Selected = True
                       Raise(f.Lv1, "OnDoubleClick")
                   End Sub
        Pick("Milk {Ltr.}")
        Assert.Equal("Set SMS Template For Milk Purchase", f.lblMessageType.Text)
        ' Double-clicking the first entry of LV2 appends {Date} to the loaded message, and Save
        ' New then stores it as VATID 5 with ON2 empty.
        f.LV2.Items(0).Selected = True
        Raise(f.LV2, "OnDoubleClick")
        Answer("OK")
        f.cmdSaveNew.PerformClick()
        Assert.Equal("4|Milk {Ltr.}|1;5|Milk {Ltr.}{Date}|", Rows("Select VATID, OM1, ON2 From VatJournal Order By VATID"))
        ' Ticking and unticking list rows writes ON2 straight away, without a save click.
        f.Lv1.Items(2).Checked = False
        f.Lv1.Items(3).Checked = True
        Assert.Equal("0;1", Rows("Select ON2 From VatJournal Order By VATID"))
        Pick("Milk {Ltr.}")
        f.txtMessage.Text = "Edited" : f.optWhatsapp.Checked = True
        Answer("OK")
        ' Updating VATID 4 leaves the template stored under VATID 6, with Whatsapp in OT2 and its
        ' Tax and OT1 kept. Deleting VATID 5 then leaves only that one row.
        f.cmdOK1.PerformClick()
        Pick("Milk {Ltr.}{Date}")
        Answer("OK")
        f.cmdDelete.PerformClick()
        Assert.Equal("SMS Template Deleted", Said.Single())
        Assert.Equal("6|Milk Purchase|Edited|T1|Whatsapp", Rows("Select VATID, Tax, OM1, OT1, OT2 From VatJournal"))
        Assert.Equal("Milk Purchase|Edited|6", String.Join("|", f.Lv1.Items(2).Text, f.Lv1.Items(2).SubItems(1).Text, f.Lv1.Items(2).SubItems(2).Text))
        Pick("Edited")
        ' A blank message is refused with a prompt, and the stored text stays "Edited".
        f.txtMessage.Text = ""
        Answer("OK")
        f.cmdOK1.PerformClick()
        Assert.Equal("Enter Mesaage Templates", Said.Single())
        Assert.Equal("Edited", Rows("Select OM1 From VatJournal"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CompanyInfoLoadsAndSaves()
        Answer()
        Dim m = OpenMain()
        m.mnuCompanyInfo.PerformClick()
        Dim f = MyProject.Forms.frmCompany
        Assert.Equal("Gopal Dairy Pune", f.txtCompanyName.Text & " " & f.txtCity.Text)
        f.txtCity.Text = "Nashik" : f.txtEmail.Text = "a@b.c" : f.cboCountry.SelectedIndex = 3
        f.txtArea.Text = "East" : f.cboTaxSystem.Text = "VAT" : f.txtGSTNo.Text = "27AB" : f.txtDealsIn.Text = "Bank"
        Answer("OK")
        ' After Apply the form clears its fields, so the saved values are checked by opening it
        ' again.
        f.cmdApply.PerformClick()
        Assert.Equal("Company Updated", Said.Single())
        Assert.Equal("", f.txtCompanyName.Text)
        f.Close()
        m.mnuCompanyInfo.PerformClick()
        f = MyProject.Forms.frmCompany
        Assert.Equal("Nashik a@b.c 3 East VAT 27AB Bank", String.Join(" ", f.txtCity.Text, f.txtEmail.Text, f.cboCountry.SelectedIndex, f.txtArea.Text, f.cboTaxSystem.Text, f.txtGSTNo.Text, f.txtDealsIn.Text))
        ' With the company name blank, Apply shows no message and saves nothing, so the table
        ' still holds Gopal Dairy in Nashik.
        f.txtCompanyName.Text = "" : f.txtCity.Text = "Pune"
        Answer("OK")
        f.cmdApply.PerformClick()
        Assert.Empty(Said)
        Assert.Equal("Gopal Dairy|Nashik", Rows("Select CompanyName, city From Company"))
        f.Close()
    End Sub
End Class
