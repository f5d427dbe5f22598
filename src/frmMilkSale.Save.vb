' Records a milk sale for one farmer. It finds the account from the typed code or name, warns if a
' sale already exists for that party on the date, and sets the screen captions from the language
' table. It also proposes the next entry number for the shift and date, and loads Options settings
' into form-level variables. Saving writes one row each to Voucher, Transaction1 and Tran under
' the same VoucherID, then may print a slip and send messages. The save reads values set by
' GetOptions (GetPostBill, GetAskPrintSlip, GetDirectSlipPrint), so they match the Options table
' only after GetOptions has run.
Imports System.Net.WebRequestMethods
Imports System.IO
Imports System.Data.OleDb
Imports System.Reflection
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports Microsoft.Win32
Imports System.Management
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Partial Public Class frmMilkSale
    Inherits Form

    ''' <summary>
    ''' Returns True only when no account matches. On a match it returns the default False, fills
    ''' the farmer labels and account ID, loads the account's rates, hides the picker list and moves
    ''' focus to quantity.
    ''' </summary>
    Private Function GetPickAccountName() As Boolean
        Dim RsPickAccountName As DAO.Recordset
        ' The typed text matches an AccountName by prefix (DAO wildcard *) or a PartyCode exactly,
        ' since that Like has no wildcard. For example, "Ram" matches the name "Ramesh" or the
        ' code "Ram", but not the code "Ram1". Quotes are doubled so a name such as O'Neil stays
        ' inside the SQL literal. Rows with a non-zero ON7 are skipped.
        RsPickAccountName = cnDao.OpenRecordset("Select * From Account Where ((AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' OR PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "') And (ON7 Is Null Or ON7=0))", Missing.Value, Missing.Value, Missing.Value)
        ' Only the first matching row is used, so when several accounts share a name prefix, the
        ' one the recordset returns first is picked.
        If RsPickAccountName.EOF = False Then
            lblFarmerName.Text = RsPickAccountName.Fields("AccountName").Value & ""
            txtAccountID.Text = RsPickAccountName.Fields("AccountID").Value
            lblPrintName.Text = RsPickAccountName.Fields("PrintName").Value & ""
            lblMobile.Text = RsPickAccountName.Fields("mobile").Value & ""
            ' PartyCode is overwritten with the stored code, so a name typed into this box is
            ' replaced by the account's code.
            txtPartyCode.Text = RsPickAccountName.Fields("PartyCode").Value & ""
            GetAccountWiseRate()
            fraLv.Visible = False
            txtQty.Focus()
            RsPickAccountName.Close()
        Else
            GetPickAccountName = True
            RsPickAccountName.Close()
        End If
    End Function
    ''' <summary>
    ''' Returns True only when no Milk Sale voucher exists for this party code on the chosen date.
    ''' Shift is not checked, so a morning sale also flags the evening entry. On a match it shows
    ''' lblMsg and returns False.
    ''' </summary>
    Private Function GetAlreadyPunched() As Boolean

        Dim RsAlready As DAO.Recordset
        RsAlready = cnDao.OpenRecordset("Select * From Voucher Where TransactionType ='Milk Sale' And (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "') And Date=#" & Format(dtpDate.Value, "yyyy-MM-dd") & "#", Missing.Value, Missing.Value, Missing.Value)
        If RsAlready.EOF = False Then

            lblMsg.Visible = True
            RsAlready.Close()
            Exit Function
        Else
            lblMsg.Visible = False
            GetAlreadyPunched = True
            RsAlready.Close()
        End If
    End Function
    ''' <summary>
    ''' Walks every LanguagePack row for the current language and copies LanguageText into each
    ''' control whose fixed English key matches LabelText. It returns "End" on success. It returns
    ''' "Catch" on any error, and captions set before the error stay changed.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim Rs As DAO.Recordset
            Rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'", Missing.Value, Missing.Value, Missing.Value)
            While Not Rs.EOF
                If Rs.Fields("LabelText").Value = "Milk Sale" Then
                    lblHeader.Text = Rs.Fields("LanguageText").Value
                End If
                ' "Code", "Litre", "FAT", "Milk Rate" and "SubTotal" are each matched twice, once
                ' for a label and again further down for a list column, so one translation sets
                ' both.
                If Rs.Fields("LabelText").Value = "Code" Then
                    lblCode.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Date" Then
                    lblDate.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Shift" Then
                    lblShift.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Litre" Then
                    lblQty.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "FAT" Then
                    lblFAT.Text = Rs.Fields("LanguageText").Value
                End If

                If Rs.Fields("LabelText").Value = "SNF" Then
                    lblSNF.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Milk Type" Then
                    lblMilkType.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Milk Rate" Then
                    lblMilkRate.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "SubTotal" Then
                    lblSubTotal.Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Entry" Then
                    Lv1.Columns(1).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Milk" Then
                    Lv1.Columns(2).Text = Rs.Fields("LanguageText").Value
                End If

                If Rs.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(3).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Farmer" Then
                    Lv1.Columns(4).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Litre" Then
                    Lv1.Columns(5).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "FAT" Then
                    Lv1.Columns(6).Text = Rs.Fields("LanguageText").Value
                End If
                ' The list column uses the key "SNF %", while the label uses "SNF", so the two
                ' need separate LanguagePack rows.
                If Rs.Fields("LabelText").Value = "SNF %" Then
                    Lv1.Columns(9).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "Milk Rate" Then
                    Lv1.Columns(10).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "SubTotal" Then
                    Lv1.Columns(11).Text = Rs.Fields("LanguageText").Value
                End If
                If Rs.Fields("LabelText").Value = "This Farmer's Milk Sale entry has been already punched" Then
                    lblMsg.Text = Rs.Fields("LanguageText").Value
                End If


                Rs.MoveNext()
            End While
            Rs.Close()

        Catch ex As Exception
            Return "Catch"
        Finally

        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' Proposes the next entry number for this date and shift: the highest Milk Sale VchNo plus
    ''' one. Each shift and date has its own sequence.
    ''' </summary>
    Private Function GetVchNo()
        Dim Rs As DAO.Recordset
        Dim valTextDBNull = System.DBNull.Value
        ' Index 0 of the shift box is Morning; any other index is treated as Evening, a mapping
        ' the save code repeats.
        If cboShift.SelectedIndex = 0 Then
            Rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Milk Sale') And Shift='Morning' And Date =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "#", Missing.Value, Missing.Value, Missing.Value)
        Else
            Rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Milk Sale') And Shift='Evening' And Date =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "#", Missing.Value, Missing.Value, Missing.Value)
        End If
        ' Max over no rows still returns one row holding Null, so the Null becomes 0 and the first
        ' entry of a shift is 1. If the maximum is 14, the box shows 15.
        If Rs.EOF = False Then
            txtVchNo.Text = IIf(Rs.Fields(0).Value Is valTextDBNull, 0, Rs.Fields(0).Value) + 1
        End If
        Rs.Close()
    End Function
    ''' <summary>
    ''' Copies settings from Options into form-level variables and adjusts the input boxes to match.
    ''' If the table has several rows, each row overwrites the last, so the final row wins. Numeric
    ''' settings that are Null default to 0. It always returns Nothing.
    ''' </summary>
    Function GetOptions()
        Dim Rs As DAO.Recordset
        Dim valTextDBNull = System.DBNull.Value
        Rs = cnDao.OpenRecordset("Select * From Options", Missing.Value, Missing.Value, Missing.Value)
        While Rs.EOF = False
            ' OT15 picks the input method. Only "FAT/SNF" shows the SNF box. Every other value,
            ' including empty, shows the CLR box and relabels the caption to CLR.
            If Rs.Fields("OT15").Value & "" = "FAT/SNF" Then
                txtSNFPercentage.Visible = True
                txtCLRPercentage.Visible = False
                lblSNF.Text = "S.N.F [%]"
            Else
                txtSNFPercentage.Visible = False
                txtCLRPercentage.Visible = True
                lblSNF.Text = "C.L.R [%]"
            End If
            GetInputMethod = Rs.Fields("OT15").Value & "" 'method : FAT, FAT/CLR, FAT/SNF
            If GetInputMethod = "FAT/CLR" Then
                Lv1.Columns(8).Width = 60
                Lv1.Columns(3).Width = 40 'Code
            End If
            GetCalculateSNFFromCLR = Rs.Fields("OT6").Value & ""
            GetMilkRateFromOptions = Rs.Fields("GetMilkRates").Value & ""
            GetMilkRateBuffaloFromOptions = Rs.Fields("OT11").Value & ""
            GetMilkRateCowFromOptions = Rs.Fields("OT12").Value & ""
            GetSNFAddBuffalo = Rs.Fields("DefaultSNFAddition").Value
            GetSNFAddCow = Rs.Fields("DefaultSNFAdditionCow").Value
            ' The flag is inverted: OT16 = "Y" gives GetPostBill "N", and any other value gives
            ' "Y". The save writes GetPostBill into the OT16 column of the Voucher and
            ' Transaction1 rows.
            If Rs.Fields("OT16").Value = "Y" Then
                GetPostBill = "N"
            Else
                GetPostBill = "Y"
            End If
            GetAskPrintSlip = Rs.Fields("AskForBillPrinting").Value 'AskSaleSlip
            GetDirectSlipPrint = Rs.Fields("OT4").Value
            GetBuffaloSet = Rs.Fields("BuffaloMilkPurchaseSet").Value 'PR set
            GetCowSet = Rs.Fields("CowMilkPurchaseSet").Value 'PR set
            GetBuffaloFixRate = IIf(Rs.Fields("ON1").Value Is valTextDBNull, 0, Rs.Fields("ON1").Value)
            GetCowFixRate = IIf(Rs.Fields("ON2").Value Is valTextDBNull, 0, Rs.Fields("ON2").Value)
            GetCowMilkFatRate = IIf(Rs.Fields("BillFooter2").Value Is valTextDBNull, 0, Rs.Fields("BillFooter2").Value)
            GetCowMilkSNFRate = IIf(Rs.Fields("BillFooter3").Value Is valTextDBNull, 0, Rs.Fields("BillFooter3").Value)
            GetEntryTimeRateChange = IIf(Rs.Fields("ON10").Value Is valTextDBNull, 0, Rs.Fields("ON10").Value)
            GetAutoRoundOff = IIf(Rs.Fields("ON11").Value Is valTextDBNull, 0, Rs.Fields("ON11").Value)
            ' When ON35 is 1 the entry number can't be typed over, so the number from GetVchNo is
            ' kept.
            If IIf(Rs.Fields("ON35").Value Is valTextDBNull, 0, Rs.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True
            Else
                txtVchNo.ReadOnly = False
            End If
            Rs.MoveNext()
        End While
        Rs.Close()
        Return Nothing
    End Function

    ''' <summary>
    ''' Saves the entry as three rows sharing one VoucherID: the Voucher header, the Transaction1
    ''' milk detail and the Tran ledger line. After that it handles optional slip printing and
    ''' SMS/WhatsApp, then resets the form.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim RsPrint As DAO.Recordset
        Dim RsMilkSale As DAO.Recordset
        Dim RsTransaction1 As DAO.Recordset
        Dim RsTran As DAO.Recordset
        If txtPartyCode.Text = "" Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Val turns blank or non-numeric text into 0, so both are rejected here.
        If Val(txtVchNo.Text) = 0 Then
            MsgBox("Enter No. can't be Blank" & vbCr & "Pls Input Entry No.", MsgBoxStyle.Information)
            txtVchNo.Focus()
            Exit Sub
        End If
        ' The button caption sets the mode. "&Save" means a new entry. Any other caption means an
        ' edit: the existing rows for txtVoucherID are deleted and the same VoucherID is reused
        ' for the re-insert.
        If cmdSave.Text = "&Save" Then

            ida()
        Else
            ' Rows in Tran and Transaction1 are removed before the Voucher row, so detail rows for
            ' that VoucherID are never left without their header.
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "", Missing.Value)
            cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(txtVoucherID.Text) & "", Missing.Value)
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "", Missing.Value)
        End If
        GetAccountID()
        RsMilkSale = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID", Missing.Value, Missing.Value, Missing.Value)
        RsMilkSale.AddNew()
        RsMilkSale.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        RsMilkSale.Fields("TransactionType").Value = txtTransactionType.Text
        RsMilkSale.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' Date is written as a dd-MMM-yy string, so the database converts it. The Transport column
        ' holds the save time as hh:mm:ss AM/PM, and the same time is shown on lblTime.
        RsMilkSale.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        RsMilkSale.Fields("AccountID").Value = Val(txtAccountID.Text)
        RsMilkSale.Fields("AccountName").Value = lblFarmerName.Text
        RsMilkSale.Fields("Transport").Value = Format(Now, "hh:mm:ss tt")
        lblTime.Text = Format(Now, "hh:mm:ss tt")
        If cboShift.SelectedIndex = 0 Then
            RsMilkSale.Fields("Shift").Value = "Morning"
        Else
            RsMilkSale.Fields("Shift").Value = "Evening"
        End If
        If cboMilkType.SelectedIndex = 0 Then
            RsMilkSale.Fields("MilkType").Value = "Buffalo"
        Else
            RsMilkSale.Fields("MilkType").Value = "Cow"
        End If
        RsMilkSale.Fields("PartyCode").Value = txtPartyCode.Text
        RsMilkSale.Fields("OT16").Value = GetPostBill '010714
        RsMilkSale.Update(1, False)
        RsMilkSale.Close()
        ' Transaction1 stores the measured values and calculated amounts. Each is read from its
        ' text box with Val, so an empty box is saved as 0.
        RsTransaction1 = cnDao.OpenRecordset("Select * From Transaction1 Order By VoucherID", Missing.Value, Missing.Value, Missing.Value)
        RsTransaction1.AddNew()
        RsTransaction1.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        RsTransaction1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        RsTransaction1.Fields("TransactionType").Value = txtTransactionType.Text
        RsTransaction1.Fields("VchNo").Value = Val(txtVchNo.Text)
        RsTransaction1.Fields("AccountID").Value = Val(txtAccountID.Text)
        RsTransaction1.Fields("AccountName").Value = lblFarmerName.Text
        RsTransaction1.Fields("Qty").Value = Val(txtQty.Text)
        RsTransaction1.Fields("Subtotal").Value = Val(txtSubtotal.Text)
        If cboShift.SelectedIndex = 0 Then
            RsTransaction1.Fields("Shift").Value = "Morning"
        Else
            RsTransaction1.Fields("Shift").Value = "Evening"
        End If
        If cboMilkType.SelectedIndex = 0 Then
            RsTransaction1.Fields("MilkType").Value = "Buffalo"
        Else
            RsTransaction1.Fields("MilkType").Value = "Cow"
        End If
        RsTransaction1.Fields("PartyCode").Value = txtPartyCode.Text
        RsTransaction1.Fields("FatPercentage").Value = Val(txtFatPercentage.Text)
        RsTransaction1.Fields("CLRPercentage").Value = Val(txtCLRPercentage.Text)
        RsTransaction1.Fields("MilkRate").Value = Val(txtMilkRate.Text)
        RsTransaction1.Fields("SNFAddition").Value = Val(txtSNFAddition.Text)
        RsTransaction1.Fields("FatRate").Value = Val(txtFatRate.Text)
        RsTransaction1.Fields("SNFRate").Value = Val(txtSNFRate.Text)
        RsTransaction1.Fields("SNFKg").Value = Val(txtSNFKg.Text)
        RsTransaction1.Fields("SNFAmt").Value = Val(txtSNFAmt.Text)
        RsTransaction1.Fields("FatKg").Value = Val(txtFATKg.Text)
        RsTransaction1.Fields("FatAmt").Value = Val(txtFatAmt.Text)
        RsTransaction1.Fields("SNFPercentage").Value = Val(txtSNFPercentage.Text)
        RsTransaction1.Fields("Milk6Percentage").Value = Val(txtMilk6Percentage.Text)
        RsTransaction1.Fields("OT16").Value = GetPostBill '010714
        RsTransaction1.Update(1, False)
        RsTransaction1.Close()
        ' The Tran row is the ledger posting: a debit ("D") for the subtotal, held in both Amount
        ' and Amount1, with the entry number in ON6.
        RsTran = cnDao.OpenRecordset("Select * From Tran Order By VoucherID", Missing.Value, Missing.Value, Missing.Value)
        RsTran.AddNew()
        RsTran.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        RsTran.Fields("TranType").Value = txtTransactionType.Text
        RsTran.Fields("PartyCode").Value = txtPartyCode.Text
        RsTran.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        RsTran.Fields("AccountID").Value = Val(txtAccountID.Text)
        RsTran.Fields("AccountName").Value = lblFarmerName.Text
        RsTran.Fields("Amount").Value = Val(txtSubtotal.Text)
        RsTran.Fields("Amount1").Value = Val(txtSubtotal.Text)
        RsTran.Fields("DC").Value = "D"
        RsTran.Fields("ON6").Value = Val(txtVchNo.Text)
        RsTran.Fields("OT20").Value = "Sale"
        ' Builds the narration from the same values. For example, entry 15, 4.5 litres, FAT 6.2,
        ' SNF 9 gives "Slip No. 15 Ltr: 4.5 FAT: 6.2 SNF: 9". It uses the SNF box even when the
        ' CLR box is the visible one, so SNF shows 0 in CLR mode.
        RsTran.Fields("ShortNarration").Value = "Slip No. " & Val(txtVchNo.Text) & " Ltr: " & Val(txtQty.Text) & " FAT: " & Val(txtFatPercentage.Text) & " SNF: " & Val(txtSNFPercentage.Text)
        RsTran.Update(1, False)
        RsTran.Close()
        '130614
        If GetAskPrintSlip = "Y" Then
            GetPrintRecord()
        End If
        ' The SMS is sent only when the machine reports a network, SMS is turned on, and the party
        ' has a mobile number. The WhatsApp message below is not gated by the network check.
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
            ' With direct printing, the MilkSlip report in the program folder is printed once
            ' without a preview. Otherwise, the report path and mobile number are written to the
            ' Path table, and the separate Print.exe is started after a 400 ms pause.
            If GetDirectSlipPrint = "Y" Then
                If MsgBox("Do you wish to print Slip", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Slip Print") = MsgBoxResult.Yes Then
                    RsPrint = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing", Missing.Value, Missing.Value, Missing.Value)
                    Me.Crystal = New CRAXDRT.Application
                    Me.Report = Crystal.OpenReport(Application.StartupPath & "\MilkSlip.rpt")
                    Report.DiscardSavedData()

                    Me.Report.PrintOut(False, 1)
                    RsPrint.Close()
                    Report = Nothing
                    Crystal = Nothing
                End If
            Else
                If MsgBox("Do you wish to print Slip", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Slip Print") = MsgBoxResult.Yes Then
                    cnDAOPrinting.Execute("Update Path Set OT7='\MilkSlip.rpt',OT11='" & Replace(GetPartyMobileNo, "'", "''") & "'")
                    Threading.Thread.Sleep(400)
                    Process.Start(Application.StartupPath & "\Print.exe")
                End If

            End If
        End If
        ' Runs only after all three rows are written, so the form is cleared and Lv1Load refreshes
        ' the list including the new entry.
        Clean()
        Lv1Load()
    End Sub

End Class
