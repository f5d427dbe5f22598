''' <summary>
''' Windows form that records payment vouchers against party accounts through the shared DAO
''' connection. It also lists, edits and deletes those vouchers. On load it sets up the list
''' columns, reads the SMS and WhatsApp switches from VatJournal, limits the date picker to the
''' FinancialYear range, and fills the remarks combo. Typing a party code filters an account list,
''' and Enter resolves the account and shows its balance. Save writes one Voucher row and one debit
''' Tran row that share a VoucherID. It then sends messages if configured, writes a print row,
''' resets the inputs and reloads the day's list. Form-level fields and hidden text boxes
''' (txtAccountID, txtVoucherID) carry state between these steps.
''' </summary>
Public Class frmPayment
    Private Sub frmPayment_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Holds ON2 from the last SMS-type Payment row in VatJournal. cmdSave_Click compares it with 1
    ''' to decide whether an SMS is sent.
    ''' </summary>
    Private GetSMSTemp As String
    Private GetMessageTemplate As String
    ''' <summary>
    ''' Holds ON2 from the last WhatsApp-type Payment row. A value of 1 turns on the WhatsApp step
    ''' after saving.
    ''' </summary>
    Private GetWhatsappSMSTemp As String
    ''' <summary>
    ''' Shared output of GetSendPartySMS and GetSendDirectWhatsApp; each call overwrites the
    ''' previous message.
    ''' </summary>
    Private GetSendMessage As String
    ''' <summary>
    ''' Filled by GetAccountID and GetAccountID1. While it is empty, no SMS or WhatsApp is sent.
    ''' Clean does not reset it, and GetAccountID1 only overwrites it when the account row exists.
    ''' </summary>
    Private GetPartyMobileNo As String

    Private Crystal As CRAXDDRT.Application
    Private Report As CRAXDRT.Report

    ''' <summary>
    ''' Reads both messaging switches in two passes over VatJournal. With several matching rows the
    ''' last one read wins, and a NULL ON2 counts as 0. With no rows the field keeps its previous
    ''' value.
    ''' </summary>
    Public Function GetSMSEntryOptions()
        Dim Rs1 As DAO.Recordset
        ' A row whose OT2 is NULL is treated as an SMS row, the same as OT2 = 'SMS'.
        Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Payment') And (OT2 Is Null OR OT2='SMS')")
        Do While Not Rs1.EOF
            GetSMSTemp = IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value)
            Rs1.MoveNext()
        Loop
        Rs1.Close()

        Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Payment') And (OT2='Whatsapp')")
        Do While Not Rs1.EOF
            GetWhatsappSMSTemp = IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value)
            Rs1.MoveNext()
        Loop
        Rs1.Close()
    End Function

    Private Sub frmPayment_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            ' Width 0 hides the VoucherID column. Edit and delete read it back as the item text
            ' through SubItems(0).
            .Add("VoucherID", 0)
            .Add("Entry No.", 80, HorizontalAlignment.Center)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer Name", 400)
            .Add("Payment Amt", 200, HorizontalAlignment.Right)
            .Add("Notes", 200)
        End With

        lblBackColor()
        ' Must run before any save, since cmdSave_Click tests the switches this fills in.
        GetSMSEntryOptions()
        datepickaa()
        maxdaterecord()
        LoadAllRemaks()
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub

    ''' <summary>
    ''' Loads the SMS template text (OM1) into GetMessageTemplate. GetSendPartySMS calls it before
    ''' each send.
    ''' </summary>
    Public Function GetSMSTempEntryWise()
        Dim Rs1 As DAO.Recordset
        Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Payment') And (OT2 Is Null OR OT2='SMS')")
        Do While Not Rs1.EOF
            ' Of the SMS rows, the last one with ON2 = 1 wins. If none matches, the template left
            ' by an earlier call is kept.
            If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 1 Then
                GetMessageTemplate = Rs1.Fields("OM1").Value & ""
            End If
            Rs1.MoveNext()
        Loop
        Rs1.Close()
    End Function

    ''' <summary>
    ''' Builds the SMS by swapping each {placeholder} for a live form value, then posts it as a URL.
    ''' For example, the template "Paid {Receipt Amount} on {Date}" with amount 500 and date 5 March
    ''' 2024 becomes "Paid 500 on 05-03-2024". Placeholders missing from the template are left
    ''' alone.
    ''' </summary>
    Public Function GetSendPartySMS()
        GetSMSTempEntryWise()
        GetSendMessage = Replace(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
        GetSendMessage = Replace(GetSendMessage, "{Party Name}", lblFarmerName.Text)
        GetSendMessage = Replace(GetSendMessage, "{Receipt No.}", txtVchNo.Text)
        GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
        GetSendMessage = Replace(GetSendMessage, "{Receipt Amount}", txtAmount.Text)
        GetSendMessage = Replace(GetSendMessage, "{Remarks}", cboShortNarration.Text)
        Dim b As String, BAnc As Double
        ' The balance sign picks the suffix. A positive balance gets the "d" suffix, while zero or
        ' negative is negated and gets "c". For example, -250.5 gives "250.50" followed by
        ' GetBalancePrint("c").
        BAnc = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(BAnc) > 0 Then
            b = Format(Val(BAnc), "0.00") & GetBalancePrint("d")
        Else
            b = Format(-Val(BAnc), "0.00") & GetBalancePrint("c")
        End If
        GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", b)
        GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)
        ' Falls back to reading the account's mobile from the database when no number is held yet.
        If GetPartyMobileNo = "" Then
            GetAccountID1()
            GetPartyMobileNo = lblMobile.Text
        End If
        Dim url As String, data As String
        ' Only the message text is URL-escaped. The mobile number and the three configured URL
        ' parts are joined as they stand.
        url = SMSAPIPart1 & SMSAPIPart2 & GetPartyMobileNo & SMSAPIPart3 & Uri.EscapeDataString(GetSendMessage & "")
        data = postdata(url, "")
    End Function

    ''' <summary>
    ''' Translates captions when the language is not English. Each LanguagePack row for the current
    ''' language is compared with fixed English label keys, and a match replaces the caption. "Code"
    ''' and "Amount" each update a label and a list column. Any exception stops the loop and returns
    ''' "Catch"; otherwise it returns "End".
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim Rs As DAO.Recordset
            ' Single quotes in the language name are doubled so the SQL string literal stays
            ' intact.
            Rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While Not Rs.EOF
                If Rs.Fields("LabelText").Value = "Payment" Then
                    lblHeader.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Date" Then
                    lblFromDate.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Total Amount" Then
                    lblTotAmtName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Amount" Then
                    lblAmountName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Notes / Remarks / Narration" Then
                    lblNotesName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Vch No." Then
                    ' Column indexes follow the order in frmPayment_Load, where 1 is Entry No. and
                    ' 5 is Notes. Index 0 is the hidden VoucherID column.
                    Lv1.Columns(1).Text = Rs.Fields("LanguageText").Value & ""
                    lblVchNoName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(2).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Farmer" Then
                    Lv1.Columns(3).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns(4).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Notes / Remarks / Narration" Then
                    Lv1.Columns(5).Text = Rs.Fields("LanguageText").Value & ""
                End If

                Rs.MoveNext()
            Loop
            Rs.Close()
        Catch ex As Exception
            Return "Catch"
        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Clamps dtpDate to the financial year range; if several FinancialYear rows exist, the last
    ''' one read sets the bounds. On Error Resume Next skips any line that fails, such as a bound
    ''' the picker rejects, and carries on.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next 'if error occurs, then resume next
        Dim r As DAO.Recordset
        r = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While r.EOF = False
            dtpDate.MinDate = r.Fields("StartDate").Value
            dtpDate.MaxDate = r.Fields("EndDate").Value
            r.MoveNext()  'move pointer to next record present in datatable
        End While
        r.Close()
    End Function

    ''' <summary>
    ''' Proposes the next payment number as the highest Payment VchNo plus 1. If the table is empty,
    ''' Max returns NULL, which becomes 0, so the first number is 1. With a current maximum of 41 it
    ''' proposes 42.
    ''' </summary>
    Public Function GetVchNo()
        Dim Rs As DAO.Recordset, MyBlank As DBNull : MyBlank = System.DBNull.Value
        Rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Payment')")
        If Rs.EOF = False Then
            txtVchNo.Text = IIf(Rs.Fields(0).Value Is MyBlank, 0, Rs.Fields(0).Value) + 1
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Next VoucherID is the maximum over all voucher types plus 1, so payments share one key
    ''' sequence with every other voucher type in the table.
    ''' </summary>
    Public Function ida()
        Dim Rs As DAO.Recordset, MyBlank As DBNull : MyBlank = System.DBNull.Value
        Rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If Rs.EOF = False Then
            txtVoucherID.Text = IIf(Rs.Fields(0).Value Is MyBlank, 0, Rs.Fields(0).Value) + 1
        End If
        Rs.Close()
    End Function

    Private Function lblBackColor()
        lblFarmerName.BackColor = Color.White
        lblMobile.BackColor = Color.White
        lblPrintName.BackColor = Color.White
        lblBalance.BackColor = Color.White
    End Function

    ''' <summary>
    ''' Sets today's date and decides whether the voucher number can be typed. ON35 = 1 in Options
    ''' makes it read-only, and the last Options row decides.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next 'if error occurs, then resume next
        Dim r As DAO.Recordset, MyBlank As DBNull : MyBlank = System.DBNull.Value
        ' If today lies outside the MinDate/MaxDate set by datepickaa, the DateTimePicker throws.
        ' Resume Next then skips the assignment, so the previous value stays.
        dtpDate.Value = Today

        r = cnDao.OpenRecordset("Select * From Options")
        While r.EOF = False
            If IIf(r.Fields("ON35").Value Is MyBlank, 0, r.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True
            Else
                txtVchNo.ReadOnly = False
            End If

            r.MoveNext()  'move pointer to next record present in datatable
        End While
        r.Close()
    End Function

    ''' <summary>
    ''' Save flow: validate the party, choose a VoucherID (new) or clear the old rows (edit), and
    ''' write Voucher and Tran. It then sends SMS/WhatsApp as configured, writes the print row, and
    ''' resets and reloads the list. In edit mode the caption is not "&amp;Save".
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        On Error GoTo Err_Handler
        Dim rs As DAO.Recordset
        If txtPartyCode.Text = "" Then
            MsgBox("Enter Party Code", vbInformation)
            Exit Sub
        End If
        ' GetPickAccountName returns True when no account matches. When one does match, it also
        ' rewrites the name labels, txtAccountID and the code, so the saved account is re-resolved
        ' from the typed code. In edit mode this lookup is skipped, and the txtAccountID already
        ' loaded is used.
        If cmdSave.Text = "&Save" AndAlso GetPickAccountName() = True Then
            MsgBox("Enter Party Code", vbInformation)
            txtPartyCode.Focus()
            Exit Sub
        End If

        ' Editing keeps the same VoucherID by deleting both rows and inserting them again. Tran
        ' rows are removed before the Voucher row.
        If cmdSave.Text = "&Save" Then
            ida()
        Else
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
        End If

        ' Refreshes GetPartyMobileNo from the account about to be saved, so the messaging checks
        ' below see its number.
        GetAccountID1()

        rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        With rs
            .AddNew()
            .Fields("VoucherID").Value = Val(txtVoucherID.Text)
            .Fields("TransactionType").Value = txtTranType.Text
            .Fields("VchNo").Value = Val(txtVchNo.Text)
            ' The date is stored as text in "dd-MMM-yy" form, for example "05-Mar-24". The
            ' database converts it into the Date field.
            .Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
            .Fields("AccountID").Value = Val(txtAccountID.Text)
            .Fields("AccountName").Value = lblFarmerName.Text
            .Fields("LongNarration").Value = cboShortNarration.Text
            .Fields("PartyCode").Value = txtPartyCode.Text
            .Fields("TotalAmount").Value = Val(txtAmount.Text)
            .Update()
            .Close()
        End With
        rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
        With rs
            .AddNew()
            .Fields("VoucherID").Value = Val(txtVoucherID.Text)
            .Fields("TranType").Value = txtTranType.Text
            .Fields("PartyCode").Value = txtPartyCode.Text
            .Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
            .Fields("AccountID").Value = Val(txtAccountID.Text)
            .Fields("AccountName").Value = lblFarmerName.Text
            .Fields("Amount").Value = Val(txtAmount.Text)
            .Fields("Amount1").Value = Val(txtAmount.Text)
            ' Each payment is stored as a single debit line; Amount and Amount1 get the same
            ' value.
            .Fields("DC").Value = "D"
            .Fields("ShortNarration").Value = cboShortNarration.Text
            ' ON6 copies the voucher number and OT20 the literal "Payment" onto the Tran row.
            .Fields("ON6").Value = Val(txtVchNo.Text)
            .Fields("OT20").Value = "Payment"
            .Update()
            .Close()
        End With

        ' SMS needs a network connection, switch value 1 and a mobile number. WhatsApp below only
        ' needs the number and its switch, with no network check.
        If My.Computer.Network.IsAvailable Then
            If GetSMSTemp = 1 Then
                If GetPartyMobileNo <> "" Then
                    GetSendPartySMS()
                End If
            End If
        End If

        If GetPartyMobileNo <> "" Then
            If Val(GetWhatsappSMSTemp) = 1 Then
                GetSendDirectWhatsApp()
            End If
        End If

        ' Runs before Clean, because it reads the entry's values straight from the form controls.
        GetPrintRecord()

        MsgBox("Payment Entry Saved", MsgBoxStyle.Information)
        Clean()
        Lv1Load()
        Exit Sub
' Any runtime error after the first statement lands here and shows its number and description.
' Rows already deleted or written stay as they are, because no transaction wraps the steps.
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the entry fields and sets the caption back to "&amp;Save", which returns Save to
    ''' insert mode. It then proposes the next voucher number. txtAccountID, the name labels and
    ''' GetPartyMobileNo keep their values.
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
    ''' Lists the Payment vouchers dated on dtpDate, highest number first, and totals them. Each
    ''' voucher costs two extra queries: Account for the party code and Tran for the amount.
    ''' </summary>
    Public Function Lv1Load()
        Dim itmx As ListViewItem, Rs As DAO.Recordset, Rsx As DAO.Recordset, MyBlank As DBNull : MyBlank = System.DBNull.Value
        ' The date goes into the SQL as a #yyyy-MM-dd# literal, which the database reads the same
        ' way in any regional setting.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where Date =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And TransactionType In ('Payment') Order By VchNo Desc")
        Lv1.Items.Clear()
        Do While Not Rs.EOF
            itmx = Lv1.Items.Add(Rs.Fields("VoucherID").Value)
            itmx.SubItems.Add(Rs.Fields("VchNo").Value & "")
            ' If the Tran lookup finds no row, that subitem is skipped and the later
            ' columns shift left. The total below then reads SubItems(4) from a different column.
            Rsx = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Rs.Fields("AccountID").Value & "")
            ' The code shown is the account's current PartyCode, not the copy saved on the
            ' voucher. A missing account gives an empty cell, so the column count stays the same.
            If Rsx.EOF = False Then
                itmx.SubItems.Add(Rsx.Fields("PartyCode").Value & "")
            Else
                itmx.SubItems.Add("")
            End If
            Rsx.Close()
            itmx.SubItems.Add(Rs.Fields("AccountName").Value & "")
            ' The amount comes from the first Tran row with this VoucherID, formatted with two
            ' decimals.
            Rsx = cnDao.OpenRecordset("Select * From Tran Where VoucherID=" & Rs.Fields("VoucherID").Value & "")
            If Rsx.EOF = False Then
                itmx.SubItems.Add(Format(IIf(Rsx.Fields("Amount").Value Is MyBlank, 0, Rsx.Fields("Amount").Value), "0.00"))
            End If
            Rsx.Close()
            itmx.SubItems.Add(Rs.Fields("LongNarration").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' Sums the amount column with Val. For example, rows of 100.00 and 250.50 give 350.5.
        txtTotalReceiptAmt.Text = 0
        For a = 0 To Lv1.Items.Count - 1
            txtTotalReceiptAmt.Text = Val(txtTotalReceiptAmt.Text) + Val(Lv1.Items(a).SubItems(4).Text)
        Next

        For E = 0 To Lv1.Items.Count - 1
            ' Even rows get White and odd rows AliceBlue, which stripes the list.
            If isEven(E) Then
                Me.Lv1.Items(E).BackColor = System.Drawing.Color.White
            Else
                Me.Lv1.Items(E).BackColor = System.Drawing.Color.AliceBlue
            End If
        Next
    End Function

    ''' <summary>
    ''' Not binds tighter than And, so this computes (Not n) And 1. For 4, Not 4 is -5, and -5 And 1
    ''' is 1, giving True. For 3, Not 3 is -4, and -4 And 1 is 0, giving False.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return CBool(Not numToCheck And 1)
    End Function

    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items.Item(i).BackColor = c1
            Else
                lv.Items.Item(i).BackColor = c2
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enter confirms a typed date, reloads that day's list and moves on to the voucher number.
    ''' </summary>
    Private Sub dtpDate_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
            Lv1Load()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpDate.ValueChanged

    End Sub

    ''' <summary>
    ''' In insert mode every focus re-reads the next number, replacing whatever was typed in the box
    ''' before.
    ''' </summary>
    Private Sub txtVchNo_GotFocus(sender As Object, e As System.EventArgs) Handles txtVchNo.GotFocus
        If cmdSave.Text = "&Save" Then
            GetVchNo()
        End If
    End Sub

    Private Sub txtVchNo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPartyCode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter resolves the typed code or name to an account and shows its balance. F3 opens the
    ''' account form as an MDI child, and Down moves into the filtered account list while it is
    ''' visible.
    ''' </summary>
    Private Sub txtPartyCode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPartyCode.Text = "" Then
                txtPartyCode.Focus()
                Exit Sub
            End If
            If GetPickAccountName() = False Then
                GetFarmerBalance()
            Else
                MsgBox("Enter Party Code", vbInformation, "")
                txtPartyCode.Focus()
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
        End If

        If e.KeyCode = Keys.Down Then
            If fraLv.Visible = True Then
                LvAccount.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the account picked in the list by its ID and fills the labels and the mobile number.
    ''' Setting txtPartyCode fires TextChanged, which shows the list, so the list is hidden only
    ''' after that.
    ''' </summary>
    Public Function GetAccountID()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rs.EOF = False Then
            lblFarmerName.Text = Rs.Fields("AccountName").Value & ""
            txtAccountID.Text = Rs.Fields("AccountID").Value & ""
            lblPrintName.Text = Rs.Fields("PrintName").Value & ""
            lblMobile.Text = Rs.Fields("mobile").Value & ""
            GetPartyMobileNo = Rs.Fields("Mobile").Value & ""
            txtPartyCode.Text = Rs.Fields("PartyCode").Value & ""
            fraLv.Visible = False
            txtAmount.Focus()
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Refreshes only GetPartyMobileNo and leaves the labels and inputs alone; used before saving
    ''' and before sending an SMS.
    ''' </summary>
    Public Function GetAccountID1()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rs.EOF = False Then
            GetPartyMobileNo = Rs.Fields("Mobile").Value & ""
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Takes the AccountID from the selected row's first column. With nothing selected, the index
    ''' error is ignored and Err is cleared.
    ''' </summary>
    Private Sub LvAccount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Enter Then
            If Val(LvAccount.Items.Count) > 0 Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
            End If
        End If
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Returns True when no active account matches. On a match it fills the form and falls off the
    ''' end, returning the Boolean default False. A typed "12" matches PartyCode exactly "12" or any
    ''' name starting with "12", using the Jet * wildcard.
    ''' </summary>
    Public Function GetPickAccountName() As Boolean
        Dim Rs As DAO.Recordset
        ' The ON7 condition limits both the exact party-code match and the name prefix match.
        ' The first matching row is taken.
        Rs = cnDao.OpenRecordset("Select * From Account Where ((AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' OR PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "') And (ON7 Is Null Or ON7=0))")
        If Rs.EOF = False Then
            lblFarmerName.Text = Rs.Fields("AccountName").Value
            txtAccountID.Text = Rs.Fields("AccountID").Value
            lblPrintName.Text = Rs.Fields("PrintName").Value & ""
            lblMobile.Text = Rs.Fields("mobile").Value & ""
            ' This assignment fires txtPartyCode_TextChanged, which shows the list again. The next
            ' line hides it, so the two lines must stay in this order.
            txtPartyCode.Text = Rs.Fields("PartyCode").Value
            fraLv.Visible = False
            txtAmount.Focus()
            Rs.Close()
        Else
            Rs.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Fills the picker with active accounts (ON7 NULL or 0) whose code, name or mobile starts with
    ''' the typed text. Item text is the AccountID that LvAccount_KeyDown reads back.
    ''' </summary>
    Public Function LvAccountLoad()
        Dim itmx As ListViewItem, Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "*" & "' or AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' or Mobile Like '" & Replace(txtPartyCode.Text, "'", "''") & "*') And (ON7 Is Null Or ON7=0)")
        LvAccount.Items.Clear()
        Do While Not Rs.EOF
            itmx = LvAccount.Items.Add(Rs.Fields("AccountID").Value)
            itmx.SubItems.Add(Rs.Fields("AccountName").Value & "")
            itmx.SubItems.Add(Rs.Fields("PartyCode").Value & "")
            itmx.SubItems.Add(Rs.Fields("mobile").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function

    ''' <summary>
    ''' Shows the balance as of dtpDate with the same sign rule as the SMS. A positive balance reads
    ''' as Dr., while zero or negative is negated and reads as Cr. For example, 0 shows "(Bal. =
    ''' 0.00 Cr.)".
    ''' </summary>
    Public Function GetFarmerBalance()
        Dim TmpBalResult As Double
        TmpBalResult = 0
        TmpBalResult = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(TmpBalResult) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(TmpBalResult), "0.00") & " Dr.)"
        Else
            lblBalance.Text = "(Bal. = " & Format(-Val(TmpBalResult), "0.00") & " Cr.)"
        End If
    End Function

    ''' <summary>
    ''' Enter moves focus to Save, completing the keyboard path date, number, code, amount, remarks
    ''' and Save.
    ''' </summary>
    Private Sub cboShortNarration_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cboShortNarration.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave.Focus()
        End If

    End Sub


    Private Sub cboShortNarration_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboShortNarration.SelectedIndexChanged

    End Sub

    Private Sub txtAmount_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboShortNarration.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Passes the hidden VoucherID from column 0 to LvEditPayment through LyEdit.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditPayment()
        End If
    End Sub

    ''' <summary>
    ''' Delete asks for confirmation and then removes the Tran rows and the Voucher row with the
    ''' selected VoucherID before reloading the list.
    ''' </summary>
    Private Sub Lv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If Val(Lv1.SelectedItems.Count) > 0 Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox("Are you sure to delete this entry" & vbCr & "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & vbCr & "Code : " & Lv1.SelectedItems(0).SubItems(2).Text & vbCr & "Name : " & Lv1.SelectedItems(0).SubItems(3).Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete") = MsgBoxResult.Yes Then
                    cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    MsgBox("Entry has been deleted sucessfully", MsgBoxStyle.Information)
                    Lv1Load()
                End If
            End If
        End If
    End Sub
    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs a database query on every change. A non-empty code shows the list, but nothing here
    ''' hides it again.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text <> "" Then
            fraLv.Visible = True
        End If
        LvAccountLoad()
    End Sub

    ''' <summary>
    ''' Jumps to the most recent date that has a Payment voucher. The four navigation buttons all
    ''' swallow errors and leave the date unchanged when nothing is found.
    ''' </summary>
    Private Sub cmdLast_Click(sender As System.Object, e As System.EventArgs) Handles cmdLast.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Payment') Order By Date Desc")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs.Fields("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdNext_Click(sender As System.Object, e As System.EventArgs) Handles cmdNext.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        ' Strictly later than the current date, so the next button skips past the day being shown.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Payment') And Date >#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order By Date")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs.Fields("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdPrev_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        ' Strictly earlier than the current date, ordered newest first, so the first row is the
        ' nearest earlier day.
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Payment') And Date <#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Order By Date Desc")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs.Fields("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    Private Sub cmdFirst_Click(sender As System.Object, e As System.EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Payment') Order By Date")
        If Rs.EOF = False Then
            dtpDate.Value = Format(Rs.Fields("Date").Value, "dd-MMM-yy")
            Lv1Load()
        End If
        Rs.Close()
    End Sub

    ''' <summary>
    ''' Replaces the contents of the Printing table, on its own connection, with one row describing
    ''' the saved payment. Errors are shown here and not passed on, so cmdSave_Click continues.
    ''' </summary>
    Public Function GetPrintRecord()
        On Error GoTo ErrHandler
        Dim rs As DAO.Recordset, Rs1 As DAO.Recordset, Rs2 As DAO.Recordset
        cnDAOPrinting.Execute("Delete * From Printing")
        ' Recomputed first so that T13 holds the balance text for this account and date.
        GetFarmerBalance()
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs2 = cnDao.OpenRecordset("Select * From [Company]")
        With rs
            .AddNew()
            .Fields("T1").Value = lblFarmerName.Text
            .Fields("T2").Value = lblPrintName.Text
            Rs1 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
            If Rs1.EOF = False Then
                .Fields("T3").Value = Rs1.Fields("mobile").Value & ""
                .Fields("T4").Value = Rs1.Fields("address").Value & ""
                .Fields("T5").Value = Rs1.Fields("city").Value & ""
            End If
            Rs1.Close()
            .Fields("T9").Value = dtpDate.Value
            .Fields("T12").Value = txtVchNo.Text
            .Fields("T13").Value = lblBalance.Text
            .Fields("T15").Value = txtPartyCode.Text
            .Fields("T19").Value = Format(Val(txtAmount.Text), "0.00")
            .Fields("T30").Value = Format(Now, "hh:mm:ss tt")
            .Fields("T34").Value = cboShortNarration.Text
            ' The amount in words is only filled for a non-zero amount.
            If Val(txtAmount.Text) <> 0 Then
                .Fields("M7").Value = NumberToText(Val(txtAmount.Text))
            End If
            ' Company details come from the first Company row.
            .Fields("C1").Value = Rs2.Fields("CompanyName")
            .Fields("C2").Value = Rs2.Fields("address")
            .Fields("C3").Value = Rs2.Fields("Address2")
            .Fields("C4").Value = Rs2.Fields("city")
            .Fields("C5").Value = Rs2.Fields("phone")
            .Fields("C6").Value = Rs2.Fields("mobile")

            .Update()
            .Close()
        End With
        Rs2.Close()

        Exit Function
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
        Exit Function
    End Function

    ''' <summary>
    ''' Hands a WhatsApp message to a helper program. It empties the wa table in WaDB.mdb under the
    ''' startup folder, builds the message from the WhatsApp template, writes one row and starts
    ''' wa.exe. Declining the prompt closes the database with the table already emptied and nothing
    ''' written.
    ''' </summary>
    Public Function GetSendDirectWhatsApp()
        Dim Msg As Object, b As String, BAnc As Double
        Dim ImageStr As String

        Dim GetNaration As String

        Dim db As Microsoft.Office.Interop.Access.Dao.Database
        Dim Rs1 As DAO.Recordset

        db = de.OpenDatabase(Application.StartupPath & "\wa\WaDB.mdb")

        db.Execute("delete * from wa")

        Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Payment') And OT2='Whatsapp'")
        Do While Not Rs1.EOF
            ' Of the WhatsApp rows, the last with ON2 = 1 supplies the template, read from OM1.
            If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 1 Then
                GetNaration = Rs1.Fields("OM1").Value & ""
            End If
            Rs1.MoveNext()
        Loop
        Rs1.Close()

        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, vbQuestion + vbYesNo, "") = vbYes Then

            ' Replaces the same placeholders as the SMS, plus {Farmer Name} and {Mobile}.
            GetSendMessage = Replace(GetNaration, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
            GetSendMessage = Replace(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
            GetSendMessage = Replace(GetSendMessage, "{Receipt No.}", txtVchNo.Text)
            GetSendMessage = Replace(GetSendMessage, "{Mobile}", lblMobile.Text)
            GetSendMessage = Replace(GetSendMessage, "{Party Name}", lblFarmerName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Receipt Amount}", txtAmount.Text)
            GetSendMessage = Replace(GetSendMessage, "{Remarks}", cboShortNarration.Text)
            BAnc = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
            If Val(BAnc) > 0 Then
                b = Format(Val(BAnc), "0.00") & GetBalancePrint("d")
            Else
                b = Format(-Val(BAnc), "0.00") & GetBalancePrint("c")
            End If
            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", b)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

            Msg = "Slip has been Genrated to"
            ' VB strings have no escape sequences, so each "\n" is the two characters backslash
            ' and n stored as text.
            Msg = Msg & "\n"
            Msg = Msg & "\n"
            Msg = Msg & GetSendMessage
            Msg = Msg & "\n"
            Msg = Msg & "\n"
            Msg = Msg & "From :-"
            Msg = Msg & "\n"
            Dim Rs2 As DAO.Recordset
            Rs2 = cnDao.OpenRecordset("Select * From Company")
            If Not Rs2.EOF Then
                Msg = Msg & "*" & Rs2.Fields("CompanyName").Value & "*"
                Msg = Msg & "\n"
                Msg = Msg & Rs2.Fields("Address").Value & ""
                Msg = Msg & "\n"
                Msg = Msg & "Contact : " & "*" & Rs2.Fields("City").Value & "*"
            End If
            Rs2.Close()
            Msg = Msg & "\n"
            Msg = Msg & "\n"
            Msg = Msg & "\n"
            Msg = Msg & "Whatsapp Send Through :" & "MilkMan"
            Msg = Msg & "\n"
            Rs2 = db.OpenRecordset("Select * From Wa")
            With Rs2
                .AddNew()
                .Fields("T1").Value = "N/A"
                ' The stored number is the account's mobile with the fixed prefix "91" in front.
                .Fields("wanumber").Value = "91" & GetPartyMobileNo
                .Fields("M1").Value = ImageStr
                .Fields("msg").Value = Msg
                .Update()
                .Close()
            End With
            db.Close()

            ' Blocks the UI thread for one second after the database is closed, before wa.exe is
            ' started.
            System.Threading.Thread.Sleep(1000)
            System.Diagnostics.Process.Start(Application.StartupPath & "\wa\wa.exe")
        Else
            db.Close()
        End If
    End Function

    ''' <summary>
    ''' Fills the remarks combo and its autocomplete list with the distinct narrations already saved
    ''' for this transaction type. Within this form it runs only on load, so narrations saved in
    ''' this session appear after reopening.
    ''' </summary>
    Public Function LoadAllRemaks()
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select LongNarration From Voucher Where TransactionType='" & Replace(txtTranType.Text, "'", "''") & "' Group By LongNarration Order By LongNarration")
        cboShortNarration.AutoCompleteCustomSource.Clear()
        cboShortNarration.Items.Clear()
        Do While Not Rs.EOF
            cboShortNarration.AutoCompleteCustomSource.Add(Rs.Fields("LongNarration").Value & "")
            cboShortNarration.Items.Add(Rs.Fields("LongNarration").Value & "")
            ' Set on every pass, which leaves the first narration selected; errors, including
            ' those on an empty list, are cleared at the end.
            cboShortNarration.SelectedIndex = 0
            Rs.MoveNext()
        Loop
        Rs.Close()
        Err.Clear()
    End Function

End Class
