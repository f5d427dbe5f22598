' Shows farmer accounts from the Account table in a checkbox list, filtered as the user types into
' three search boxes, and runs several actions on the rows the user has checked: printing through
' an external Print.exe, bulk deletion and SMS sending. It also exports every account to a new
' Excel sheet and imports accounts back from a sheet with the same 22-column layout. Lv1Load is
' the only method that rebuilds the list; load, every search keystroke, import and bulk delete
' call it. Column 0 of each row holds the AccountID, and the print, delete and edit handlers read
' it back with Val. When the language is not English, GetlblUnicode relabels the controls from a
' LanguagePack table.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.IO
Imports System.Drawing.Printing

Public Class frmAddressBook
    ''' <summary>
    ''' The first Escape hides the SMS panel if it is open, and only a later Escape closes the form.
    ''' </summary>
    Private Sub frmAddressBook_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If fraSMS.Visible = True Then
                fraSMS.Visible = False
            Else
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads every LanguagePack row for the current language and tests each row against a fixed set
    ''' of English keys. On a match it copies LanguageText onto the matching control. A key with no
    ''' row leaves that control's English text in place. Any exception stops the pass and returns
    ''' "Catch", so controls already relabelled keep their new text; otherwise it returns "End". The
    ''' caller ignores the return value.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim RsGetLaguage As DAO.Recordset
            ' Single quotes in the language name are doubled, so the value stays one quoted SQL
            ' literal.
            RsGetLaguage = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where " & _
                    " LanguageName='" & Replace(GetLanguageName, "'", "''") & "'", , )
            ' Every row is checked against every key, so row order only matters when two rows
            ' share a key; in that case the later row wins.
            Do While RsGetLaguage.EOF = False
                ' Appending "" turns a Null LanguageText into an empty string instead of failing
                ' the assignment.
                If RsGetLaguage.Fields("LabelText").Value = "Farmer Book" Then lblHeader.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Code" Then lblCode.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Farmer Name" Then lblFarmerName.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Mobile" Then lblMobileName.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "New" Then cmdNew.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Close" Then cmdClose.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Print" Then cmdPrint.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "SMS" Then cmdSMS.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Import" Then cmdImport.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Export" Then cmdExport.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Send Selected SMS To Farmer" Then lblClose.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Send this message to the selected customers" Then lblTemp1.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "To Enable sending SMS, make sure you have correctly entered SMS API in Options" Then lblStatus.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Total Characters" Then lblTemp4.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "No. of SMS" Then lblTemp5.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Send SMS" Then cmdSendSMS.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Send Whatsapp" Then cmdWhatsapp.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Define a New SMS Template" Then lblDefine.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                If RsGetLaguage.Fields("LabelText").Value = "Select SMS Template to Send" Then lblSelect.Text = RsGetLaguage.Fields("LanguageText").Value & ""
                RsGetLaguage.MoveNext()
            Loop
            RsGetLaguage.Close()
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' The columns are built here in the same order in which Lv1Load adds subitems. The print
    ''' handler reads subitem indices 1 to 4, and the SMS handler reads the mobile at index 5.
    ''' Column 0 is only 20 pixels wide and carries the checkbox and AccountID.
    ''' </summary>
    Private Sub frmAddressBook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Lv1.Columns
            .Add("", 20)
            .Add("Code", 70)
            .Add("Farmer", 500)
            .Add("City", 200)
            .Add("Old Balance", 100, HorizontalAlignment.Right)
            .Add("Mobile", 100)
        End With
        Lv1Load()
        ' Relabelling runs after the list is filled and is skipped for English, so the designer
        ' texts stay as they are.
        If GetLanguageName <> "English" Then GetlblUnicode()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from Account. The query uses a Like prefix match on code, name and mobile,
    ''' with * as the wildcard. For example, typing 1 in the code box gives PartyCode Like '1*',
    ''' which matches 1, 10 and 15. An empty box gives Like '*'. A Null field never satisfies Like,
    ''' so such rows do not appear.
    ''' </summary>
    Private Sub Lv1Load()
        Dim Rs As DAO.Recordset
        ' Order By Val(PartyCode) sorts codes as numbers, so 2 comes before 10.
        Rs = cnDao.OpenRecordset("Select * From Account Where PartyCode Like '" & Replace(txtSearch.Text, "'", "''") & "*' And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' And Mobile Like '" & Replace(txtSearch2.Text, "'", "''") & "*' Order By Val(PartyCode)", , )
        ' Clearing the items also drops every checkbox, so checks are lost on each search
        ' keystroke, import or bulk delete.
        Lv1.Items.Clear()
        Dim Lv As ListViewItem
        Do While Rs.EOF = False
            ' The item text is the AccountID, which later handlers pass to Val to find the record.
            Lv = Lv1.Items.Add(Rs.Fields("AccountID").Value)
            Lv.SubItems.Add(Rs.Fields("PartyCode").Value)
            Lv.SubItems.Add(Rs.Fields("AccountName").Value & "")
            Lv.SubItems.Add(Rs.Fields("City").Value & "")
            Lv.SubItems.Add(Rs.Fields("OpBal").Value & "")
            Lv.SubItems.Add(Rs.Fields("Mobile").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens frmAccount as an MDI child with nothing preloaded, unlike the double-click path, which
    ''' sets LyEdit first.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        frmAccount.MdiParent = MDIParent1
        frmAccount.Show()
    End Sub

    ''' <summary>
    ''' Any key release, including arrow keys, re-runs the full query.
    ''' </summary>
    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        Lv1Load()
    End Sub

    Private Sub txtSearch1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch1.KeyUp
        Lv1Load()
    End Sub

    Private Sub txtSearch2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch2.KeyUp
        Lv1Load()
    End Sub

    ''' <summary>
    ''' Writes one Printing row per checked item and then starts Print.exe. T1 to T4 are first
    ''' filled from the list columns. When the account still exists, T3 and T4 are overwritten with
    ''' its address and city, and more account fields are added. N1 stores the list index, so
    ''' checking rows 0 and 3 gives N1 values 0 and 3.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The table is emptied first, so Print.exe sees only the rows from this run.
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim RsPrint As DAO.Recordset
        RsPrint = cnDAOPrinting.OpenRecordset("Select * From [Printing]", , )
        Dim RsAddress As DAO.Recordset
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From [Company]", , )
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked = True Then
                RsPrint.AddNew()
                RsPrint.Fields("T1").Value = Lv1.Items(I).SubItems(1).Text
                RsPrint.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
                RsPrint.Fields("T3").Value = Lv1.Items(I).SubItems(3).Text
                RsPrint.Fields("T4").Value = Lv1.Items(I).SubItems(4).Text
                ' The account is looked up again by the AccountID in column 0, because the list
                ' does not hold the address or extra fields.
                RsAddress = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(Lv1.Items(I).Text) & "", , )
                If RsAddress.EOF = False Then
                    RsPrint.Fields("T3").Value = RsAddress.Fields("address").Value & ""
                    RsPrint.Fields("T4").Value = RsAddress.Fields("city").Value & ""
                    RsPrint.Fields("T5").Value = RsAddress.Fields("mobile").Value & ""
                    RsPrint.Fields("T6").Value = RsAddress.Fields("PartyCode").Value & ""
                    RsPrint.Fields("T7").Value = RsAddress.Fields("OT11").Value & ""
                    RsPrint.Fields("T8").Value = RsAddress.Fields("OT12").Value & ""
                    RsPrint.Fields("T9").Value = RsAddress.Fields("OT13").Value & ""
                    RsPrint.Fields("T10").Value = RsAddress.Fields("OT14").Value & ""
                    RsPrint.Fields("T11").Value = RsAddress.Fields("OT15").Value & ""
                    RsPrint.Fields("T12").Value = RsAddress.Fields("OT16").Value & ""
                    RsPrint.Fields("T13").Value = RsAddress.Fields("ON5").Value & ""
                    RsPrint.Fields("T14").Value = RsAddress.Fields("OT5").Value & ""
                    RsPrint.Fields("T18").Value = RsAddress.Fields("city").Value & ""
                    RsPrint.Fields("N2").Value = RsAddress.Fields("OpBal").Value & ""
                    RsPrint.Fields("T19").Value = RsAddress.Fields("AnnualDR").Value & ""
                    RsPrint.Fields("ON1").Value = RsAddress.Fields("ON1").Value & ""
                    RsPrint.Fields("ON2").Value = RsAddress.Fields("ON2").Value & ""
                    RsPrint.Fields("ON3").Value = RsAddress.Fields("ON3").Value & ""
                    RsPrint.Fields("ON4").Value = RsAddress.Fields("ON4").Value & ""
                    RsPrint.Fields("ON5").Value = RsAddress.Fields("ON5").Value & ""
                End If
                RsAddress.Close()
                Dim AccountBal As Double : AccountBal = 0
                ' GetTempAccountBal is given the AccountID and today's date in dd-MMM-yy format.
                AccountBal = GetTempAccountBal(Val(Lv1.Items(I).Text), Format(Now, "dd-MMM-yy"))
                ' A positive balance prints as Dr. A zero or negative balance prints as Cr with
                ' the sign flipped. For example, -250 gives "(Bal. = 250.00 Cr.)" and 0 gives
                ' "(Bal. = 0.00 Cr.)".
                If Val(AccountBal) > 0 Then RsPrint.Fields("T17").Value = "(Bal. = " & Format(Val(AccountBal), "0.00") & " Dr.)" Else RsPrint.Fields("T17").Value = "(Bal. = " & Format(-Val(AccountBal), "0.00") & " Cr.)"
                RsPrint.Fields("T16").Value = "ADDRESS BOOK"
                RsPrint.Fields("N1").Value = Val(I)
                ' Rs stays on the first Company row, so every printed row carries the same company
                ' header.
                RsPrint.Fields("C1").Value = Rs.Fields("CompanyName").Value
                RsPrint.Fields("C2").Value = Rs.Fields("address").Value
                RsPrint.Fields("C3").Value = Rs.Fields("Address2").Value
                RsPrint.Fields("C4").Value = Rs.Fields("city").Value
                RsPrint.Fields("C5").Value = Rs.Fields("phone").Value
                RsPrint.Fields("C6").Value = Rs.Fields("mobile").Value
                RsPrint.Update()
            End If
        Next
        RsPrint.Close()
        Rs.Close()
        ' The report file is passed to Print.exe through Path.OT7, not as a command-line argument.
        cnDAOPrinting.Execute("Update Path Set OT7='\AddressBook.rpt'")
        ' Waits 400 milliseconds after the Path update before Print.exe is started.
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    ''' <summary>
    ''' Builds a new Excel workbook with a header row and one row per account, ordered by name,
    ''' starting at row 2. The column order matches what GetImportAccount reads, so an exported
    ''' sheet can be imported again. Column 6 is always left blank.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Dim oApp As New Microsoft.Office.Interop.Excel.Application
        Dim oBk As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        oBk = oApp.Workbooks.Add
        oSheet = oBk.Sheets("sheet1")
        With oSheet
            .Cells(1, 1) = "Farmer Name"
            .Cells(1, 2) = "Code"
            .Cells(1, 3) = "Name In Regional Language"
            .Cells(1, 4) = "Opening Balance"
            .Cells(1, 5) = "Mobile"
            .Cells(1, 6) = "Photo Path"
            .Cells(1, 7) = "BM Rate"
            .Cells(1, 8) = "BM Rate Per"
            .Cells(1, 9) = "CM Rate"
            .Cells(1, 10) = "CM Rate Per"
            .Cells(1, 11) = "BM CLR"
            .Cells(1, 12) = "CM CLR"
            .Cells(1, 13) = "Address"
            .Cells(1, 14) = "City / Village"
            .Cells(1, 15) = "Age"
            .Cells(1, 16) = "Gender"
            .Cells(1, 17) = "Caste"
            .Cells(1, 18) = "Bank"
            .Cells(1, 19) = "Bank Account No."
            .Cells(1, 20) = "IFSC Code"
            .Cells(1, 21) = "MICR Code"
            .Cells(1, 22) = "ID Proof Card No."
            Dim RsExport As DAO.Recordset
            RsExport = cnDao.OpenRecordset("Select * From Account Order By AccountName", , )
            For MyI As Integer = 1 To RsExport.RecordCount
                ' The inner loop walks the recordset and raises MyI itself, so each record lands
                ' on the next sheet row.
                Do While RsExport.EOF = False
                    .Cells(MyI + 1, 1) = RsExport.Fields("AccountName").Value & ""
                    .Cells(MyI + 1, 2) = RsExport.Fields("PartyCode").Value & ""
                    .Cells(MyI + 1, 3) = RsExport.Fields("PrintName").Value & ""
                    .Cells(MyI + 1, 4) = RsExport.Fields("OpBal").Value & ""
                    .Cells(MyI + 1, 5) = RsExport.Fields("mobile").Value & ""
                    .Cells(MyI + 1, 6) = ""
                    .Cells(MyI + 1, 7) = RsExport.Fields("ON1").Value & ""
                    .Cells(MyI + 1, 8) = RsExport.Fields("OT1").Value & ""
                    .Cells(MyI + 1, 9) = RsExport.Fields("ON2").Value & ""
                    .Cells(MyI + 1, 10) = RsExport.Fields("OT2").Value & ""
                    .Cells(MyI + 1, 11) = RsExport.Fields("ON3").Value & ""
                    .Cells(MyI + 1, 12) = RsExport.Fields("ON4").Value & ""
                    .Cells(MyI + 1, 13) = RsExport.Fields("address").Value & ""
                    .Cells(MyI + 1, 14) = RsExport.Fields("city").Value & ""
                    .Cells(MyI + 1, 15) = RsExport.Fields("ON5").Value & ""
                    .Cells(MyI + 1, 16) = RsExport.Fields("OT5").Value & ""
                    .Cells(MyI + 1, 17) = RsExport.Fields("OT11").Value & ""
                    .Cells(MyI + 1, 18) = RsExport.Fields("OT12").Value & ""
                    .Cells(MyI + 1, 19) = RsExport.Fields("OT13").Value & ""
                    .Cells(MyI + 1, 20) = RsExport.Fields("OT14").Value & ""
                    .Cells(MyI + 1, 21) = RsExport.Fields("OT15").Value & ""
                    .Cells(MyI + 1, 22) = RsExport.Fields("OT16").Value & ""
                    MyI = MyI + 1
                    RsExport.MoveNext()
                Loop
                RsExport.Close()
            Next
        End With
        ' Excel becomes visible only after every cell is written. The workbook is left unsaved for
        ' the user.
        oApp.Visible = True
    End Sub

    ''' <summary>
    ''' Toggles the SMS panel; lblClose and Escape can also hide it.
    ''' </summary>
    Private Sub cmdSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSMS.Click
        If fraSMS.Visible = True Then
            fraSMS.Visible = False
        Else
            fraSMS.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Has no Handles clause and runs only when txtMessage_TextChanged calls it. It counts
    ''' 160-character blocks into lblSMS. For length 200, indices 0 to 159 set 1 and 160 to 200 set
    ''' 2, so the result is 2. A length of exactly 160 also gives 2, and length 0 gives 1. Any
    ''' length of 1440 or more gives 10.
    ''' </summary>
    Private Sub Timer1_Timer()
        lblSMS.Text = 0
        ' Str adds a leading space and Val strips it again, which leaves the plain character count
        ' as the loop bound.
        For I As Integer = 0 To Val(Str(Len(txtMessage.Text)))
            If I < 160 Then
                lblSMS.Text = 1
            ElseIf Val(Str(Len(txtMessage.Text))) >= 160 And I <= 319 Then
                lblSMS.Text = 2
            ElseIf Val(Str(Len(txtMessage.Text))) >= 320 And I <= 479 Then
                lblSMS.Text = 3
            ElseIf Val(Str(Len(txtMessage.Text))) >= 480 And I <= 639 Then
                lblSMS.Text = 4
            ElseIf Val(Str(Len(txtMessage.Text))) >= 640 And I <= 799 Then
                lblSMS.Text = 5
            ElseIf Val(Str(Len(txtMessage.Text))) >= 800 And I <= 959 Then
                lblSMS.Text = 6
            ElseIf Val(Str(Len(txtMessage.Text))) >= 960 And I <= 1119 Then
                lblSMS.Text = 7
            ElseIf Val(Str(Len(txtMessage.Text))) >= 1120 And I <= 1279 Then
                lblSMS.Text = 8
            ElseIf Val(Str(Len(txtMessage.Text))) >= 1280 And I <= 1439 Then
                lblSMS.Text = 9
            ElseIf Val(Str(Len(txtMessage.Text))) >= 1440 Then
                lblSMS.Text = 10
            End If
        Next
    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        ' Str puts a leading space before non-negative numbers, so 42 characters shows as " 42".
        lblLength.Text = Str(Len(txtMessage.Text))
        Timer1_Timer()
    End Sub

    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        fraSMS.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the first selected row's AccountID in LyEdit, then shows frmAccount, then calls
    ''' LvEditAccount, which runs after the form is shown.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems.Item(0).SubItems(0).Text)
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
            LvEditAccount()
        End If
    End Sub
    ''' <summary>
    ''' Finds the next free AccountID as Max(AccountID) + 1 and writes it into txtAccountID, which
    ''' GetImportAccount then reads. An empty table returns Null, which is treated as 0, so the
    ''' first ID is 1; a maximum of 57 gives 58. On error it shows the message and returns "Catch".
    ''' </summary>
    Private Function AccountIDA()
        Try
            Dim NullValue As DBNull = DBNull.Value
            Dim Rs As DAO.Recordset
            Rs = cnDao.OpenRecordset("select Max(AccountID)as a From [Account]", , )
            If Rs.EOF = False Then
                txtAccountID.Text = IIf(Rs.Fields(0).Value Is NullValue, 0, Rs.Fields(0).Value) + 1
            End If
            Rs.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ' Clearing FileName first means a cancelled dialog leaves it empty, so nothing is
        ' imported.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Filter = "Excel files |*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ' The path travels to GetImportAccount through txtPath.
            txtPath.Text = OpenFileDialog1.FileName
            GetImportAccount()
            MsgBox("Records sucessfully fetched")
            Lv1Load()
        End If
    End Sub
    ''' <summary>
    ''' Opens the chosen file through late-bound Excel and reads sheet 1 from row 2 down. Each row
    ''' deletes any account with the same PartyCode and inserts a new record with a fresh AccountID.
    ''' Importing the same code twice therefore replaces the account, and its AccountID changes.
    ''' There is no Catch, so an error reaches the caller after Excel is shut down.
    ''' </summary>
    Public Function GetImportAccount()
        Dim ObjApp As Object
        Dim ObjBook As Object
        Dim ObjSheets As Object

        Dim i As Integer
        ObjApp = CreateObject("Excel.Application") 'opens the EXCEL file. 


        Try
        ObjBook = ObjApp.Workbooks.Open(txtPath.Text)
        ObjSheets = ObjBook.worksheets(1) 'opens the sheet 1 of thefile 
        Dim sTable As New DataTable
        sTable.TableName = "Sheet1"

        i = 2
        ' Import stops at the first row whose name cell is empty, even if rows further down hold
        ' data.
        While ObjSheets.Cells(i, 1).Value <> ""

            ' The next ID is recomputed for each row, so it already counts the row inserted just
            ' before.
            AccountIDA()
            ' Val reads the leading number, so a code cell such as "12A" becomes 12, and it is
            ' matched without quotes as a number.
            cnDao.Execute("Delete * From [Account] Where [PartyCode]=" & "" & Val(ObjSheets.Cells(i, 2).Value) & "")
            Dim Rs As DAO.Recordset
            Rs = cnDao.OpenRecordset("Select * From Account Order By AccountID", , )
            Rs.AddNew()
            Rs.Fields("AccountID").Value = Val(txtAccountID.Text)
            Rs.Fields("AccountName").Value = ObjSheets.Cells(i, 1).Value & ""
            Rs.Fields("PrintName").Value = ObjSheets.Cells(i, 3).Value & ""
            Rs.Fields("address").Value = ObjSheets.Cells(i, 13).Value & ""
            Rs.Fields("city").Value = ObjSheets.Cells(i, 14).Value & ""
            Rs.Fields("OpBal").Value = Val(ObjSheets.Cells(i, 4).Value)
            ' A blank cell in column 8 or 10 stores "Fat" instead of an empty string.
            If ObjSheets.Cells(i, 8).Value = "" Then Rs.Fields("OT1").Value = "Fat" Else Rs.Fields("OT1").Value = ObjSheets.Cells(i, 8).Value & ""
            If ObjSheets.Cells(i, 10).Value = "" Then Rs.Fields("OT2").Value = "Fat" Else Rs.Fields("OT2").Value = ObjSheets.Cells(i, 10).Value & ""
            Rs.Fields("OT5").Value = ObjSheets.Cells(i, 16).Value & ""
            Rs.Fields("ON1").Value = Val(ObjSheets.Cells(i, 7).Value)
            Rs.Fields("ON2").Value = Val(ObjSheets.Cells(i, 9).Value)
            Rs.Fields("ON3").Value = Val(ObjSheets.Cells(i, 11).Value)
            Rs.Fields("ON4").Value = Val(ObjSheets.Cells(i, 12).Value)
            Rs.Fields("ON5").Value = Val(ObjSheets.Cells(i, 15).Value)
            Rs.Fields("PartyCode").Value = Val(ObjSheets.Cells(i, 2).Value)
            Rs.Fields("mobile").Value = ObjSheets.Cells(i, 5).Value & ""

            Rs.Fields("OT11").Value = ObjSheets.Cells(i, 17).Value & ""
            Rs.Fields("OT12").Value = ObjSheets.Cells(i, 18).Value & ""
            Rs.Fields("OT13").Value = ObjSheets.Cells(i, 19).Value & ""
            Rs.Fields("OT14").Value = ObjSheets.Cells(i, 20).Value & ""
            Rs.Fields("OT15").Value = ObjSheets.Cells(i, 21).Value & ""
            Rs.Fields("OT16").Value = ObjSheets.Cells(i, 22).Value & ""

            ' Sheet column 6, headed Photo Path in the export, is stored in OM1.
            Rs.Fields("OM1").Value = ObjSheets.Cells(i, 6).Value & ""
            Rs.Update()
            Rs.Close()
            i += 1
        End While
        Finally
            ' This runs even when a row fails. ObjBook is Nothing only if Open itself threw, and
            ' the workbook is closed without saving.
            If ObjBook IsNot Nothing Then ObjBook.Close(False)
            ObjApp.Quit()
        End Try

    End Function
    ''' <summary>
    ''' Needs two confirmations: Yes to the prompt, then typing the exact string asked for. A
    ''' checked account is deleted only when recordentry returns True, meaning no Voucher row uses
    ''' it. Other accounts are kept without notice, and the success message shows either way.
    ''' </summary>
    Private Sub cmdBulkDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBulkDelete.Click
        Dim Res As MsgBoxResult : Res = MsgBox("Are you sure to delete these accounts", vbQuestion + vbYesNo)
        If Res = vbYes Then
            Dim Cap As String : Cap = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If Cap = "123456789" Then
                Dim I As Integer
                For I = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(I).Checked = True Then
                        If recordentry(Val(Lv1.Items(I).Text)) = False Then
                        Else
                            cnDao.Execute("Delete * From [Account] Where [AccountID]=" & Val(Lv1.Items(I).Text) & "")
                        End If
                    End If
                Next
                MsgBox("Selected accounts are Deleted Sucessfully", vbInformation)
                Lv1Load()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when no Voucher row has this AccountID. Otherwise the function value is
    ''' never set and stays False.
    ''' </summary>
    Function recordentry(ByVal GetAccountID As Integer) As Boolean
        Dim Rs As DAO.Recordset : Rs = cnDao.OpenRecordset("select * from [Voucher] where [AccountID] =" & Val(GetAccountID) & "")
        If Rs.EOF = False Then
        Else
            recordentry = True
        End If
        Rs.Close()
    End Function

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' For each checked row with a mobile number, builds the request from the three SMSAPIPart
    ''' values, the mobile and the message, and calls postdata once. The message is percent-encoded,
    ''' so "Hi &amp; bye" becomes "Hi%20%26%20bye". The mobile is inserted as it is.
    ''' </summary>
    Private Sub cmdSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendSMS.Click
        For I As Integer = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked And Lv1.Items(I).SubItems(5).Text <> "" Then postdata(SMSAPIPart1 & SMSAPIPart2 & Lv1.Items(I).SubItems(5).Text & SMSAPIPart3 & Uri.EscapeDataString(txtMessage.Text), "")
        Next
    End Sub
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged

    End Sub

    ''' <summary>
    ''' Handles Click, not CheckedChanged. Every currently loaded row gets the same check state as
    ''' the box, so rows hidden by the search filter are not touched.
    ''' </summary>
    Private Sub chkSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.Click
        If chkSelectAll.Checked = True Then
            Dim Counter As Integer
            For Counter = 0 To Lv1.Items.Count - 1
                Lv1.Items(Counter).Checked = True
            Next
        Else
            Dim Counter As Integer
            For Counter = 0 To Lv1.Items.Count - 1
                Lv1.Items(Counter).Checked = False
            Next

        End If

    End Sub

    Private Sub cmdWhatsapp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWhatsapp.Click

    End Sub
End Class
