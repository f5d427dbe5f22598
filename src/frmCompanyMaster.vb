Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Financial
Imports Microsoft.VisualBasic.Conversion
Imports Microsoft.VisualBasic.Strings
Imports MsgBoxResult = Microsoft.VisualBasic.MsgBoxResult
Imports MilkDiaryManagement.modEncryptLic
Imports MilkDiaryManagement.modDatabaseUpdate
Public Class frmCompanyMaster
    Dim dbE As New DAO.DBEngine
    ''' <summary>
    ''' GetSelfCPUID is filled by GetPathLoad and later sent as the cpuid value of the online status
    ''' query in GetLoginCompany, so GetPathLoad must run before any company is opened.
    ''' </summary>
    Dim DbPath As String, DbPath1 As String, GetSelfCPUID As String
    ''' <summary>
    ''' Escape quits the whole application, not just this form.
    ''' </summary>
    Private Sub frmCompanyMaster_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Application.Exit()
    End Sub
    ''' <summary>
    ''' The columns are built first because GetlblUnicode renames headers by index 0, 3 and 4, and
    ''' DirSearch fills subitems by position. GetPathLoad sets txtPath before GetLoadCompany reads
    ''' it.
    ''' </summary>
    Private Sub frmCompanyMaster_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        MDIParent1.lblVideos.Visible = False
        With Lv1
            With .Columns
                ' Zero-width columns hide their values. DirSearch puts the database file path
                ' under "CompanyID" (subitem 1) and its folder under "Path" (subitem 2), which is
                ' what the selection handler and GetLoginCompany read. Columns 5 to 10 receive no
                ' values from this form.
                .Add("Company Name", 690)
                .Add("CompanyID", 0)
                .Add("Path", 0)
                .Add("City", 350, HorizontalAlignment.Center)
                .Add("F.Y From", 260, HorizontalAlignment.Center)
                .Add("GSTNo", 0)
                .Add("PANo", 0)
                .Add("State", 0)
                .Add("StateCode", 0)
                .Add("Bank", 0)
                .Add("", 0)
            End With
        End With
        If GetLanguageName <> "English" Then GetlblUnicode()
        GetPathLoad()
        GetLoadCompany()
    End Sub
    ''' <summary>
    ''' The literal text "Data" is resolved against the program folder, so with the program in
    ''' C:\App the scan starts at C:\App\Data; any other text is used as typed. The first row is
    ''' selected and focused so Enter or double-click can open it at once.
    ''' </summary>
    Function GetLoadCompany()
        Dim Str As String
        If txtPath.Text = "Data" Then
            Str = Application.StartupPath + "\Data"
        Else
            Str = txtPath.Text
        End If
        Lv1.Items.Clear()
        DirSearch(Str)
        If Val(Lv1.Items.Count) > 0 Then
            Lv1.Focus()
            Lv1.Items(0).Selected = True
            Lv1.Items(0).Focused = True
            Lv1.Items(0).EnsureVisible()
        End If
    End Function
    ''' <summary>
    ''' Depth-first scan that only looks inside subfolders of sDir, never in sDir itself. Each
    ''' Accountant12.accdb found adds one row per Company record, sorted by name within that file.
    ''' Each call has its own Try. An error inside a nested call is caught there, and the parent
    ''' goes on with its next folder. An error at this level stops the remaining folders at this
    ''' level, keeps the rows already added, and is only written to debug output.
    ''' </summary>
    Sub DirSearch(ByVal sDir As String)
        Dim cnDAO As Microsoft.Office.Interop.Access.Dao.Database
        Dim de As Microsoft.Office.Interop.Access.Dao.DBEngine

        Dim ITM As ListViewItem
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        Try
            de = New Microsoft.Office.Interop.Access.Dao.DBEngine
            For Each d As String In IO.Directory.GetDirectories(sDir)
                ' The pattern is an exact file name, so each folder yields at most one match.
                For Each f As String In IO.Directory.GetFiles(d, "Accountant12.accdb")
                    cnDAO = de.OpenDatabase(f)
                    Rs = cnDAO.OpenRecordset("Select * From Company Order By CompanyName")
                    Do While Not Rs.EOF
                        ITM = Lv1.Items.Add(Rs.Fields("CompanyName").Value)
                        ITM.SubItems.Add(f)
                        ITM.SubItems.Add(IO.Path.GetDirectoryName(f))
                        ITM.SubItems.Add(Rs.Fields("City").Value)
                        ' FinancialYear is read again for every company row, and only its first
                        ' record is used. If that table is empty, the row gets no fifth subitem
                        ' and its "F.Y From" cell stays blank. Otherwise the cell reads
                        ' "dd-MM-yyyy To dd-MM-yyyy".
                        Rs1 = cnDAO.OpenRecordset("Select * From [FinancialYear]")
                        If Not Rs1.EOF Then
                            ITM.SubItems.Add(Format(Rs1.Fields("StartDate").Value, "dd-MM-yyyy") + " To " + Format(Rs1.Fields("EndDate").Value, "dd-MM-yyyy"))
                        End If
                        Rs1.Close()
                        Rs.MoveNext()
                    Loop
                    Rs.Close()
                    cnDAO.Close()
                Next
                ' Recursion comes after the folder's own file, so a parent folder's companies are
                ' listed before those found deeper down.
                DirSearch(d)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the Path table has several rows, the last one wins for txtPath; the same holds for the
    ''' Develop mobile number. Any exception is swallowed. Because the board serial is read last, an
    ''' earlier failure leaves GetSelfCPUID unset.
    ''' </summary>
    Function GetPathLoad()
        Dim Rs As DAO.Recordset
        Try
            Rs = cnDAOPrinting.OpenRecordset("Select * From Path")
            Do Until Rs.EOF
                txtPath.Text = Rs.Fields("Defaultpath").Value
                Rs.MoveNext()
            Loop
            Rs.Close()
            Rs = cnDAOPackage.OpenRecordset("Select * From Develop")
            Do Until Rs.EOF
                txtPartnerMobile.Text = "Mobile : " & Rs.Fields("mobile").Value & ""
                Rs.MoveNext()
            Loop
            Rs.Close()
            GetSelfCPUID = SystemMotherBoardSerialNumber()
        Catch ex As Exception
        End Try
    End Function
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then GetLoginCompany()
    End Sub
    ''' <summary>
    ''' Shows the folder (subitem 2) of the focused row. On Error Resume Next covers the moment when
    ''' FocusedItem is Nothing during a selection change.
    ''' </summary>
    Private Sub Lv1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles Lv1.ItemSelectionChanged
        On Error Resume Next
        If Val(Lv1.Items.Count) > 0 Then
            txtSearch.Text = Lv1.FocusedItem.SubItems(2).Text
        End If
        Err.Clear()
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' The form is hidden rather than closed, so it still exists after company creation.
        Me.Hide()
        MDIParent1.Show()
        MDIParent1.Ribbon1.Visible = False
        frmCreateCompany.MdiParent = MDIParent1
        frmCreateCompany.Dock = DockStyle.Fill
        frmCreateCompany.Show()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Each LanguagePack row's LabelText is compared exactly with fixed keys, so the keys must
    ''' match the stored values character for character. Rows with other keys are ignored. The
    ''' returned "End" or "Catch" is not used by the Load handler.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim Rs As DAO.Recordset
            Rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do Until Rs.EOF
                ' Concatenating with "" turns a DBNull LanguageText into an empty string instead
                ' of raising an error.
                If Rs.Fields("LabelText").Value = "Select Company" Then lblHeader.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Look in Data Path" Then lblLookPath.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Company Name" Then Lv1.Columns(0).Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "City" Then Lv1.Columns(3).Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "F.Y From" Then Lv1.Columns(4).Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "This company is Database following path" Then lblFollowingPath.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Create a New Company" Then cmdNew.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Set Databse Path" Then cmdChangePath.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Backup My Data" Then cmdBackup.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Chnage Financial Year" Then cmdChnageFinancialYear.Text = "" & Rs.Fields("LanguageText").Value & ""
                If Rs.Fields("LabelText").Value = "Close" Then cmdClose.Text = "" & Rs.Fields("LanguageText").Value & ""
                Rs.MoveNext()
            Loop
            Rs.Close()
            Return "End"
        Catch ex As Exception
            Return "Catch"
        End Try
    End Function
    ''' <summary>
    ''' Opens the selected company's database into the shared cnDao, then runs the schema update and
    ''' the AMC date check. It then loads SMS settings, the latest voucher date, the stored licence
    ''' values and company details, and runs the online or cached block check. Finally it either
    ''' shows frmAMCKey or closes this form and opens frmLogin. Any exit on a block leaves the user
    ''' on this form.
    ''' </summary>
    Function GetLoginCompany()
        Dim EmailVal As String, CoName As String, CoCity As String,
             CoAddr1 As String, CoAddr2 As String
        Dim RcptNoVal As Integer
        filepath = Lv1.SelectedItems(0).SubItems(2).Text
        cnDao = de.OpenDatabase(filepath & "\Accountant12.accdb")
        Call DatabaseUpdate()
        GetCheckAMCRecord()
        Dim Rs As DAO.Recordset
        Dim RVal As String
        Dim appKeyVal As String
        Dim mailVal As String
        Dim result As String
        Dim str As String
        Dim d As String
        ' If several 'SMS Setting' rows exist, the last one wins. If none exist, the SMS parts
        ' keep their earlier values.
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('SMS Setting')")
        Do Until Rs.EOF = True
            SMSAPIPart1 = Rs.Fields("OM1").Value & ""
            SMSAPIPart2 = Rs.Fields("OM2").Value & ""
            SMSAPIPart3 = Rs.Fields("OM3").Value & ""
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' The newest voucher date becomes the entry date used by the year gate and the AMC checks.
        ' With no vouchers, dtpEntryDate keeps whatever value it already had.
        Rs = cnDao.OpenRecordset("Select Top 1 Date  From [Voucher] Order By Date Desc")
        If Not Rs.EOF() Then
            dtpEntryDate.Value = Format(IIf(Rs.Fields(0).Value Is System.DBNull.Value, 0, Rs.Fields(0).Value), "dd-MM-yyyy")
        End If
        Rs.Close()
        Err.Clear()
        Dim NYear As String
        NYear = Format(dtpEntryDate.Value, "yyyy")
        ' Declining the update runs End, which stops the process at once without running form
        ' closing events.
        If Val(NYear) >= 2026 Then
            If MsgBox("Your Version has been Outdated" + Chr(13) + "Kindly Update Your Software Version" + Chr(13) + "If you want to update software then click On Yes Button" + Chr(13) + Chr(13) + "More Info : " & txtPartnerMobile.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "") = MsgBoxResult.Yes Then
                frmSplash.GetUpdateSoftware()
            Else
                End
            End If
        End If
        ' An empty OT7 leaves RcptNoVal at 0, and an empty OT6 leaves appKeyVal unset. The
        ' decrypted OT7 is converted to Integer on assignment.
        Rs = cnDAODbInfo.OpenRecordset("Select OT6,OT7 From [Function]")
        If Not Rs.EOF Then
            If Rs.Fields("OT7").Value.ToString = "" Then
            Else
                RcptNoVal = Decrypt(Rs.Fields("OT7").Value)
            End If
            If Rs.Fields("OT6").Value.ToString = "" Then
            Else
                appKeyVal = Decrypt(Rs.Fields("OT6").Value)
            End If
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From Company")
        If Not Rs.EOF Then
            CoName = Rs.Fields("CompanyName").Value & ""
            CoAddr1 = Rs.Fields("Address").Value & ""
            EmailVal = Rs.Fields("email").Value & ""
            CoAddr2 = Rs.Fields("Address2").Value & ""
            CoCity = Rs.Fields("City").Value & ""
        End If
        Rs.Close()
        ' A zero RcptNoVal resets flags F1 to F5 to '1' and clears ON1 to ON3, OT6 and OT7. A zero
        ' value also skips the online query below.
        If Val(RcptNoVal) = 0 Then
            cnDAODbInfo.Execute("Update [Function] Set F1='1',F2='1',F3='1',F4='1',F5='1'")
            cnDAODbInfo.Execute("Update [Function] Set ON1=0,ON2=0,ON3=0,OT6='',OT7=''")
        End If
        If My.Computer.Network.IsAvailable Then
            If Not Val(RcptNoVal) = 0 Then
                ' Parameters are filled as written: mobile carries CoCity, phone carries CoAddr2
                ' and cocity carries CoAddr1.
                str = "http://licensing.example/test/json.php?type=getcompnyidstatus0324&companyid=" & Val(RcptNoVal) & "&keyno=" & Val(appKeyVal) & "&mobile=" & CoCity & "&phone=" & CoAddr2 & "&coname=" & CoName & "&cocity=" & CoAddr1 & "&coemail=" & EmailVal & "&software=milkman&cpuid=" & GetSelfCPUID & ""
                mailVal = ""
                result = postdata(str, mailVal)
                Dim Company As String
                Company = result
                ' The reply is normalised by stripping brackets, the status prefix and double
                ' quotes, so ["done"] becomes done. Only the four exact words below are acted on;
                ' any other reply changes nothing and the checks continue.
                Company = Replace(Company, "[", "")
                Company = Replace(Company, "]", "")
                Company = Replace(Company, "200 ? OK ? ", "")
                Company = Company.Replace("""", "")
                RVal = Company
                If RVal = "block" Then
                    cnDAODbInfo.Execute("Update [Function] Set ON5=1")
                    ' The shown error number is RcptNoVal times 5, so a receipt number of 123
                    ' shows 615. Exit Function skips the AMC checks and the login form.
                    MsgBox("RDBMS Binary Reduncency Check Err" + Chr(13) + Chr(13) + "Error No. : " & Val(Val(RcptNoVal) * 5) & Chr(13) & Chr(13) & "In case problem persists, check with your program vendor immidiately", MsgBoxStyle.Critical, "RDBMS Binary Redundency Check Err")
                    Exit Function
                ElseIf RVal = "done" Then
                    cnDAODbInfo.Execute("Update [Function] Set ON5=0")
                ElseIf RVal = "null" Or RVal = "" Then
                    ' An empty or "null" reply clears the stored licence values and resets the
                    ' flags, the same reset used when RcptNoVal is 0.
                    cnDAODbInfo.Execute("Update [Function] Set ON1=0,ON2=0,ON3=0,OT6='',OT7=''")
                    cnDAODbInfo.Execute("Update [Function] Set F1='1',F2='1',F3='1',F4='1',F5='1'")
                ElseIf RVal = "warning" Then
                    MsgBox("If u have facing any issue then call me +91 9000000000", MsgBoxStyle.Information, "")
                End If
            End If
        Else
            ' Without a network, the ON5 value saved by the last online "block" or "done" reply
            ' decides whether the login is refused.
            Rs = cnDAODbInfo.OpenRecordset("Select * From Function")
            If Not Rs.EOF Then
                If IIf(Rs.Fields("ON5").Value Is System.DBNull.Value, 0, Rs.Fields("ON5").Value) > 0 Then
                    MsgBox("RDBMS Binary Reduncency Check Err" + Chr(13) + Chr(13) + "Error No. : " & Val(Val(RcptNoVal) * 5) & Chr(13) & Chr(13) & "In case problem persists, check with your program vendor immidiately", MsgBoxStyle.Critical, "RDBMS Binary Redundency Check Err")
                    Exit Function
                End If
            End If
            Rs.Close()
        End If
        Dim expdate As DateTime = dtpAMCDate.Value
        ' TimeSpan.Days drops partial days. If the AMC date is 5 days after the entry date, d is 5
        ' and the notice shows 5 days remaining. At 7 or more days, or 0 or fewer, no notice is
        ' shown.
        Dim TimeDiff As TimeSpan = expdate.Subtract(dtpEntryDate.Value)
        d = TimeDiff.Days
        If Val(d) > 0 And Val(d) < 7 Then
            MsgBox("Your ARC is Due on " & Format(dtpAMCDate.Value, "dd-MM-yyyy") & Chr(13) & "Days Remaining  = " & Val(d) & Chr(13) & "Kindly Contact " & txtPartnerMobile.Text & " to continue unintterupted services", MsgBoxStyle.Information, "AMC Due Notice")
        End If
        ' An AMC date on or before the entry date counts as expired: frmAMCKey opens and this form
        ' stays. Otherwise this form closes and frmLogin fills MDIParent1.
        If CDate(dtpAMCDate.Value) <= CDate(dtpEntryDate.Value) Then
            MsgBox("Your ARC (Annual Renewal Charges) has been Expired on " & Format(dtpAMCDate.Value, "dd-MM-yyyy") & Chr(13) & "Kindly Contact" + Chr(13) + Chr(13) + Chr(13) + "to extend your ARC Date", MsgBoxStyle.Information, "AMC Due Notice")
            frmAMCKey.Show()
        Else
            Me.Close()
            MDIParent1.Show()
            MDIParent1.Ribbon1.Visible = False
            frmLogin.MdiParent = MDIParent1
            frmLogin.Dock = DockStyle.Fill
            frmLogin.Show()
        End If

    End Function
    ''' <summary>
    ''' For each Function row, an empty OT8 starts a period of 20 days from now. That date is shown
    ''' in dtpAMCDate, encrypted, and written to OT8 on every row. A non-empty OT8 is decrypted back
    ''' into dtpAMCDate. The same argument 11 is passed to both calls. This must run before
    ''' GetLoginCompany compares dtpAMCDate with the entry date.
    ''' </summary>
    Private Function GetCheckAMCRecord()
        Dim RVal As Date, mDate As Date
        Dim Rs As DAO.Recordset
        Rs = cnDAODbInfo.OpenRecordset("Select * From Function")
        Do Until Rs.EOF
            If IIf(Rs.Fields("OT8").Value Is NULL, "", Rs.Fields("OT8").Value) = "" Then
                cnDAODbInfo.Execute("Update [Function] Set F1='1',F2='1',F3='1',F4='1',F5='1'")
                mDate = Now
                dtpAMCDate.Value = mDate.AddDays(20)
                txtEncryptDate.Text = EncryptDate(dtpAMCDate.Value, 11)
                cnDAODbInfo.Execute("Update Function Set OT8='" & Replace(txtEncryptDate.Text, "'", "''") & "'")
            Else
                RVal = DecryptDate(Rs.Fields("OT8").Value, 11)
                dtpAMCDate.Value = Format(RVal, "dd-MMM-yy")
            End If
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function
    Private Sub Lv1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        ' Enter needs a selected row, while double-click checks only that the list has items.
        If e.KeyCode = Keys.Enter AndAlso Lv1.SelectedItems.Count > 0 Then
            GetLoginCompany()
        End If
    End Sub
    Private Sub cmdChangePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangePath.Click
        frmChangeDatabasePath.MdiParent = MDIParent1
        frmChangeDatabasePath.Show()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves both the path and the list unchanged.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPath.Text = FolderBrowserDialog1.SelectedPath
            GetLoadCompany()
        End If
    End Sub
    Private Sub txtPath_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPath.KeyDown
        ' A typed path is applied only on Enter; TextChanged does nothing, so editing alone never
        ' rescans.
        If e.KeyCode = Keys.Enter Then
            GetLoadCompany()
        End If
    End Sub
    Private Sub txtPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged
    End Sub
    Private Sub cmdEditPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditPath.Click
        ' Nothing in this form disables the box again once editing is allowed.
        txtPath.Enabled = True
    End Sub
    Private Sub Lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
