Imports Microsoft.Office.Interop.Access.Dao
Imports dao
''' <summary>
''' Form that collects a new company's details and creates a per-company data folder holding a copy
''' of the template database. It registers the company in the master Company table through
''' cnDAOPrinting, then seeds the copy through cnDao with a financial year, a company row and a
''' super user. Close, Escape and a successful create all return to frmCompanyMaster.
''' </summary>
Public Class frmCreateCompany
    ''' <summary>
    ''' Late-bound untyped field that cmdAdd_Click sets to a Scripting.FileSystemObject through
    ''' CreateObject; the folder checks and the file copy go through the early-bound local
    ''' objFileSystem instead.
    ''' </summary>
    Dim FileSystemObject
    ''' <summary>
    ''' Closes this form first, then brings the company master form back into view.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        frmCompanyMaster.Show()
    End Sub

    Private Sub frmCreateCompany_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Turns Enter into Tab so that each Enter moves to the next control in tab order; Escape
        ' leaves the same way as cmdClose.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
        If e.KeyCode = Keys.Escape Then Me.Close() : frmCompanyMaster.Show()
    End Sub

    Private Sub frmCreateCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects the country at index 95 and the first tax system, so the country combo must
        ' already hold at least 96 items when the form loads.
        cboCountry.SelectedIndex = 95
        cboTaxSystem.SelectedIndex = 0
        ' From here on, any runtime error skips to the next statement. This stays in force for the
        ' rest of Load, so failures in the helper calls below are also passed over without a
        ' message.
        On Error Resume Next
        Dim intMonth As String
        Dim inyear As VariantType
        ' Takes the month as two-digit text, and Val turns it back into a number, so "03" becomes
        ' 3.
        intMonth = Format(Now, "MM")
        inyear = Year(Now)
        ' The financial year runs from 1 April to 31 March. A month of 4 or later in year Y gives
        ' 1 April Y to 31 March Y+1, while month 2 in year Y gives 1 April Y-1 to 31 March Y.
        If Val(intMonth) >= 4 Then
            dtpStartDate.Value = New Date(CInt(inyear), 4, 1)
            dtpEndDate.Value = New Date(CInt(inyear) + 1, 3, 31)
        Else
            dtpStartDate.Value = New Date(CInt(inyear) - 1, 4, 1)
            dtpEndDate.Value = New Date(CInt(inyear), 3, 31)
        End If

        ' Discards any error recorded while the dates were set, so Err starts clean; Resume Next
        ' stays active.
        Err.Clear()
        ' Captions are translated only when the current language is not English; otherwise the
        ' form keeps its built-in English captions.
        If GetLanguageName <> "English" Then GetlblUnicode()
        ' Must run before cmdAdd_Click, because new company folders are built under the path this
        ' fills into txtPath.
        GetDataPath()
        LoadAllState()
        ' Must come after LoadAllState and selects its first item. txtSubName is not filled by
        ' this, because the state code only changes when cboState loses focus.
        cboState.SelectedIndex = 0
    End Sub

    Private Sub txtCompanyName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompanyName.KeyDown

    End Sub

    Private Sub txtCompanyName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyName.LostFocus
        ' Text that is already all upper case, including text with no letters, is kept as typed.
        ' Anything else is put into proper case, so "new traders" becomes "New Traders" and "nEW"
        ' becomes "New".
        If txtCompanyName.Text = UCase(txtCompanyName.Text) Then Exit Sub
        txtCompanyName.Text = StrConv(txtCompanyName.Text, VbStrConv.ProperCase)
    End Sub
    ''' <summary>
    ''' Reads every row of the Path table in the printing database, and each row overwrites the
    ''' label and txtPath, so the last row wins. An empty table leaves both unchanged. A stored
    ''' value of exactly "Data" is expanded to the Data folder beside the executable.
    ''' </summary>
    Function GetDataPath()
        Dim rsPath As DAO.Recordset
        rsPath = cnDAOPrinting.OpenRecordset("Select * From Path")
        Do Until rsPath.EOF()
            lblDataPath.Text = "Current Database Path = " & rsPath("Defaultpath").Value & ""
            ' Concatenating with "" turns a Null field into empty text instead of raising an
            ' error.
            txtPath.Text = "" & rsPath("Defaultpath").Value & ""
            If txtPath.Text = "Data" Then txtPath.Text = Application.StartupPath & "\Data"
            rsPath.MoveNext()
        Loop

        rsPath.Close()
    End Function

    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged

    End Sub
    ''' <summary>
    ''' Proposes the next company ID as the highest CompanyID in the master table plus one and
    ''' writes it into txtCompanyID. Max over an empty table yields Null, so the first company gets
    ''' 1; a maximum of 7 gives 8.
    ''' </summary>
    Function ida()
        Dim rst As DAO.Recordset
        Dim max As DBNull = DBNull.Value
        rst = cnDAOPrinting.OpenRecordset("select Max([CompanyID]) From [Company]")
        ' DBNull.Value is a single shared instance, so Is serves as the null test here. IIf
        ' evaluates both arms before choosing one.
        If Not rst.EOF Then txtCompanyID.Text = IIf(rst(0).Value Is max, 0, rst(0).Value) + 1
        rst.Close()
    End Function
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' Any failure below jumps to the Err label. Steps already done before the failure, such as
        ' the folder, the copied file and the master row, are not reversed there.
        On Error GoTo Err
        Dim RST, rstTek As DAO.Recordset
        Dim strPath As String
        Dim objFileSystem As New Scripting.FileSystemObject
        Dim ObjFolder
        Dim CurFolder
        ' The checks run in order (name, mobile present, mobile length), and the first failure
        ' focuses its box and stops before anything is created.
        If txtCompanyName.Text = "" Then
            MsgBox("Pls Enter CompanyName First", MsgBoxStyle.Information, "Don't Create Company")
            txtCompanyName.Focus()
            Exit Sub
        End If
        If txtMobile.Text = "" Then
            MsgBox("Pls Enter Mobile No.", MsgBoxStyle.Information, "Don't Create Company")
            txtMobile.Focus()
            Exit Sub
        End If
        ' Len counts characters of any kind, so any ten characters pass this check. lblCount shows
        ' the same count while the user types.
        If Len(txtMobile.Text) <> 10 Then
            MsgBox("Pls Enter 10 Digit Mobile No.", MsgBoxStyle.Information, "Don't Create Company")
            txtMobile.Focus()
            Exit Sub
        End If
        ' The ID from ida is only a starting point, and the loop below may raise it.
        ida()
        ' Creates the base data folder the first time a company is made under that path.
        If Not objFileSystem.FolderExists(txtPath.Text) Then MkDir(txtPath.Text)
        ObjFolder = objFileSystem.GetFolder(txtPath.Text & "\")
        ' For each existing subfolder, the ID goes up by one if "Data <ID>" already exists, so it
        ' can advance at most once per subfolder. For example, with ID 5 and "Data 5" and "Data 6"
        ' present among three subfolders, the ID goes 5→6→7, then stays 7 because "Data 7" is
        ' missing.
        For Each CurFolder In ObjFolder.SubFolders
            If objFileSystem.FolderExists(txtPath.Text & "\Data " & txtCompanyID.Text) Then
                txtCompanyID.Text = Val(txtCompanyID.Text) + 1
            End If
        Next
        ' MkDir raises an error if this folder already exists, which sends control to Err before
        ' any database work is done.
        MkDir(txtPath.Text & "\Data " & txtCompanyID.Text)
        Dim FileName As String = "" & txtPath.Text & "\Data " & txtCompanyID.Text & "\Accountant12.accdb"
        FileSystemObject = CreateObject("Scripting.FileSystemObject")
        ' Copies the template database into the new folder, overwriting any file with the same
        ' name. Everything written through cnDao below goes into this copy.
        objFileSystem.CopyFile(Application.StartupPath & "\DB\Accountant12_Backup.accdb", FileName, True)
        ' This master-table row links the company ID to its folder, and its path must match the
        ' folder that holds FileName.
        RST = cnDAOPrinting.OpenRecordset("Select * From Company")
        RST.AddNew()
        RST.Fields("CompanyID").Value = Val(txtCompanyID.Text)
        RST.Fields("CompanyName").Value = txtCompanyName.Text
        RST.Fields("address").Value = txtAddress.Text
        RST.Fields("Address2").Value = txtAddress2.Text
        RST.Fields("city").Value = txtCity.Text
        RST.Fields("phone").Value = txtPhone.Text
        RST.Fields("mobile").Value = txtMobile.Text
        RST.Fields("email").Value = txtEmail.Text
        RST.Fields("Website").Value = txtWebsite.Text
        RST.Fields("TinNo").Value = txtGSTNo.Text
        RST.Fields("path").Value = txtPath.Text & "\Data " & txtCompanyID.Text
        RST.Fields("StartDate").Value = dtpStartDate.Value
        RST.Fields("EndDate").Value = dtpEndDate.Value
        RST.Update()
        RST.Close()
        ' Reads back the row just added, using the ID from the text box converted with Int, to get
        ' its stored path.
        rstTek = cnDAOPrinting.OpenRecordset("Select * From Company Where CompanyID=" & Int(txtCompanyID.Text) & "")
        strPath = rstTek("path").Value
        rstTek.Close()
        ' Reassigns cnDao to the new company's database, so every write through it from here on
        ' goes to the copy.
        cnDao = de.OpenDatabase(FileName)
        ' Empties the tables carried over from the template, so the copy holds only this company's
        ' financial year and company row.
        cnDao.Execute("delete * From [FinancialYear]")
        cnDao.Execute("delete * From [Company]")
        ''create a startup entry in finacial year master
        RST = cnDao.OpenRecordset("Select * From [Financialyear]")
        RST.AddNew()
        ' Stores the dates as text in dd-MMM-yy form, whereas the master table above receives the
        ' Date values themselves.
        RST.Fields("StartDate").Value = Format(dtpStartDate.Value, "dd-MMM-yy")
        RST.Fields("EndDate").Value = Format(dtpEndDate.Value, "dd-MMM-yy")
        RST.Update()
        RST.Close()
        ' Country is the combo text before the first "{" with all spaces removed, so "Abc Def {x}"
        ' gives "AbcDef", and text with no "{" is kept whole minus its spaces. ISDCode keeps the
        ' full text and CountryIndex keeps its position in the list.
        Dim CoISD As String = Split(cboCountry.Text, "{")(0)
        CoISD = Replace(CoISD, " ", "")
        RST = cnDao.OpenRecordset("Select * From Company")
        RST.AddNew()
        RST.Fields("CompanyName").Value = txtCompanyName.Text
        RST.Fields("address").Value = txtAddress.Text
        RST.Fields("Address2").Value = txtAddress2.Text
        RST.Fields("city").Value = txtCity.Text
        RST.Fields("phone").Value = txtPhone.Text
        RST.Fields("mobile").Value = txtMobile.Text
        RST.Fields("email").Value = txtEmail.Text
        RST.Fields("Website").Value = txtWebsite.Text
        ' The state code comes from txtSubName, which cboState_LostFocus fills from the chosen
        ' state.
        RST.Fields("StateCode").Value = txtSubName.Text
        RST.Fields("PinCode").Value = txtPinCode.Text
        RST.Fields("Distt").Value = cboDistt.Text
        RST.Fields("InstalledBy").Value = txtInstalledBy.Text
        RST.Fields("InstalledByMobile").Value = txtInstalledByMobile.Text
        RST.Fields("InstallationPartnerCode").Value = txtPartnerCode.Text
        RST.Fields("ISDCode").Value = cboCountry.Text
        RST.Fields("CountryIndex").Value = Val(cboCountry.SelectedIndex)
        RST.Fields("Country").Value = CoISD
        RST.Update()
        RST.Close()
        ''''''''''''make super user
        RST = cnDao.OpenRecordset("Select * From Users")
        RST.AddNew()
        RST.Fields("UserID").Value = "2"
        RST.Fields("UserName").Value = txtUserName.Text
        RST.Fields("UserFullName").Value = txtUserName.Text
        RST.Fields("UserPosition").Value = "SUPER USER"
        RST.Fields("Password").Value = txtPassword.Text
        RST.Update()
        RST.Close()
        MsgBox("New Company has been sucessfully created" + vbCr + vbCr + "In the next screen you will be prompted to login to the company" + vbCr + vbCr + "By Default Username = " & txtUserName.Text & "   Password = " & txtPassword.Text & " is given", MsgBoxStyle.Information, "Company Created Sucessfully")
        ' After this form closes, refreshes the master form's company list so the new company
        ' appears there.
        Me.Close() : frmCompanyMaster.Show() : frmCompanyMaster.GetLoadCompany()
        Exit Sub
Err:
        ' Shows the error number and description, and the form stays open with its entries intact.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description & " " & vbCr & vbLf & vbCr & "Please Contact Your Programvendor", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Fills the state combo in a fixed order; order matters because Load then selects index 0.
    ''' Items are added as written, so a name listed twice appears twice. Each state's code is
    ''' looked up in cboState_LostFocus by matching this exact text.
    ''' </summary>
    Function LoadAllState()
        ' Clearing first keeps repeated calls from stacking the same items again.
        cboState.Items.Clear()
        With cboState
            .Items.Add("Jammu & Kashmir")
            .Items.Add("Andaman & Nicobar Islands")
            .Items.Add("Andhra Pradesh")
            .Items.Add("Arunachal Pradesh")
            .Items.Add("Assam")
            .Items.Add("Bihar")
            .Items.Add("Chandigarh")
            .Items.Add("Chhattisgarh")
            .Items.Add("Dadra & Nagar Haveli")
            .Items.Add("Daman & Diu")
            .Items.Add("Delhi")
            .Items.Add("Goa")
            .Items.Add("Gujarat")
            .Items.Add("Haryana")
            .Items.Add("Himachal Pradesh")
            .Items.Add("Jammu & Kashmir")
            .Items.Add("Jharkhand")
            .Items.Add("Karnataka")
            .Items.Add("Kerala")
            .Items.Add("Lakshdweep")
            .Items.Add("Madhya Pradesh")
            .Items.Add("Maharashtra")
            .Items.Add("Manipur")
            .Items.Add("Meghalaya")
            .Items.Add("Mizoram")
            .Items.Add("Nagaland")
            .Items.Add("Odisha")
            .Items.Add("Other Territory")
            .Items.Add("Pondicherry")
            .Items.Add("Punjab")
            .Items.Add("Rajasthan")
            .Items.Add("Sikkim")
            .Items.Add("Tamil Nadu")
            .Items.Add("Telengana")
            .Items.Add("Tripura")
            .Items.Add("Uttar Pradesh")
            .Items.Add("Uttarakhand")
            .Items.Add("West Bengal")

            .Items.Add("Andrapradesh(New)")
            .Items.Add("Telengana")
        End With
    End Function

    ''' <summary>
    ''' Maps the chosen state's text to a two-digit code in txtSubName. Every If is checked and only
    ''' an exact match changes the box, so other text, such as "Other Territory",
    ''' "Andrapradesh(New)" or typed text, leaves the previous code in place.
    ''' </summary>
    Private Sub cboState_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.LostFocus
        If cboState.Text = "Punjab" Then txtSubName.Text = "03"
        If cboState.Text = "Jammu & Kashmir" Then txtSubName.Text = "01"
        If cboState.Text = "Himachal Pradesh" Then txtSubName.Text = "02"
        If cboState.Text = "Chandigarh" Then txtSubName.Text = "04"
        If cboState.Text = "Uttarakhand" Then txtSubName.Text = "05"
        If cboState.Text = "Haryana" Then txtSubName.Text = "06"
        If cboState.Text = "Delhi" Then txtSubName.Text = "07"
        If cboState.Text = "Rajasthan" Then txtSubName.Text = "08"
        If cboState.Text = "Uttar Pradesh" Then txtSubName.Text = "09"
        If cboState.Text = "Bihar" Then txtSubName.Text = "10"
        If cboState.Text = "Sikkim" Then txtSubName.Text = "11"
        If cboState.Text = "Arunachal Pradesh" Then txtSubName.Text = "12"
        If cboState.Text = "Nagaland" Then txtSubName.Text = "13"
        If cboState.Text = "Manipur" Then txtSubName.Text = "14"
        If cboState.Text = "Mizoram" Then txtSubName.Text = "15"
        If cboState.Text = "Tripura" Then txtSubName.Text = "16"
        If cboState.Text = "Meghalaya" Then txtSubName.Text = "17"
        If cboState.Text = "Assam" Then txtSubName.Text = "18"
        If cboState.Text = "West Bengal" Then txtSubName.Text = "19"
        If cboState.Text = "Jharkhand" Then txtSubName.Text = "20"
        If cboState.Text = "Odisha" Then txtSubName.Text = "21"
        If cboState.Text = "Chhattisgarh" Then txtSubName.Text = "22"
        If cboState.Text = "Madhya Pradesh" Then txtSubName.Text = "23"
        If cboState.Text = "Gujarat" Then txtSubName.Text = "24"
        If cboState.Text = "Daman & Diu" Then txtSubName.Text = "25"
        If cboState.Text = "Dadra & Nagar Haveli" Then txtSubName.Text = "26"
        If cboState.Text = "Maharashtra" Then txtSubName.Text = "27"
        If cboState.Text = "Andhra Pradesh" Then txtSubName.Text = "37"
        If cboState.Text = "Karnataka" Then txtSubName.Text = "29"
        If cboState.Text = "Goa" Then txtSubName.Text = "30"
        If cboState.Text = "Lakshdweep" Then txtSubName.Text = "31"
        If cboState.Text = "Kerala" Then txtSubName.Text = "32"
        If cboState.Text = "Tamil Nadu" Then txtSubName.Text = "33"
        If cboState.Text = "Pondicherry" Then txtSubName.Text = "34"
        If cboState.Text = "Andaman & Nicobar Islands" Then txtSubName.Text = "35"
        If cboState.Text = "Telengana" Then txtSubName.Text = "36"
    End Sub

    ''' <summary>
    ''' On Enter, puts the address line into proper case unless it is all upper case, following the
    ''' same rule as the company name on losing focus.
    ''' </summary>
    Private Sub txtAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddress.Text = UCase(txtAddress.Text) Then
                Exit Sub
            Else
                txtAddress.Text = StrConv(txtAddress.Text, VbStrConv.ProperCase)
            End If
        End If
    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter rule as the first address line, applied to the second line.
    ''' </summary>
    Private Sub txtAddress2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddress2.Text = UCase(txtAddress2.Text) Then
                Exit Sub
            Else
                txtAddress2.Text = StrConv(txtAddress2.Text, VbStrConv.ProperCase)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter rule as the address lines, applied to the city.
    ''' </summary>
    Private Sub txtCity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCity.Text = UCase(txtCity.Text) Then
                Exit Sub
            Else
                txtCity.Text = StrConv(txtCity.Text, VbStrConv.ProperCase)
            End If
        End If
    End Sub

    ''' <summary>
    ''' While the mobile box has focus, shows fraTemp directly below it at the same width;
    ''' txtMobile_LostFocus hides it again.
    ''' </summary>
    Private Sub txtMobile_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobile.GotFocus
        fraTemp.Visible = True
        fraTemp.Width = txtMobile.Width
        fraTemp.Top = txtMobile.Bottom
    End Sub

    Private Sub txtMobile_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobile.LostFocus
        fraTemp.Visible = False
    End Sub

    Private Sub txtMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobile.TextChanged
        ' Gives a live count that the user can check against the 10-character rule in
        ' cmdAdd_Click.
        lblCount.Text = "No of Characters :   " & Len(txtMobile.Text)
    End Sub

    Private Sub txtSubName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubName.KeyDown

    End Sub

    Private Sub txtSubName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubName.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves focus straight to the area box rather than following tab order.
    ''' </summary>
    Private Sub cboDistt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistt.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtArea.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from the area box straight to the mobile box.
    ''' </summary>
    Private Sub txtArea_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArea.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobile.Focus()
        End If
    End Sub

    Private Sub txtArea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArea.TextChanged

    End Sub
    ''' <summary>
    ''' Replaces English captions with the current language's text from LanguagePack. Each row's
    ''' LabelText is compared with every known caption: unknown labels are ignored, and when rows
    ''' share a label the later one wins. Any error is caught and dropped, leaving the remaining
    ''' captions in English.
    ''' </summary>
    Private Function GetlblUnicode()
        Dim rlblUnicode As DAO.Recordset
        Try
            ' The language name is bound as a parameter rather than concatenated into the SQL, so
            ' a quote in the name cannot break the query.
            Dim qdLanguage = cnDaoLanguage.CreateQueryDef("", "PARAMETERS pLanguageName Text ( 255 ); Select * From LanguagePack Where  LanguageName=[pLanguageName]")
            qdLanguage.Parameters("pLanguageName").Value = GetLanguageName
            rlblUnicode = qdLanguage.OpenRecordset()
            While Not rlblUnicode.EOF
                ' Matching uses these exact English strings, so a LanguagePack row must carry the
                ' same text in LabelText to reach its control.
                If rlblUnicode("LabelText").Value = "Enter Name of Company / Firm / Organization" Then
                    lblCoName.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Address Line 1" Then
                    lblCoAddress.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Address Line 2" Then
                    lblCoAddress2.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company City" Then
                    lblCoCity.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Pin Code" Then
                    lblCoPinCode.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Country" Then
                    lblCoCountry.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company State" Then
                    lblCoState.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company State Code" Then
                    lblCoStateCode.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Distt" Then
                    lblCoDist.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Area" Then
                    lblCoArea.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Mobile" Then
                    lblCoMobile.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Phone" Then
                    lblCoPhone.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Email" Then
                    lblCoEmail.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company Website" Then
                    lblCoWebsite.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company TaxSystem" Then
                    lblCoTaxSystem.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Company TaxNo" Then
                    lblCoTaxNo.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Financial Year Starting Date" Then
                    lblCoFinFrom.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Financial Year Will Close On" Then
                    lblCoFinTo.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Guidance and Training Engineer Name" Then
                    lblCoEnginerName.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Guidance and Training Engineer Contact No." Then
                    lblCoEnginerPhone.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Authorised Partner Code" Then
                    lblCoPartnerCode.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "User Name" Then
                    lblCoUserName.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Password" Then
                    lblCoPassword.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Create Company" Then
                    cmdAdd.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "No Thanks, Close it" Then
                    cmdClose.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Create a New Company" Then
                    lblHeader.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Financial Year Date Range" Then
                    lblFincialHeader.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Software Installation Details" Then
                    lblSoftwareDetail.Text = rlblUnicode("LanguageText").Value
                End If
                If rlblUnicode("LabelText").Value = "Make a Super User for this company" Then
                    lblSuperHeader.Text = rlblUnicode("LanguageText").Value
                End If
                rlblUnicode.MoveNext()
            End While
            rlblUnicode.Close()
        Catch

        End Try
    End Function
    Private Sub frmCreateCompany_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub
End Class
