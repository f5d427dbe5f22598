' Saves a milk purchase entry from the form's controls into the Voucher and Transaction1 tables,
' and also into Tran when GetPostBill is "Y". It can then fill a Printing row for a slip, send a
' templated SMS and a WhatsApp message, and reset the form. cmdSave_Click drives the flow: it
' validates, calls GetSaveRecord, optionally GetPrintRecord, GetSendPartySMS and slip printing,
' then Clean and Lv1Load. The caption of cmdSave marks the mode: "&Save" means a new entry
' numbered by ida, and any other caption rewrites the rows of the existing VoucherID. Every step
' reads the form controls, so they must still hold the entry until Clean runs last.
Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the template through GetSMSTempEntryWise, then swaps each placeholder for the matching
    ''' control's current text, so values appear exactly as typed. Replace$ compares
    ''' case-sensitively here, so a placeholder must match its spelling and case exactly; anything
    ''' unmatched stays in the message as literal text.
    ''' </summary>
    Public Function GetSendPartySMS()
        GetSMSTempEntryWise()
        GetSendMessage = Replace$(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
        GetSendMessage = Replace$(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Shift}", cboShift.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Ltr.}", txtQty.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Fat%}", txtFatPercentage.Text)
        GetSendMessage = Replace$(GetSendMessage, "{CLR%}", txtCLRPercentage.Text)
        GetSendMessage = Replace$(GetSendMessage, "{SNF%}", txtSNFPercentage.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Rate}", txtMilkRate.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Code}", txtPartyCode.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Entry No.}", txtVchNo.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Mobile}", lblMobile.Text)
        ' Both {Rate} and {Rate Per Ltr.} take txtMilkRate, and below both {Total Amt} and
        ' {TotalAmount} take txtSubtotal, so either spelling in a template is filled.
        GetSendMessage = Replace$(GetSendMessage, "{Rate Per Ltr.}", txtMilkRate.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Milk Type}", cboMilkType.Text)
        GetSendMessage = Replace$(GetSendMessage, "{FAT Kg}", txtFATKg.Text)
        GetSendMessage = Replace$(GetSendMessage, "{SNF Kg}", txtSNFKg.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Fat Rate}", txtFatRate.Text)
        GetSendMessage = Replace$(GetSendMessage, "{SNF Rate}", txtSNFRate.Text)
        GetSendMessage = Replace$(GetSendMessage, "{FAT Amt}", txtFatAmt.Text)
        GetSendMessage = Replace$(GetSendMessage, "{SNF Amt}", txtSNFAmt.Text)
        GetSendMessage = Replace$(GetSendMessage, "{Total Amt}", txtSubtotal.Text)
        GetSendMessage = Replace$(GetSendMessage, "{TotalAmount}", txtSubtotal.Text)

        Dim Temp2 As Double
        ' The balance is asked for as of the entry date; formatting to dd-MMM-yy and parsing back
        ' with CDate drops the time part of the picker value.
        Temp2 = GetTempAccountBal(Val(txtAccountID.Text), CDate(Format(dtpDate.Value, "dd-MMM-yy")))
        Dim GetBalance As String

        ' A positive balance is shown with the "d" suffix; zero or a negative balance takes the
        ' credit branch with the sign flipped, e.g. -120.5 becomes "120.50" followed by the "c"
        ' suffix.
        If Val(Temp2) > 0 Then
            GetBalance = Format(Val(Temp2), "0.00") & GetBalancePrint("d")
        Else
            GetBalance = Format(-Val(Temp2), "0.00") & GetBalancePrint("c")
        End If

        GetSendMessage = Replace$(GetSendMessage, "{Current Ledger Balance}", GetBalance)
        GetSendMessage = Replace$(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace$(GetSendMessage, "{User Name}", GetLoginUserName)

        Dim Url As String
        Dim Result As String

        ' With no cached number, the number is read from lblMobile after GetAccountID runs;
        ' cmdSave_Click only calls this method when a number is already cached.
        If GetPartyMobileNo = "" Then
            GetAccountID()
            GetPartyMobileNo = lblMobile.Text
        End If

        ' The mobile number and the message sit between the fixed URL parts, with the template ID
        ' last. Uri.EscapeDataString percent-encodes spaces, braces and non-ASCII text so the
        ' message survives as a query value, and appending "" turns a Nothing message into an
        ' empty string.
        Url = SMSAPIPart1 + SMSAPIPart2 + GetPartyMobileNo _
        + SMSAPIPart3 + Uri.EscapeDataString(GetSendMessage & "") + GetSMSTemplateID

        ' The request is posted with an empty body, and whatever text comes back is shown to the
        ' user unchanged.
        Result = postdata(Url, "")
        MsgBox(Result)
    End Function

    ''' <summary>
    ''' Writes one entry as a header row in Voucher, a detail row in Transaction1 and, when posting
    ''' is on, a ledger row in Tran, all keyed by txtVoucherID. Numeric boxes go through Val, which
    ''' gives 0 for blank or non-numeric text rather than raising an error.
    ''' </summary>
    Public Function GetSaveRecord()
        Dim GetLocalRS As DAO.Recordset
        Dim GetLocalRS1 As DAO.Recordset
        ' A new entry takes the next VoucherID from ida. An edit first deletes that VoucherID's
        ' rows from all three tables, so the inserts below replace them instead of duplicating
        ' them. Tran is cleared even when GetPostBill is no longer "Y", so switching posting off
        ' drops the ledger line.
        If cmdSave.Text = "&Save" Then
            ida()
        Else
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
        End If

        GetAccountID()

        GetLocalRS1 = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        GetLocalRS1.AddNew()
        GetLocalRS1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        GetLocalRS1.Fields("TransactionType").Value = txtTransactionType.Text
        GetLocalRS1.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' The date is stored as dd-MMM-yy text, and the save time goes into the Transport field as
        ' hh:mm:ss tt text.
        GetLocalRS1.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        GetLocalRS1.Fields("AccountID").Value = Val(txtAccountID.Text)
        GetLocalRS1.Fields("AccountName").Value = lblFarmerName.Text
        GetLocalRS1.Fields("Transport").Value = Format(Now, "hh:mm:ss tt")
        lblTime.Text = Format(Now, "hh:mm:ss tt")
        ' Shift and milk type come from the selected index, not the combo text: index 0 means
        ' Morning or Buffalo, and any other index, including -1 for no selection, means Evening or
        ' Cow.
        If cboShift.SelectedIndex = 0 Then
            GetLocalRS1.Fields("Shift").Value = "Morning"
        Else
            GetLocalRS1.Fields("Shift").Value = "Evening"
        End If

        If cboMilkType.SelectedIndex = 0 Then
            GetLocalRS1.Fields("MilkType").Value = "Buffalo"
        Else
            GetLocalRS1.Fields("MilkType").Value = "Cow"
        End If

        GetLocalRS1.Fields("PartyCode").Value = (txtPartyCode.Text)
        ' The GetPostBill flag is recorded in OT16 on both the header and the detail row.
        GetLocalRS1.Fields("OT16").Value = GetPostBill
        GetLocalRS1.Update()
        GetLocalRS1.Close()
        '-----------------------------------------------------------------------------------------------------
        GetLocalRS1 = cnDao.OpenRecordset("Select * From Transaction1 Order By VoucherID")
        GetLocalRS1.AddNew()
        GetLocalRS1.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        GetLocalRS1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        GetLocalRS1.Fields("TransactionType").Value = txtTransactionType.Text
        GetLocalRS1.Fields("VchNo").Value = Val(txtVchNo.Text)
        GetLocalRS1.Fields("AccountID").Value = Val(txtAccountID.Text)
        GetLocalRS1.Fields("AccountName").Value = lblFarmerName.Text
        GetLocalRS1.Fields("Qty").Value = Val(txtQty.Text)
        GetLocalRS1.Fields("Subtotal").Value = Val(txtSubtotal.Text)
        If cboShift.SelectedIndex = 0 Then
            GetLocalRS1.Fields("Shift").Value = "Morning"
        Else
            GetLocalRS1.Fields("Shift").Value = "Evening"
        End If

        If cboMilkType.SelectedIndex = 0 Then
            GetLocalRS1.Fields("MilkType").Value = "Buffalo"
        Else
            GetLocalRS1.Fields("MilkType").Value = "Cow"
        End If
        GetLocalRS1.Fields("PartyCode").Value = (txtPartyCode.Text)
        GetLocalRS1.Fields("FatPercentage").Value = Val(txtFatPercentage.Text)
        GetLocalRS1.Fields("CLRPercentage").Value = Val(txtCLRPercentage.Text)
        GetLocalRS1.Fields("MilkRate").Value = Val(txtMilkRate.Text)
        GetLocalRS1.Fields("SNFAddition").Value = Val(txtSNFAddition.Text)

        GetLocalRS1.Fields("FatRate").Value = Val(txtFatRate.Text)
        GetLocalRS1.Fields("SNFRate").Value = Val(txtSNFRate.Text)

        GetLocalRS1.Fields("SNFKg").Value = Val(txtSNFKg.Text)
        GetLocalRS1.Fields("SNFAmt").Value = Val(txtSNFAmt.Text)
        GetLocalRS1.Fields("FatKg").Value = Val(txtFATKg.Text)
        GetLocalRS1.Fields("FatAmt").Value = Val(txtFatAmt.Text)
        GetLocalRS1.Fields("SNFPercentage").Value = Val(txtSNFPercentage.Text)
        GetLocalRS1.Fields("Milk6Percentage").Value = Val(txtMilk6Percentage.Text)
        GetLocalRS1.Fields("OT16").Value = GetPostBill
        GetLocalRS1.Update()
        GetLocalRS1.Close()

        ' Only entries with posting on reach the ledger table.
        If GetPostBill = "Y" Then
            '-----------------------------------------------------------------------------------------------------
            GetLocalRS1 = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
            GetLocalRS1.AddNew()
            GetLocalRS1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
            GetLocalRS1.Fields("TranType").Value = txtTransactionType.Text
            GetLocalRS1.Fields("PartyCode").Value = (txtPartyCode.Text)
            GetLocalRS1.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
            GetLocalRS1.Fields("AccountID").Value = Val(txtAccountID.Text)
            GetLocalRS1.Fields("AccountName").Value = lblFarmerName.Text
            GetLocalRS1.Fields("Amount").Value = Val(txtSubtotal.Text)
            ' Amount holds the subtotal and Amount1 its negation, marked "C"; a subtotal of 480 is
            ' written as 480 and -480 against the farmer's AccountID.
            GetLocalRS1.Fields("Amount1").Value = -Val(txtSubtotal.Text)
            GetLocalRS1.Fields("DC").Value = "C"
            GetLocalRS1.Fields("ON6").Value = Val(txtVchNo.Text)
            GetLocalRS1.Fields("OT20").Value = "Purchase"
            ' Val trims the figures, e.g. slip 12, 10.5 litres, fat 6.2 and SNF "9.0" give "Slip
            ' No. 12 Ltr: 10.5 FAT: 6.2 SNF: 9".
            GetLocalRS1.Fields("ShortNarration").Value = "Slip No. " & Val(txtVchNo.Text) & " Ltr: " & Val(txtQty.Text) & " FAT: " & Val(txtFatPercentage.Text) & " SNF: " & Val(txtSNFPercentage.Text)
            GetLocalRS1.Update()
            GetLocalRS1.Close()
        End If

    End Function

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        ' A runtime error anywhere below, including inside GetSaveRecord, which has no handler of
        ' its own, jumps to ER and shows the error number and text.
        On Error GoTo ER
        If Trim(txtPartyCode.Text) = "" Then
            MsgBox("Enter Party Code", vbInformation)
            Exit Sub
        End If
        ' For a new entry, a True result from GetPickAccountName stops the save with the same
        ' party-code prompt; edits skip this check.
        If cmdSave.Text = "&Save" AndAlso GetPickAccountName() = True Then
            MsgBox("Enter Party Code", vbInformation)
            txtPartyCode.Focus()
            Exit Sub
        End If

        If Val(txtVchNo.Text) = 0 Then
            MsgBox("Entry No. can't be Blank" & vbCr & "Pls Input Entry No.", vbInformation)
            txtVchNo.Focus()
            Exit Sub
        End If

        Dim GetValue As Boolean
        GetValue = GetAlreadyPunched1

        ' A False result from GetAlreadyPunched1 cancels the save with no message from this
        ' method.
        If GetValue = False Then
            Exit Sub
        End If

        GetSaveRecord()

        ' The Printing row is refilled right after saving, while the form still holds the entry.
        If GetAskPrintSlip = "Y" Then
            GetPrintRecord()
        End If

        ' SMS needs a network, template flag 1 and a cached mobile number; the WhatsApp step below
        ' checks only the number and its own flag.
        If My.Computer.Network.IsAvailable = True Then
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

        If GetAskPrintSlip = "Y" Then
            ' With direct printing, Crystal Reports automation opens MilkSlip.rpt from the startup
            ' folder and prints one copy without a print dialog.
            If GetDirectSlipPrint = "Y" Then
                Dim Response As Integer = MsgBox("Do you wish to print Slip", vbQuestion + vbYesNo, "Slip Print")
                If Response = vbYes Then
                    Dim RS As DAO.Recordset
                    RS = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")

                    Crystal = New CRAXDRT.Application
                    Report = Crystal.OpenReport(Application.StartupPath & "\MilkSlip.rpt")
                    Report.DiscardSavedData()
                    Report.PrintOut(0, 1)
                    RS.Close()
                    Report = Nothing
                    Crystal = Nothing
                End If
            Else
                ' Otherwise, the report name and mobile number are written to the Path table and
                ' Print.exe is started from the startup folder.
                Dim Response As Integer = MsgBox("Do you wish to print Slip", vbQuestion + vbYesNo, "Slip Print")
                If Response = vbYes Then
                    ' Quotes in the mobile number are doubled so the SQL string literal stays
                    ' valid.
                    cnDAOPrinting.Execute("Update Path Set OT7='\MilkSlip.rpt',OT11='" & Replace(GetPartyMobileNo, "'", "''") & "'")
                    System.Threading.Thread.Sleep(400)
                    Process.Start(Application.StartupPath & "\Print.exe")

                End If

            End If
        End If

        ' This reset is reached only when every step succeeded; after an error the form keeps its
        ' values, so the user can retry the save.
        Call Clean()
        Call Lv1Load()
        Exit Sub
ER:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
    End Sub
    ''' <summary>
    ''' Empties Printing and writes one row for the current entry: farmer, contact fields from
    ''' Account, date, milk type, shift, figures to two decimals, the amount in words and the
    ''' company details. Since the new row is saved only by Update at the end, an error after the
    ''' delete leaves Printing empty.
    ''' </summary>
    Public Function GetPrintRecord()
        On Error GoTo ER
        Dim GetLocalRS As DAO.Recordset
        Dim GetLocalRS1 As DAO.Recordset
        cnDAOPrinting.Execute("Delete * From Printing")
        ' GetFarmerBalance is called before T13 is filled from lblBalance.
        GetFarmerBalance()
        Dim GetLocalRSPrint As DAO.Recordset
        GetLocalRSPrint = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        GetLocalRS1 = cnDao.OpenRecordset("Select * From [Company]")
        GetLocalRSPrint.AddNew()
        GetLocalRSPrint.Fields("T1").Value = lblFarmerName.Text
        GetLocalRSPrint.Fields("T2").Value = lblPrintName.Text

        GetLocalRS = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
        ' When the account is missing, the contact fields stay unset; appending "" turns Null
        ' fields into empty strings.
        If GetLocalRS.EOF = False Then
            GetLocalRSPrint.Fields("T3").Value = GetLocalRS.Fields("mobile").Value & ""
            GetLocalRSPrint.Fields("T4").Value = GetLocalRS.Fields("address").Value & ""
            GetLocalRSPrint.Fields("T5").Value = GetLocalRS.Fields("city").Value & ""
        End If
        GetLocalRS.Close()
        ' T9 takes the picker's full DateTime value, while T30 stores the current time as text.
        GetLocalRSPrint.Fields("T9").Value = dtpDate.Value
        If cboMilkType.SelectedIndex = 0 Then
            GetLocalRSPrint.Fields("T10").Value = "Buffalo"
        Else
            GetLocalRSPrint.Fields("T10").Value = "Cow"
        End If
        If cboShift.SelectedIndex = 0 Then
            GetLocalRSPrint.Fields("T11").Value = "Morning"
        Else
            GetLocalRSPrint.Fields("T11").Value = "Evening"
        End If
        GetLocalRSPrint.Fields("T12").Value = txtVchNo.Text

        GetLocalRSPrint.Fields("T13").Value = lblBalance.Text
        GetLocalRSPrint.Fields("T15").Value = txtPartyCode.Text
        GetLocalRSPrint.Fields("T16").Value = Format(Val(txtQty.Text), "0.00")
        GetLocalRSPrint.Fields("T17").Value = Format(Val(txtFatPercentage.Text), "0.00")
        GetLocalRSPrint.Fields("T18").Value = Format(Val(txtSNFPercentage.Text), "0.00")
        GetLocalRSPrint.Fields("T19").Value = Format(Val(txtMilkRate.Text), "0.00")
        GetLocalRSPrint.Fields("T20").Value = Format(Val(txtFatAmt.Text), "0.00")
        GetLocalRSPrint.Fields("T21").Value = Format(Val(txtSNFAmt.Text), "0.00")

        GetLocalRSPrint.Fields("T27").Value = Format(Val(txtSubtotal.Text), "0.00")
        GetLocalRSPrint.Fields("T30").Value = Format(Now, "hh:mm:ss tt")
        ' T10 and T11 hold the index-based fixed words, while T32 and T33 hold the combo text as
        ' displayed.
        GetLocalRSPrint.Fields("T32").Value = cboMilkType.Text
        GetLocalRSPrint.Fields("T33").Value = cboShift.Text
        GetLocalRSPrint.Fields("T34").Value = Format(Val(txtCLRPercentage.Text), "0.00")
        ' The amount in words is written only for a non-zero subtotal, so M7 stays unset when the
        ' subtotal is 0.
        If Val(txtSubtotal.Text) <> 0 Then
            GetLocalRSPrint.Fields("M7").Value = NumberToText(Val(txtSubtotal.Text))
        End If
        ' Company fields come from the first Company row; an empty table raises a
        ' no-current-record error here and jumps to ER.
        GetLocalRSPrint.Fields("C1").Value = GetLocalRS1.Fields("CompanyName")
        GetLocalRSPrint.Fields("C2").Value = GetLocalRS1.Fields("address")
        GetLocalRSPrint.Fields("C3").Value = GetLocalRS1.Fields("Address2")
        GetLocalRSPrint.Fields("C4").Value = GetLocalRS1.Fields("city")
        GetLocalRSPrint.Fields("C5").Value = GetLocalRS1.Fields("phone")
        GetLocalRSPrint.Fields("C6").Value = GetLocalRS1.Fields("mobile")

        GetLocalRSPrint.Update()
        GetLocalRSPrint.Close()
        GetLocalRS1.Close()

        Exit Function
ER:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation)
    End Function

    ''' <summary>
    ''' Clears the entry fields for the next entry but leaves the date, shift, milk type and labels
    ''' as they are. SNF% resets to GetDefaultSNF rather than blank, and the caption returns to
    ''' "&amp;Save" so the next save is treated as new.
    ''' </summary>
    Public Function Clean()
        txtFatPercentage.Text = ""
        txtCLRPercentage.Text = ""
        txtMilkRate.Text = ""
        txtSNFAddition.Text = ""
        txtFatRate.Text = ""
        txtSNFRate.Text = ""
        txtSNFKg.Text = ""
        txtSNFAmt.Text = ""
        txtFATKg.Text = ""
        txtFatAmt.Text = ""
        txtSNFPercentage.Text = ""
        txtMilk6Percentage.Text = ""

        txtVchNo.Text = ""
        txtPartyCode.Text = ""
        txtQty.Text = ""
        txtMilkRate.Text = ""
        txtSubtotal.Text = ""
        txtSNFPercentage.Text = GetDefaultSNF
        cmdSave.Text = "&Save"
        txtVchNo.Focus()
    End Function

    ''' <summary>
    ''' Sets txtVoucherID to one more than the largest VoucherID in Voucher, e.g. a maximum of 57
    ''' gives 58. An empty table returns a Null maximum, which is treated as 0, so the first ID is
    ''' 1.
    ''' </summary>
    Function ida()
        Dim Vid As DBNull
        Vid = DBNull.Value
        Dim NoRs As DAO.Recordset
        NoRs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If NoRs.EOF = False Then
            ' The aggregate query returns a single row even for an empty table, so DBNull rather
            ' than EOF marks the empty case.
            txtVoucherID.Text = (IIf(NoRs.Fields(0).Value Is Vid, 0, NoRs.Fields(0).Value) + 1)
        End If
        NoRs.Close()
    End Function

End Class
