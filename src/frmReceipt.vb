' Receipt-entry form: the user picks a party by code, name or mobile, then enters an amount and a
' narration. Saving writes one Voucher row and one credit Tran row through cnDao and fills the
' Printing table. It may then send an SMS over HTTP and queue a WhatsApp message for wa.exe. Load
' reads the date range, the voucher-number lock, the message flags and past narrations, and later
' handlers read the flags and the party mobile from form fields. cmdSave.Text is the mode switch:
' "&Save" means a new entry, and any other caption means the current VoucherID is deleted and
' written again. Lv1 lists the receipts for the date in dtpDate.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text.RegularExpressions

Imports CRAXDDRT

Public Class frmReceipt
    ''' <summary>
    ''' Set once at load by GetSMSEntryOptions: a null ON2 becomes 0, otherwise the ON2 value is
    ''' kept. cmdSave tests GetSMSTemp against 1 and GetWhatsappSMSTemp through Val against 1.
    ''' </summary>
    Dim GetSMSTemp, GetMessageTemplate, GetWhatsappSMSTemp As String
    Dim GetSendMessage As String
    ''' <summary>
    ''' Filled by GetAccountID1 during each save and never reset by Clean. If an account lookup
    ''' finds no row, the previous party's number stays here.
    ''' </summary>
    Dim GetPartyMobileNo As String
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    ''' <summary>
    ''' Called once from frmReceipt_Load. A VatJournal row whose OT2 is null counts as an SMS row.
    ''' An empty result leaves both flags unset, so neither message is sent.
    ''' </summary>
    Public Function GetSMSEntryOptions()
        Dim RsEntry As DAO.Recordset
        RsEntry = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Receipt') And (OT2 Is Null OR OT2='SMS')")
        Do While Not RsEntry.EOF
            ' A null ON2 becomes 0. Of the SMS rows, the last one returned sets the flag. The
            ' second query does the same for the WhatsApp rows only.
            GetSMSTemp = IIf(RsEntry!ON2.Value Is NULL, 0, RsEntry!ON2.Value)
            RsEntry.MoveNext()
        Loop
        RsEntry.Close()
        RsEntry = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Receipt') And (OT2='Whatsapp')")
        Do While Not RsEntry.EOF
            GetWhatsappSMSTemp = IIf(RsEntry!ON2.Value Is NULL, 0, RsEntry!ON2.Value)
            RsEntry.MoveNext()
        Loop
        RsEntry.Close()
    End Function

    Private Sub frmReceipt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The order matters: datepickaa sets the Min/Max range before maxdaterecord sets today's date.
    ''' If today falls outside the financial year, that assignment error is skipped by On Error
    ''' Resume Next.
    ''' </summary>
    Private Sub frmReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        With Lv1.Columns
            ' The zero-width first column hides the VoucherID. Delete and edit still read it from
            ' the item text.
            .Add("VoucherID", 0)
            .Add("Entry No.", 80, HorizontalAlignment.Center)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer Name", 400)
            .Add("Receipt Amt", 200, HorizontalAlignment.Right)
            .Add("Notes", 200)
        End With

        lblBackColor()
        datepickaa()
        maxdaterecord()
        GetSMSEntryOptions()
        LoadAllRemaks()
        ' English keeps the designer captions; any other language is relabelled from LanguagePack.
        If GetLanguageName = "English" Then

        Else
            GetlblUnicode()
        End If
    End Sub
    ''' <summary>
    ''' Scans the SMS rows, and the last row with ON2 = 1 supplies the template from OM1. If no row
    ''' qualifies, GetMessageTemplate keeps whatever it held before.
    ''' </summary>
    Public Function GetSMSTempEntryWise()
        Dim RsEntry As DAO.Recordset
        RsEntry = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Receipt') And (OT2 Is Null OR OT2='SMS')")
        Do While Not RsEntry.EOF
            If IIf(RsEntry!ON2.Value Is NULL, 0, RsEntry!ON2.Value) = 1 Then
                GetMessageTemplate = RsEntry!OM1.Value & ""
            End If
            RsEntry.MoveNext()
        Loop
        RsEntry.Close()
    End Function
    Public Function GetSendPartySMS()
        GetSMSTempEntryWise()
        ' Placeholders are replaced literally with binary (case-sensitive) matching. For example,
        ' with the template "Rcpt {Receipt No.} Rs {Receipt Amount}", voucher 12 and amount 500,
        ' the message becomes "Rcpt 12 Rs 500".
        GetSendMessage = Replace(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
        GetSendMessage = Replace(GetSendMessage, "{Party Name}", lblFarmerName.Text)
        GetSendMessage = Replace(GetSendMessage, "{Receipt No.}", txtVchNo.Text)
        GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
        GetSendMessage = Replace(GetSendMessage, "{Receipt Amount}", txtAmount.Text)
        GetSendMessage = Replace(GetSendMessage, "{Remarks}", cboShortNarration.Text)
        Dim GetOffAmount As Double
        ' Balance is taken as of the voucher date. A positive value is shown as debit, and zero or
        ' a negative value as credit with the sign removed. For example, -250 becomes "250.00"
        ' followed by GetBalancePrint("c").
        GetOffAmount = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        Dim GetPartyBalance As String
        If Val(GetOffAmount) > 0 Then
            GetPartyBalance = Format(Val(GetOffAmount), "0.00") & GetBalancePrint("d")
        Else
            GetPartyBalance = Format(-Val(GetOffAmount), "0.00") & GetBalancePrint("c")
        End If
        GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetPartyBalance)
        GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

        ' When no mobile is cached yet, the account is re-read by AccountID. lblMobile is then
        ' used as the number, not the value GetAccountID1 stored.
        If GetPartyMobileNo = "" Then
            GetAccountID1()
            GetPartyMobileNo = lblMobile.Text
        End If

        ' The mobile number is placed between SMSAPIPart2 and SMSAPIPart3 as-is. Only the message
        ' text is percent-encoded, so spaces and "&" in it cannot split the query.
        Dim GeSendSMSSPartyAPIPartPath As String = SMSAPIPart1 & SMSAPIPart2 & GetPartyMobileNo & SMSAPIPart3 & Uri.EscapeDataString(GetSendMessage & "")

        Dim GetSpartyResult As String = postdata(GeSendSMSSPartyAPIPartPath, "")
    End Function
    ''' <summary>
    ''' Every LanguagePack row for the current language is checked against each caption key
    ''' independently. That lets one key such as "Code", "Amount" or "Notes / Remarks / Narration"
    ''' relabel both a label and a list column. Any exception returns "Catch" and leaves the
    ''' captions set so far in place; Load ignores the return value.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim RsEntry As DAO.Recordset
            RsEntry = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & GetLanguageName & "'")
            Do While Not RsEntry.EOF
                If RsEntry!LabelText.Value = "Payment" Then
                    lblHeader.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Code" Then
                    lblCodeName.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Date" Then
                    lblFromDate.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Total Amount" Then
                    lblTotAmtName.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Amount" Then
                    lblAmountName.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Notes / Remarks / Narration" Then
                    lblNotesName.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Close" Then
                    cmdClose.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Vch No." Then
                    ' Column indexes 1 to 5 follow the order the columns were added in
                    ' frmReceipt_Load. Reordering those columns would relabel the wrong headers.
                    Lv1.Columns.Item(1).Text = RsEntry!LanguageText.Value & ""
                    lblVchNoName.Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Code" Then
                    Lv1.Columns.Item(2).Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Farmer" Then
                    Lv1.Columns.Item(3).Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Amount" Then
                    Lv1.Columns.Item(4).Text = RsEntry!LanguageText.Value & ""
                End If
                If RsEntry!LabelText.Value = "Notes / Remarks / Narration" Then
                    Lv1.Columns.Item(5).Text = RsEntry!LanguageText.Value & ""
                End If
                RsEntry.MoveNext()
            Loop
            RsEntry.Close()
        Catch ex As Exception
            Return "Catch"
        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' When FinancialYear has several rows, the last row read sets the range. A failing MinDate or
    ''' MaxDate assignment is skipped by On Error Resume Next, leaving the earlier bound in place.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim RsYear As DAO.Recordset
        RsYear = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While (Not RsYear.EOF)
            dtpDate.MinDate = RsYear!StartDate.Value
            dtpDate.MaxDate = RsYear!EndDate.Value
            RsYear.MoveNext()
        End While
        RsYear.Close()
    End Function

    ''' <summary>
    ''' The next number is the highest Receipt VchNo plus one, with a null maximum (no receipts yet)
    ''' treated as 0. For example, a maximum of 41 gives 42, and an empty table gives 1.
    ''' </summary>
    Public Function GetVchNo()
        Dim Rs As DAO.Recordset
        Dim InDs As DBNull = DBNull.Value
        Rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Receipt')")
        If Rs.EOF = False Then txtVchNo.Text = IIf(Rs.Fields(0).Value Is InDs, 0, Rs.Fields(0).Value) + 1
        Rs.Close()
    End Function
    ''' <summary>
    ''' VoucherID is numbered across all voucher types, unlike VchNo, which counts Receipt vouchers
    ''' only. This runs only for new entries; an edit reuses the loaded VoucherID.
    ''' </summary>
    Public Function ida()
        Dim Rs As DAO.Recordset
        Dim InDs As DBNull = DBNull.Value
        Rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If Rs.EOF = False Then txtVoucherID.Text = IIf(Rs.Fields(0).Value Is InDs, 0, Rs.Fields(0).Value) + 1
        Rs.Close()
    End Function

    Private Function lblBackColor()
        lblFarmerName.BackColor = Color.White
        lblMobile.BackColor = Color.White
        lblPrintName.BackColor = Color.White
        lblBalance.BackColor = Color.White
    End Function

    ''' <summary>
    ''' Options row ON35 = 1 locks the voucher number field. With several Options rows, the last one
    ''' decides.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Dim InDs As DBNull = DBNull.Value
        dtpDate.Value = Today
        Rs = cnDao.OpenRecordset("Select * From Options")
        While Not Rs.EOF
            If IIf(Rs.Fields("ON35").Value Is InDs, 0, Rs.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True
            Else
                txtVchNo.ReadOnly = False
            End If
            Rs.MoveNext()
        End While
        Rs.Close()
    End Function

    ''' <summary>
    ''' Checks run in order: party code present, then (new entries only) that the code exists, then
    ''' a non-zero amount. Each failure returns focus to the offending field.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo ErrHandler


        If txtPartyCode.Text = "" Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
            txtPartyCode.Focus()
            Exit Sub
        End If
        ' GetPickAccountName returns True only when no active account matches. On a match it falls
        ' through and returns the default False.
        If cmdSave.Text = "&Save" AndAlso GetPickAccountName() = True Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
            txtPartyCode.Focus()
            Exit Sub
        End If

        ' Val reads leading digits only, so "abc" gives 0 and is rejected, while "12abc" is
        ' accepted as 12.
        If Val(txtAmount.Text) = 0 Then
            MsgBox("Enter Amount", MsgBoxStyle.Information, "")
            txtAmount.Focus()
            Exit Sub
        End If
        ' An edit deletes the voucher's Tran and Voucher rows and then re-inserts them under the
        ' same VoucherID below.
        If cmdSave.Text = "&Save" Then
            ida()
        Else
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")

        End If
        ' Refreshes GetPartyMobileNo from the account before the SMS and WhatsApp checks further
        ' down.
        GetAccountID1()

        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        Rs.AddNew()
        Rs("VoucherID").Value = Val(txtVoucherID.Text)
        Rs("TransactionType").Value = txtTranType.Text
        Rs("VchNo").Value = Val(txtVchNo.Text)
        ' Date is written as a dd-MMM-yy string, while Lv1Load and the navigation buttons query it
        ' with #yyyy-MM-dd# literals.
        Rs("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        Rs("AccountID").Value = Val(txtAccountID.Text)
        Rs("AccountName").Value = lblFarmerName.Text
        Rs("LongNarration").Value = cboShortNarration.Text
        Rs("PartyCode").Value = txtPartyCode.Text
        Rs("TotalAmount").Value = Val(txtAmount.Text)
        Rs.Update()
        Rs.Close()

        ' One Tran row per receipt, marked DC "C". Amount holds the positive value and Amount1 its
        ' negation, so 500 is stored as 500 and -500. ON6 repeats the VchNo.
        Rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
        Rs.AddNew()
        Rs("VoucherID").Value = Val(txtVoucherID.Text)
        Rs("TranType").Value = txtTranType.Text
        Rs("PartyCode").Value = txtPartyCode.Text
        Rs("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        Rs("AccountID").Value = Val(txtAccountID.Text)
        Rs("AccountName").Value = lblFarmerName.Text
        Rs("Amount").Value = Val(txtAmount.Text)
        Rs("Amount1").Value = -Val(txtAmount.Text)
        Rs("DC").Value = "C"
        Rs("ShortNarration").Value = cboShortNarration.Text
        Rs("ON6").Value = Val(txtVchNo.Text)
        Rs("OT20").Value = "Receipt"
        Rs.Update()
        Rs.Close()

        ' Must run before Clean, because it reads the party, amount and narration straight from
        ' the controls.
        GetPrintRecord()


        ' SMS needs the network, the SMS flag equal to 1 and a known mobile. The WhatsApp branch
        ' below does not check the network, only the number and its own flag.
        If My.Computer.Network.IsAvailable = True Then
            If GetSMSTemp = 1 Then
                If GetPartyMobileNo = "" Then
                Else
                    GetSendPartySMS()
                End If
            End If
        End If
        If GetPartyMobileNo = "" Then
        Else

            If Val(GetWhatsappSMSTemp) = 1 Then
                GetSendDirectWhatsApp()
            End If
        End If

        ' Clean keeps the current date, so Lv1Load shows the same day including the entry just
        ' saved.
        MsgBox("Receipt Entry Saved", MsgBoxStyle.Information, "")
        Clean()
        Lv1Load()
        Exit Sub
' Any failing step in the handler jumps here. The form is not cleared, so the entered values stay
' on screen.
ErrHandler:

        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Resetting cmdSave.Text to "&amp;Save" is what returns the form to new-entry mode. The date,
    ''' AccountID and party labels are left as they were.
    ''' </summary>
    Public Function Clean()
        txtVchNo.Text = ""
        txtPartyCode.Text = ""
        cboShortNarration.Text = ""
        txtAmount.Text = ""
        cmdSave.Text = "&Save"
        GetVchNo()
        txtPartyCode.Focus()
    End Function

    ''' <summary>
    ''' Builds one row per Receipt voucher on the picked date, newest VchNo first. The party code
    ''' comes from Account and the amount from the first Tran row of that voucher.
    ''' </summary>
    Public Function Lv1Load()
        Dim Rs1 As DAO.Recordset
        Dim inds As DBNull = DBNull.Value

        Dim itmX As ListViewItem
        ' Jet date literals in #yyyy-MM-dd# form are read the same way whatever the regional
        ' settings.
        Rs1 = cnDao.OpenRecordset("Select * From Voucher Where Date =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And TransactionType In ('Receipt') Order By VchNo Desc")
        Lv1.Items.Clear()
        Do While Not Rs1.EOF
            itmX = Lv1.Items.Add(Rs1("VoucherID").Value)
            itmX.SubItems.Add(Rs1("VchNo").Value & "")
            Dim RsA As DAO.Recordset
            RsA = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Rs1("AccountID").Value & "")
            If RsA.EOF = False Then itmX.SubItems.Add(RsA("PartyCode").Value & "") Else itmX.SubItems.Add("")
            RsA.Close()
            itmX.SubItems.Add(Rs1("AccountName").Value & "")
            Dim RsT As DAO.Recordset
            RsT = cnDao.OpenRecordset("Select * From Tran Where VoucherID=" & Rs1("VoucherID").Value & "")
            If RsT.EOF = False Then itmX.SubItems.Add(Format(IIf(RsT("Amount").Value Is inds, 0, RsT("Amount").Value), "0.00"))
            RsT.Close()
            itmX.SubItems.Add(Rs1("LongNarration").Value & "")
            Rs1.MoveNext()
        Loop
        Rs1.Close()

        Dim TotNoOfRows As Integer
        Dim i As Integer
        Dim j As Integer
        ' The total is the sum of column 4 (amount) over all rows. For example, rows of 500.00 and
        ' 250.00 give 750.
        txtTotalReceiptAmt.Text = 0
        j = Lv1.Items.Count - 1
        For i = 0 To j
            txtTotalReceiptAmt.Text = Val(txtTotalReceiptAmt.Text) + Val(Lv1.Items(i).SubItems(4).Text)
        Next i
        TotNoOfRows = Lv1.Items.Count

        ' Rows are shaded alternately: index 0 white, 1 AliceBlue, 2 white, and so on.
        For i = 0 To TotNoOfRows - 1
            If isEven(i) Then
                Lv1.Items(i).BackColor = System.Drawing.Color.White
            Else
                Lv1.Items(i).BackColor = System.Drawing.Color.AliceBlue
            End If
        Next
    End Function
    ''' <summary>
    ''' Tests the lowest bit, which also works for negative numbers: -3 And 1 is 1, so -3 is odd.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Same alternating shading as in Lv1Load but with caller-chosen colors, so index 0 gets c1.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    ''' <summary>
    ''' Pressing Enter is one way the list follows a typed date; dtpDate_ValueChanged itself does
    ''' nothing.
    ''' </summary>
    Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
            Lv1Load()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged

    End Sub

    ''' <summary>
    ''' In new-entry mode, each time the field gains focus the number is recomputed, replacing
    ''' anything typed into it.
    ''' </summary>
    Private Sub txtVchNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVchNo.GotFocus
        If cmdSave.Text = "&Save" Then GetVchNo()
    End Sub

    Private Sub txtVchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPartyCode.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A successful lookup moves focus to the amount field and shows the balance. F3 opens the
    ''' account form as an MDI child, and Down arrow moves into the suggestion list when it is
    ''' visible.
    ''' </summary>
    Private Sub txtPartyCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPartyCode.Text = "" Then
                txtPartyCode.Focus()
            Else
                If GetPickAccountName() = False Then
                    GetFarmerBalance()
                Else
                    MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
                    txtPartyCode.Focus()
                End If
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
        End If
        If e.KeyCode = Keys.Down Then
            If fraLv.Visible = True Then LvAccount.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each keystroke re-queries the suggestions. The panel is shown for non-empty text but is not
    ''' hidden here when the text is cleared.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(sender As Object, e As EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text <> "" Then fraLv.Visible = True
        LvAccountLoad()
    End Sub

    ''' <summary>
    ''' Prefix match on code, name or mobile using the Jet "*" wildcard, so "12" matches 12, 120 and
    ''' 1234. Quotes are doubled so a name like O'Neil stays inside the literal. Only accounts whose
    ''' ON7 is null or 0 are listed.
    ''' </summary>
    Public Function LvAccountLoad()
        Dim RsCust As DAO.Recordset
        Dim itmX As ListViewItem
        Dim SafeCode As String = Replace(txtPartyCode.Text, "'", "''")
        RsCust = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & SafeCode & "*' or AccountName Like '" & SafeCode & "*' or Mobile Like '" & SafeCode & "*') And (ON7 Is Null Or ON7=0)")
        LvAccount.Items.Clear()
        While Not RsCust.EOF
            itmX = LvAccount.Items.Add(RsCust("AccountID").Value)
            itmX.SubItems.Add(RsCust("AccountName").Value & "")
            itmX.SubItems.Add(RsCust("PartyCode").Value & "")
            itmX.SubItems.Add(RsCust("mobile").Value & "")
            RsCust.MoveNext()
        End While
        RsCust.Close()
    End Function
    ''' <summary>
    ''' The typed code is used without an added wildcard, so a match is only found for an exact code
    ''' or a pattern the user typed. Accounts whose ON7 is not null or 0 are treated as not found.
    ''' </summary>
    Public Function GetPickAccountName() As Boolean
        Dim Rs As DAO.Recordset
        Dim SafeCode As String = Replace(txtPartyCode.Text, "'", "''")
        Rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & SafeCode & "' And (ON7 Is Null Or ON7=0))")
        If Rs.EOF = False Then
            lblFarmerName.Text = Rs("AccountName").Value
            txtAccountID.Text = Rs("AccountID").Value
            lblPrintName.Text = Rs("PrintName").Value & ""
            lblMobile.Text = Rs("mobile").Value & ""
            ' Writing the stored code back can raise TextChanged, which shows fraLv and reloads
            ' the list. For that reason fraLv is hidden after this line.
            txtPartyCode.Text = Rs("PartyCode").Value
            fraLv.Visible = False
            txtAmount.Focus()
            Rs.Close()
        Else
            Rs.Close()
            Return True
        End If
    End Function
    ''' <summary>
    ''' Loads the party chosen from the suggestion list by AccountID. Unlike GetPickAccountName,
    ''' there is no ON7 filter here.
    ''' </summary>
    Public Function GetAccountID()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rs.EOF = False Then
            lblFarmerName.Text = Rs("AccountName").Value & ""
            txtAccountID.Text = Rs("AccountID").Value & ""
            lblPrintName.Text = Rs("PrintName").Value & ""
            lblMobile.Text = Rs("mobile").Value & ""
            txtPartyCode.Text = Rs("PartyCode").Value & ""
            fraLv.Visible = False
            txtAmount.Focus()
        End If
        Rs.Close()
    End Function
    ''' <summary>
    ''' Updates only GetPartyMobileNo. If no account row matches, the previous value is kept.
    ''' </summary>
    Public Function GetAccountID1()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rs.EOF = False Then
            GetPartyMobileNo = Rs("Mobile").Value & ""

        End If
        Rs.Close()
    End Function

    Private Sub LvAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If LvAccount.SelectedItems.Count > 0 Then
                ' The first column of a suggestion row holds the AccountID.
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same sign rule as the SMS balance: a balance of -250 shows "(Bal. = 250.00 Cr.)",
    ''' and 0 also shows as Cr.
    ''' </summary>
    Public Function GetFarmerBalance()
        Dim OffAmount As Double = 0
        OffAmount = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(OffAmount) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(OffAmount), "0.00") & " Dr.)"
        Else
            lblBalance.Text = "(Bal. = " & Format(-Val(OffAmount), "0.00") & " Cr.)"
        End If
    End Function
    Private Sub cboShortNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboShortNarration.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave.Focus()
        End If
    End Sub

    Private Sub cboShortNarration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShortNarration.SelectedIndexChanged

    End Sub

    Private Sub txtAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboShortNarration.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Column 0 of the clicked row holds the VoucherID. It is stored in LyEdit before
            ' LvEditReceipt is called.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditReceipt()
        End If
    End Sub

    Private Sub Lv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If Lv1.SelectedItems.Count > 0 Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox("Are you sure to delete this entry" & Chr(13) & "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & Chr(13) & "Code : " & Lv1.SelectedItems(0).SubItems(2).Text & Chr(13) & "Name : " & Lv1.SelectedItems(0).SubItems(3).Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete") = MsgBoxResult.Yes Then
                    ' After confirmation, the Tran rows are deleted before the Voucher row, both
                    ' matched by the hidden VoucherID, and then the list is reloaded.
                    cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    MsgBox("Entry has been deleted sucessfully", MsgBoxStyle.Information, "")
                    Lv1Load()
                End If
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Last jumps to the latest receipt date. First, Next and Prev follow the same pattern: with
    ''' receipts on the 1st, 5th and 9th and the 5th shown, Next gives the 9th and Prev gives the
    ''' 1st.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Receipt') Order By Date Desc")
        If Rs.EOF = False Then
            ' If the date cannot be assigned (for example, it lies outside the picker's range), On
            ' Error Resume Next skips it and Lv1Load lists the old date again.
            dtpDate.Value = Format(Rs("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Receipt') And Date >#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order By Date")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Receipt') And Date <#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order By Date Desc")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Receipt') Order By Date")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub
    ''' <summary>
    ''' The Printing table is emptied first, so it holds exactly this receipt's one row.
    ''' GetFarmerBalance runs before T13 so that the balance label matches the saved date.
    ''' </summary>
    Public Function GetPrintRecord()
        On Error GoTo ErrHandler
        cnDAOPrinting.Execute("Delete * From Printing")
        GetFarmerBalance()
        Dim Rs1, Rs2 As DAO.Recordset
        Dim rs7 As DAO.Recordset
        rs7 = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs2 = cnDao.OpenRecordset("Select * From [Company]")
        rs7.AddNew()
        rs7.Fields("T1").Value = lblFarmerName.Text
        rs7.Fields("T2").Value = lblPrintName.Text
        Rs1 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
        If Rs1.EOF = False Then
            rs7.Fields("T3").Value = Rs1("mobile").Value & ""
            rs7.Fields("T4").Value = Rs1("address").Value & ""
            rs7.Fields("T5").Value = Rs1("city").Value & ""
        End If
        Rs1.Close()
        rs7.Fields("T9").Value = dtpDate.Value
        rs7.Fields("T12").Value = txtVchNo.Text
        rs7.Fields("T13").Value = lblBalance.Text
        rs7.Fields("T15").Value = txtPartyCode.Text
        rs7.Fields("T19").Value = Format(Val(txtAmount.Text), "0.00")
        rs7.Fields("T30").Value = Format(Now, "hh:mm:ss tt")
        rs7.Fields("T34").Value = cboShortNarration.Text

        If Val(txtAmount.Text) <> 0 Then
            ' The amount in words goes to M7 only for a non-zero amount; otherwise M7 stays empty.
            rs7.Fields("M7").Value = NumberToText(Val(txtAmount.Text))
        End If
        ' Company details come from the first Company row. An empty Company table raises an error
        ' here, which reaches ErrHandler.
        rs7.Fields("C1").Value = Rs2.Fields("CompanyName")
        rs7.Fields("C2").Value = Rs2.Fields("address")
        rs7.Fields("C3").Value = Rs2.Fields("Address2")
        rs7.Fields("C4").Value = Rs2.Fields("city")
        rs7.Fields("C5").Value = Rs2.Fields("phone")
        rs7.Fields("C6").Value = Rs2.Fields("mobile")
        rs7.Update()
        rs7.Close()
        Rs2.Close()
        Exit Function
ErrHandler:

        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Empties the wa table in the local WaDB.mdb and takes the template from the last WhatsApp row
    ''' with ON2 = 1. After a Yes, it queues one message and starts wa.exe. The table is emptied
    ''' even when the user answers No.
    ''' </summary>
    Public Function GetSendDirectWhatsApp()
        Dim dba As Microsoft.Office.Interop.Access.Dao.Database
        dba = de.OpenDatabase(System.Windows.Forms.Application.StartupPath & "\wa\WaDB.mdb")
        dba.Execute("delete * from wa")
        Dim RsEntry As DAO.Recordset
        Dim GetWhatsAppMessage, GetPartyBalance, GetCheckNo, NoteCalulation, AmountTextOutputHead As String
        Dim GetOffAmount As Double
        RsEntry = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Receipt') And OT2='Whatsapp'")
        Do While Not RsEntry.EOF
            If IIf(RsEntry!ON2.Value Is NULL, 0, RsEntry!ON2.Value) = 1 Then
                GetWhatsAppMessage = RsEntry!OM1.Value & ""
            End If
            RsEntry.MoveNext()
        Loop
        RsEntry.Close()

        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            ' Same placeholders as the SMS, plus {Farmer Name} and {Mobile}. Both name
            ' placeholders take lblFarmerName.
            GetSendMessage = Replace(GetWhatsAppMessage, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
            GetSendMessage = Replace(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
            GetSendMessage = Replace(GetSendMessage, "{Receipt No.}", txtVchNo.Text)
            GetSendMessage = Replace(GetSendMessage, "{Mobile}", lblMobile.Text)
            GetSendMessage = Replace(GetSendMessage, "{Party Name}", lblFarmerName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Receipt Amount}", txtAmount.Text)
            GetSendMessage = Replace(GetSendMessage, "{Remarks}", cboShortNarration.Text)
            GetOffAmount = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
            If Val(GetOffAmount) > 0 Then
                GetPartyBalance = Format(Val(GetOffAmount), "0.00") & GetBalancePrint("d")
            Else
                GetPartyBalance = Format(-Val(GetOffAmount), "0.00") & GetBalancePrint("c")
            End If
            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetPartyBalance)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

            Dim objtext1 As Object
            objtext1 = "Slip has been Genrated to"
            ' "\n" here is the two characters backslash and n, since VB strings have no escape
            ' sequences.
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & GetSendMessage
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "From :-"
            objtext1 = objtext1 & "\n"
            Dim RsCompany As DAO.Recordset
            RsCompany = cnDao.OpenRecordset("Select * From Company")
            If RsCompany.EOF = False Then
                objtext1 = objtext1 & "*" & RsCompany!CompanyName.Value & "*"
                objtext1 = objtext1 & "\n"
                objtext1 = objtext1 & RsCompany!Address.Value & ""
                objtext1 = objtext1 & "\n"
                objtext1 = objtext1 & "Contact : " & "*" & RsCompany!City.Value & "*"
            End If
            RsCompany.Close()
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "\n"
            objtext1 = objtext1 & "Whatsapp Send Through :" & "MilkMan"
            objtext1 = objtext1 & "\n"

            Dim rs2 As DAO.Recordset
            rs2 = dba.OpenRecordset("Select * From Wa")
            rs2.AddNew()
            rs2("T1").Value = "N/A"
            ' The stored number is "91" followed by the party mobile.
            rs2("wanumber").Value = "91" & GetPartyMobileNo
            rs2("M1").Value = AmountTextOutputHead
            rs2("msg").Value = objtext1
            rs2.Update()
            rs2.Close()
            dba.Close()
            ' The row is written and the database closed before wa.exe is started, after a
            ' one-second pause.
            System.Threading.Thread.Sleep(1000)
            Process.Start(System.Windows.Forms.Application.StartupPath & "\wa\wa.exe")
        Else
            dba.Close()
        End If
    End Function
    ''' <summary>
    ''' Fills the narration drop-down and its autocomplete list with each distinct past
    ''' LongNarration for txtTranType. Errors are ignored and then cleared.
    ''' </summary>
    Public Function LoadAllRemaks()
        On Error Resume Next
        Dim RsNarration As DAO.Recordset
        RsNarration = cnDao.OpenRecordset("Select LongNarration From Voucher Where TransactionType='" & txtTranType.Text & "' Group By LongNarration Order By LongNarration")
        cboShortNarration.AutoCompleteCustomSource.Clear()
        cboShortNarration.Items.Clear()
        While Not RsNarration.EOF
            cboShortNarration.AutoCompleteCustomSource.Add(RsNarration!LongNarration.Value & "")
            cboShortNarration.Items.Add(RsNarration!LongNarration.Value & "")
            ' Runs on every pass, so the first narration in sort order ends up selected. With no
            ' rows, nothing is selected.
            cboShortNarration.SelectedIndex = 0
            RsNarration.MoveNext()
        End While
        RsNarration.Close()
        Err.Clear()
    End Function
End Class
