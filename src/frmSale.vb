' Records single-item sale entries for a chosen date and shift, and lists that shift's entries in
' Lv1. Saving writes one row each to the Voucher, Transaction and Tran tables under a shared
' VoucherID; a new entry takes one above the current maximum, while an edit deletes the three rows
' for the loaded ID and writes them again. After a save, options read at load decide whether a
' one-row Printing table is filled for a slip report, an SMS is sent through an HTTP API, or a
' message is handed to an external WhatsApp sender through a separate database. Form-level strings
' set by maxdaterecord, GetSMSEntryOptions and GetAccountID1 steer those branches, so frmSale_Load
' has to run before any save.
Imports System.Threading
Public Class frmSale
    ''' <summary>
    ''' Holds DBNull.Value so that IIf(... Is NULL, 0, ...) can turn database nulls into 0; several
    ''' functions declare a local of the same name and value.
    ''' </summary>
    Dim NULL As DBNull = DBNull.Value
    ''' <summary>
    ''' GetSMSTemp and GetWhatsappSMSTemp take the ON2 value of the last matching VatJournal row in
    ''' GetSMSEntryOptions; GetMessageTemplate and GetSMSTemplateID are filled by
    ''' GetSMSTempEntryWise; GetSendMessage holds the last message after its placeholders are
    ''' filled.
    ''' </summary>
    Dim GetSMSTemp, GetMessageTemplate, GetWhatsappSMSTemp, GetSendMessage, GetSMSTemplateID As String
    ''' <summary>
    ''' GetPartyMobileNo is set by GetAccountID1 during a save and keeps its earlier value if that
    ''' lookup finds no row; GetAskPrintSlip is "Y" or "N" from Options.ON36 and GetDirectSlipPrint
    ''' is the raw Options.OT4 text, both set in maxdaterecord.
    ''' </summary>
    Dim GetPartyMobileNo, GetAskPrintSlip, GetDirectSlipPrint As String
    ''' <summary>
    ''' Report objects exist only while a slip is printed directly and are set back to Nothing right
    ''' after.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    ''' <summary>
    ''' Opening the list on focus lets the item be chosen with the arrow keys without clicking.
    ''' </summary>
    Private Sub cboItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboItemName.GotFocus
        cboItemName.DroppedDown = True
        cboItemName.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' F3 opens the items form inside MDIParent1 and puts "Sale" in its txtEntryFocus box.
    ''' </summary>
    Private Sub cboItemName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboItemName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRemarks.Focus()
        End If

        If e.KeyCode = Keys.F3 Then
            frmItems.MdiParent = MDIParent1
            frmItems.Show()
            frmItems.txtEntryFocus.Text = "Sale"
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus along the entry chain: date, shift, entry number, party code, item,
    ''' remarks, qty, price, subtotal, then the save button.
    ''' </summary>
    Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboShift.Focus()
        End If
    End Sub
    Private Sub dtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged

    End Sub
    Private Sub cboShift_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShift.GotFocus
        cboShift.DroppedDown = True
        cboShift.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Reloading here makes the list follow the shift just chosen, because Lv1Load reads the shift
    ''' from cboShift.SelectedIndex.
    ''' </summary>
    Private Sub cboShift_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboShift.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
            Lv1Load()
        End If
    End Sub
    Private Sub cboShift_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShift.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' A fresh entry number is proposed only while the button reads "&amp;Save"; with any other
    ''' caption the number already loaded is kept.
    ''' </summary>
    Private Sub txtVchNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVchNo.GotFocus
        If cmdSave.Text = "&Save" Then GetVchNo()
    End Sub
    Private Sub txtVchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then txtPartyCode.Focus()
    End Sub
    Private Sub txtVchNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVchNo.TextChanged
    End Sub
    ''' <summary>
    ''' Leaving the item box copies that item's SalePrice into txtPrice, but txtSubtotal is
    ''' recalculated only by key-up in qty or price.
    ''' </summary>
    Private Sub cboItemName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboItemName.LostFocus
        GetItemPrice()
    End Sub
    ''' <summary>
    ''' Puts one above the largest VoucherID into txtVoucherID. The maximum is taken across every
    ''' transaction type, so VoucherID numbers the whole Voucher table; an empty table gives null,
    ''' then 0 + 1 = 1, and a maximum of 41 gives 42.
    ''' </summary>
    Function ida()
        Dim NULL As DBNull = DBNull.Value
        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If rs.EOF = False Then
            ' An aggregate query returns one row even on an empty table, with a null value, which
            ' is why null rather than EOF is the case handled.
            txtVoucherID.Text = IIf(rs.Fields(0).Value Is NULL, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()

    End Function
    ''' <summary>
    ''' Resolves the chosen item name to its ItemID. Like without wildcards matches the whole name,
    ''' and doubled single quotes keep a quote inside the SQL literal; when nothing matches,
    ''' txtItemID keeps its previous value.
    ''' </summary>
    Function GetItemID()
        Dim NULL As DBNull = DBNull.Value

        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From Items Where ItemName Like '" & Replace(cboItemName.Text, "'", "''") & "'")
        If rs.EOF = False Then
            txtItemID.Text = rs.Fields("ItemID").Value
        End If
        rs.Close()

    End Function
    ''' <summary>
    ''' Uses the same name lookup as GetItemID; a null SalePrice shows as 0, and an unknown name
    ''' leaves the price box unchanged.
    ''' </summary>
    Function GetItemPrice()
        Dim NULL As DBNull = DBNull.Value

        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From Items Where ItemName Like '" & Replace(cboItemName.Text, "'", "''") & "'")
        If rs.EOF = False Then
            txtPrice.Text = IIf(rs.Fields("SalePrice").Value Is NULL, 0, rs.Fields("SalePrice").Value)
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Entry numbers count only 'Sale' vouchers and ignore the date, so they keep rising across
    ''' days and are separate from VoucherID; the first sale gets 1.
    ''' </summary>
    Function GetVchNo()
        Dim NULL As DBNull = DBNull.Value

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Sale')")
        If rs.EOF = False Then
            txtVchNo.Text = IIf(rs.Fields(0).Value Is NULL, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()

    End Function
    ''' <summary>
    ''' Validates input, then saves the entry in three tables, then prints or notifies and resets
    ''' the form. In edit mode the rows for txtVoucherID are replaced, so an edit keeps its
    ''' VoucherID.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Any runtime error from here on jumps to Label; rows already written before the failure
        ' stay in the database.
        On Error GoTo Label


        Dim rs As DAO.Recordset
        If Me.txtPartyCode.Text = "" Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information)
            Exit Sub
        ElseIf cmdSave.Text = "&Save" AndAlso GetPickAccountName() = True Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information)
            txtPartyCode.Focus()
            Exit Sub
        ElseIf cboItemName.Text = "" Then
            MsgBox("Fill Up Item", MsgBoxStyle.Information)
            Exit Sub
        ElseIf Val(txtVchNo.Text) = 0 Then
            MsgBox("Entry No. can't be Blank" & vbCr & "Pls Input Entry No.", MsgBoxStyle.Information)
            txtVchNo.Focus()
            Exit Sub
        End If

        ' A new entry gets a new VoucherID; an edit reuses the loaded one and first clears its
        ' rows in all three tables, so the inserts below replace those rows instead of adding
        ' duplicates.
        If cmdSave.Text = "&Save" Then
            ida()
        Else
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
        End If
        ' GetAccountID1 reloads the account from txtAccountID and sets GetPartyMobileNo, which the
        ' SMS and WhatsApp steps below depend on.
        GetItemID()
        GetAccountID1()

        ' The whole table is opened only to call AddNew; the ORDER BY has no effect on where the
        ' new row goes.
        rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTranType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' The date is passed as text in dd-MMM-yy form, so the field's own conversion turns it
        ' back into a date.
        rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = lblFarmerName.Text

        rs.Fields("LongNarration").Value = txtRemarks.Text
        ' Index 0 is stored as "Morning" and any other index, including -1 when nothing is
        ' selected, as "Evening"; Lv1Load and GetPrintRecord use the same rule.
        If cboShift.SelectedIndex = 0 Then
            rs.Fields("Shift").Value = "Morning"
        Else
            rs.Fields("Shift").Value = "Evening"
        End If
        rs.Fields("PartyCode").Value = txtPartyCode.Text
        rs.Update()
        rs.Close()

        ' The Transaction row carries the item, quantity, price and subtotal, and it is the table
        ' Lv1Load reads back for the list.
        rs = cnDao.OpenRecordset("Select * From Transaction Order By VoucherID")
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTranType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = lblFarmerName.Text

        rs.Fields("ItemID").Value = Val(txtItemID.Text)
        rs.Fields("ItemName").Value = cboItemName.Text
        rs.Fields("Qty").Value = Val(txtQty.Text)
        rs.Fields("Price").Value = Val(txtPrice.Text)
        ' The subtotal is taken as it stands in its box, which the user can overwrite; it is not
        ' recomputed from qty times price at this point.
        rs.Fields("Subtotal").Value = Val(txtSubtotal.Text)

        rs.Fields("ShortNarration").Value = txtRemarks.Text

        If cboShift.SelectedIndex = 0 Then
            rs.Fields("Shift").Value = "Morning"
        Else
            rs.Fields("Shift").Value = "Evening"
        End If
        rs.Fields("PartyCode").Value = txtPartyCode.Text
        rs.Update()
        rs.Close()


        '*************Inserting Lv Data*****************
        rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
        ' The Tran row records the sale amount against the account, using DC "D", the entry number
        ' in ON6 and "Sale" in OT20.
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TranType").Value = txtTranType.Text
        rs.Fields("PartyCode").Value = txtPartyCode.Text
        rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = lblFarmerName.Text
        rs.Fields("Amount").Value = Val(txtSubtotal.Text)
        rs.Fields("Amount1").Value = Val(txtSubtotal.Text)
        rs.Fields("DC").Value = "D"
        rs.Fields("ON6").Value = Val(txtVchNo.Text)
        rs.Fields("OT20").Value = "Sale"
        ' Builds the narration from the item, the remarks, and the quantity and price through Val:
        ' item "Milk", remarks "cow", qty "2.50" and price "40" give "Milk(cow)  2.5 X 40".
        rs.Fields("ShortNarration").Value = cboItemName.Text & "(" & txtRemarks.Text & ")  " & Val(txtQty.Text) & " X " & Val(txtPrice.Text)
        rs.Update()
        rs.Close()

        ' The slip data is written to Printing before the user is asked whether to print, so it is
        ' there even if they decline.
        If GetAskPrintSlip = "Y" Then
            GetPrintRecord()
        End If
        MsgBox("Sale Transaction Saved", MsgBoxStyle.Information)
        ' SMS needs a network connection, the SMS option equal to 1 and a known mobile number. The
        ' WhatsApp branch below has no network check, because it only writes a row and starts a
        ' local program.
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
            If MsgBox("Do you wish to print Slip", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Slip Print") = vbYes Then
                If GetDirectSlipPrint = "Y" Then
                    ' Direct printing opens SaleSlip.rpt from the program folder, discards the
                    ' report's saved data so it reads current data, and prints one copy without a
                    ' printer dialog.
                    rs = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
                    Crystal = New CRAXDRT.Application
                    Report = Crystal.OpenReport(Application.StartupPath & "\SaleSlip.rpt")
                    Report.DiscardSavedData()
                    Report.PrintOut(False, 1)
                    rs.Close()
                    Report = Nothing
                    Crystal = Nothing
                Else
                    ' Otherwise the report name and the party's mobile number are written to every
                    ' Path row, and Print.exe is started 400 ms later.
                    cnDAOPrinting.Execute("Update Path Set OT7='\SaleSlip.rpt',OT11='" & Replace(GetPartyMobileNo, "'", "''") & "'")
                    Thread.Sleep(400)
                    Process.Start(Application.StartupPath & "\Print.exe")
                End If
            End If
            ' Both branches end with Clean and Lv1Load, which return the form to new-entry mode
            ' and show the saved entry in the list.
            Clean()
            Lv1Load()
        Else
            Clean()
            Lv1Load()
        End If

        Exit Sub
' The error is shown but Clean and Lv1Load are skipped, so the values typed for the failed entry
' stay on the form.
Label:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Scans the 'Stock Sale' rows meant for SMS (OT2 null or 'SMS'); the last row with ON2 = 1
    ''' supplies the template and template ID, and if none qualifies both keep their earlier values.
    ''' </summary>
    Function GetSMSTempEntryWise()
        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Sale') And (OT2 Is Null OR OT2='SMS')")
        Do While rs.EOF = False
            If IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value) = 1 Then
                GetMessageTemplate = rs.Fields("OM1").Value & ""
                GetSMSTemplateID = rs.Fields("OT1").Value & ""
            End If
            rs.MoveNext()
        Loop
        rs.Close()
    End Function
    ''' <summary>
    ''' Each loop keeps overwriting its variable, so only the final matching row counts; with no
    ''' matching row the variable is left as it was.
    ''' </summary>
    Function GetSMSEntryOptions()

        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Sale') And (OT2 Is Null or OT2='SMS')")
        Do While rs.EOF = False
            GetSMSTemp = IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value)
            rs.MoveNext()
        Loop
        rs.Close()
        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Sale') And (OT2='Whatsapp')")
        Do While rs.EOF = False
            GetWhatsappSMSTemp = IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Function
    ''' <summary>
    ''' Fills the SMS template by plain text replacement, one placeholder at a time, with values
    ''' taken as typed: {Ltr.} becomes the raw qty text and {Total Amt} the subtotal text. It then
    ''' passes the URL to postdata with an empty second argument and shows whatever comes back.
    ''' </summary>
    Function GetSendPartySMS()
        GetSMSTempEntryWise()
        GetSendMessage = Replace(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
        GetSendMessage = Replace(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
        GetSendMessage = Replace(GetSendMessage, "{Shift}", cboShift.Text)
        GetSendMessage = Replace(GetSendMessage, "{Ltr.}", txtQty.Text)
        GetSendMessage = Replace(GetSendMessage, "{Rate}", txtPrice.Text)
        GetSendMessage = Replace(GetSendMessage, "{ItemName}", cboItemName.Text)
        GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
        GetSendMessage = Replace(GetSendMessage, "{Entry No.}", txtVchNo.Text)
        GetSendMessage = Replace(GetSendMessage, "{Mobile}", lblMobile.Text)
        GetSendMessage = Replace(GetSendMessage, "{Total Amt}", txtSubtotal.Text)
        GetSendMessage = Replace(GetSendMessage, "{TotalAmount}", txtSubtotal.Text)

        ' A positive balance is shown with the "d" suffix from GetBalancePrint; zero or a negative
        ' balance is negated and given the "c" suffix, so -150 becomes "150.00" plus the "c" text
        ' and 0 becomes "0.00" plus the "c" text.
        Dim GetFarmerBalance As Double = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        Dim GetCurrentLedgerBalance As String
        If Val(GetFarmerBalance) > 0 Then
            GetCurrentLedgerBalance = Format(Val(GetFarmerBalance), "0.00") & GetBalancePrint("d")
        Else
            GetCurrentLedgerBalance = Format(0 - Val(GetFarmerBalance), "0.00") & GetBalancePrint("c")
        End If
        GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetCurrentLedgerBalance)
        GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

        ' When no mobile number is known, GetAccountID reloads the account and its lblMobile text
        ' is used; that call also moves focus to the item box.
        If GetPartyMobileNo = "" Then
            GetAccountID()
            GetPartyMobileNo = lblMobile.Text
        End If
        Dim APIURL As String
        ' Only the message is escaped with Uri.EscapeDataString (a space becomes %20); the mobile
        ' number and template ID are appended as they are, between the SMSAPIPart pieces.
        APIURL = SMSAPIPart1 & SMSAPIPart2 & GetPartyMobileNo & SMSAPIPart3 & Uri.EscapeDataString(GetSendMessage & "") & GetSMSTemplateID
        Dim result As String = postdata(APIURL, "")
        MsgBox(result)

    End Function
    ''' <summary>
    ''' Clears only the per-entry boxes; the date, shift, item and account labels stay for the next
    ''' entry. Resetting the caption to "&amp;Save" before focusing txtVchNo lets its GotFocus
    ''' handler propose the next number.
    ''' </summary>
    Function Clean()
        txtQty.Text = ""
        txtVchNo.Text = ""
        txtRemarks.Text = ""
        txtPrice.Text = ""
        txtSubtotal.Text = ""
        txtPartyCode.Text = ""
        cmdSave.Text = "&Save"
        txtVchNo.Focus()
    End Function
    ''' <summary>
    ''' Lists the 'Sale' Transaction rows for the picker's date and the chosen shift, highest entry
    ''' number first, then totals the quantity and amount and stripes the rows. The #yyyy-MM-dd#
    ''' literal keeps the date from depending on the regional format.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo Label
        Dim rs As DAO.Recordset
        Dim lv As ListViewItem

        Dim ShiftType As String
        If cboShift.SelectedIndex = 0 Then
            ShiftType = "Shift In ('Morning')"
        Else
            ShiftType = "Shift In ('Evening')"
        End If

        rs = cnDao.OpenRecordset("Select * From Transaction Where TransactionType='Sale' And Date =#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And " & ShiftType & " Order By VchNo Desc")

        Lv1.Items.Clear()

        Do While rs.EOF = False
            ' Column 0 holds the VoucherID (its width is 0, so it is hidden); double-click editing
            ' and Delete read it back from there.
            lv = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            lv.SubItems.Add(rs.Fields("VchNo").Value & "")
            lv.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lv.SubItems.Add(rs.Fields("AccountName").Value & "")
            lv.SubItems.Add(rs.Fields("ItemName").Value & "")

            lv.SubItems.Add(rs.Fields("ShortNarration").Value & "")

            ' Null quantity, price or subtotal values are shown as 0.00 instead of blank.
            lv.SubItems.Add(Format(IIf(rs.Fields("Qty").Value Is NULL, 0, rs.Fields("Qty").Value), "0.00"))
            lv.SubItems.Add(Format(IIf(rs.Fields("Price").Value Is NULL, 0, rs.Fields("Price").Value), "0.00"))
            lv.SubItems.Add(Format(IIf(rs.Fields("Subtotal").Value Is NULL, 0, rs.Fields("Subtotal").Value), "0.00"))


            rs.MoveNext()
        Loop
        rs.Close()
        ' The totals add columns 6 (Qty) and 8 (Amount) through Val, so rows of 2.00 and 3.50 give
        ' a total quantity of 5.5.
        txtTotalQty.Text = 0
        txtTotalAmount.Text = 0
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            txtTotalQty.Text = Val(txtTotalQty.Text) + Val(Lv1.Items(i).SubItems(6).Text)
            txtTotalAmount.Text = Val(txtTotalAmount.Text) + Val(Lv1.Items(i).SubItems(8).Text)
        Next
        Dim k As Integer
        For k = 0 To Lv1.Items.Count - 1
            ' Even row indexes are white and odd ones AliceBlue, which gives alternating stripes.
            If (isEven(k) = True) Then
                Lv1.Items(k).BackColor = Color.White
            Else
                Lv1.Items(k).BackColor = Color.AliceBlue
            End If
        Next

        Exit Function

Label:
        ' On an error the list may be left partly filled, and the totals are not updated.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function

    Private Sub frmSale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''' <summary>
    ''' The order matters here. The columns must exist before GetlblUnicode renames them. datepickaa
    ''' sets the date limits before maxdaterecord sets today and replaces the shift chosen just
    ''' above with one based on the clock. GetSMSEntryOptions has to run before any save, and
    ''' Lv1Load comes last because it needs both the date and the shift.
    ''' </summary>
    Private Sub frmSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)
        cboShift.SelectedIndex = 0

        'lv1
        With Lv1.Columns
            ' Subitem positions used elsewhere follow this order: 0 VoucherID, 1 entry number, 2
            ' code, 3 name, 6 qty, 8 amount.
            .Add("VoucherID", 0)
            .Add("Entry No.", 80)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer", 200)
            .Add("Item", 200)
            .Add("Remarks", 100)
            .Add("Qty", 100, HorizontalAlignment.Right)
            .Add("Price", 100, HorizontalAlignment.Right)
            .Add("Amount", 120, HorizontalAlignment.Right)
        End With

        datepickaa()
        maxdaterecord()
        GetSMSEntryOptions()
        If GetLanguageName <> "English" Then GetlblUnicode()
        lblBackColor()
        LoadAllItem()
        Lv1Load()
    End Sub
    ''' <summary>
    ''' Goes through every LanguagePack row for the current language and copies LanguageText onto
    ''' each label or column header whose key matches; anything without a row keeps its designer
    ''' text. It returns "Catch" on any exception and "End" otherwise, and labels changed before a
    ''' failure stay changed.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rs As DAO.Recordset
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While rs.EOF = False
                If rs.Fields("LabelText").Value = "Sale" Then
                    lblHeader.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Date" Then
                    lblDate.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Shift" Then
                    lblShift.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Code" Then
                    lblCode.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Item Name" Then
                    lblItemName.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Remarks" Then
                    lblRemarks.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Qty" Then
                    lblQty.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Amount" Then
                    lblAmount.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Total Qty" Then
                    lblTotalQty.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Total Amount" Then
                    lblTotalAmt.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Rate" Then
                    lblRate.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Amount" Then
                    lblAmount.Text = rs.Fields("LanguageText").Value & ""
                End If
                ' These keys also rename the list headers, using the column positions added in
                ' frmSale_Load; the entry-number column has no key.
                If rs.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Farmer Name" Then
                    Lv1.Columns(3).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Item Name" Then
                    Lv1.Columns(4).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Remarks" Then
                    Lv1.Columns(5).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns(6).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Rate" Then
                    Lv1.Columns(7).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns(8).Text = rs.Fields("LanguageText").Value & ""
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        Catch ex As Exception
            Return "Catch"
        Finally

        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' Fills the item list sorted by name. Selecting index 0 on every pass leaves the first item
    ''' selected, and with no items nothing is selected.
    ''' </summary>
    Function LoadAllItem()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Items Order By ItemName")
        cboItemName.Items.Clear()

        Do While Rs.EOF = False
            cboItemName.Items.Add(Rs.Fields("ItemName").Value & "")
            cboItemName.SelectedIndex = 0
            Rs.MoveNext()
        Loop

        Rs.Close()
    End Function
    ''' <summary>
    ''' Every FinancialYear row sets the picker's limits in turn, so the last row read wins; any
    ''' error, such as a start date past the current MaxDate, is skipped under On Error Resume Next.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While rs.EOF = False
            Dim mindate As Date = CDate(rs.Fields("StartDate").Value)
            Dim maxdate As Date = CDate(rs.Fields("EndDate").Value)
            dtpDate.MinDate = mindate
            dtpDate.MaxDate = maxdate

            rs.MoveNext()
        Loop
        rs.Close()

    End Function
    ''' <summary>
    ''' Sets the date to today, reads the Options flags (the last row wins), then picks the shift by
    ''' the clock. If today falls outside the picker's limits, the error is skipped and the rest
    ''' still runs.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim rs As DAO.Recordset

        Dim SHF As String

        dtpDate.Value = Today
        rs = cnDao.OpenRecordset("Select * From Options")


        Do While rs.EOF = False
            ' ON35 = 1 makes the entry number read-only, so only the number proposed by GetVchNo
            ' can be used.
            If IIf(rs.Fields("ON35").Value Is NULL, 0, rs.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True
            Else
                txtVchNo.ReadOnly = False
            End If
            If IIf(rs.Fields("ON36").Value Is NULL, 0, rs.Fields("ON36").Value) = 1 Then
                GetAskPrintSlip = "Y"
            Else
                GetAskPrintSlip = "N"
            End If
            ' A null OT4 cannot be stored in a String, so the error is skipped and
            ' GetDirectSlipPrint keeps its earlier value.
            GetDirectSlipPrint = rs.Fields("OT4").Value
            rs.MoveNext()
        Loop
        rs.Close()
        ' Hours 0 to 11 select Morning (index 0) and 12 onwards Evening (index 1), so 11:59 gives
        ' Morning and 12:00 gives Evening.
        If Now.Hour < 12 Then
            SHF = "AM"
        Else
            SHF = "PM"
        End If
        If SHF = "AM" Then
            cboShift.SelectedIndex = 0
        Else
            cboShift.SelectedIndex = 1
        End If
    End Function
    ''' <summary>
    ''' Returns True only when no active account (ON7 null or 0) has this code. On a match it falls
    ''' through with the default False after filling the account fields, and Like without wildcards
    ''' needs the whole code to match.
    ''' </summary>
    Function GetPickAccountName() As Boolean
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "' And (ON7 Is Null Or ON7=0))")
        If rs.EOF = False Then
            lblFarmerName.Text = rs.Fields("AccountName").Value & ""
            txtAccountID.Text = rs.Fields("AccountID").Value
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            ' Writing the stored code back raises TextChanged when the text differs, and that
            ' handler shows fraLv again; hiding the panel afterwards keeps it closed.
            txtPartyCode.Text = rs.Fields("PartyCode").Value
            cboItemName.Focus()
            fraLv.Visible = False

            rs.Close()
        Else
            rs.Close()
            Return True
        End If
    End Function
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrice.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Recalculates the subtotal on every key release, for example qty 2.5 and price 40 give
    ''' "100.00", while a blank box counts as 0 and gives "0.00".
    ''' </summary>
    Private Sub txtQty_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyUp
        txtSubtotal.Text = Format((Val(txtQty.Text) * Val(txtPrice.Text)), "0.00")
    End Sub
    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
    End Sub
    Private Sub txtPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSubtotal.Focus()
        End If
    End Sub
    Private Sub txtPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyUp
        txtSubtotal.Text = Format((Val(txtQty.Text) * Val(txtPrice.Text)), "0.00")
    End Sub
    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
    End Sub
    Private Sub txtSubtotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubtotal.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave.Focus()
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Function lblBackColor()
        lblFarmerName.BackColor = Color.White
        lblPrintName.BackColor = Color.White
        lblMobile.BackColor = Color.White
        lblBalance.BackColor = Color.White
    End Function
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Tests the lowest bit: 6 And 1 = 0, so 6 is even; 7 And 1 = 1, so 7 is odd. Two's complement
    ''' makes -3 And 1 = 1, so negative numbers are handled too.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Colours even indexes c1 and odd indexes c2, the same striping rule Lv1Load applies with
    ''' isEven.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim index As Integer
        For index = 0 To lv.Items.Count - 1
            If (index Mod 2 = 0) Then
                lv.Items(index).BackColor = c1
            Else
                lv.Items(index).BackColor = c2
            End If
        Next
    End Sub
    Private Sub txtRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
    End Sub
    ''' <summary>
    ''' Takes the VoucherID from column 0 of the first selected row, stores it in LyEdit, then calls
    ''' LvEditSale.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditSale()
        End If
    End Sub
    ''' <summary>
    ''' After confirmation, the rows in all three tables that share the selected row's VoucherID are
    ''' deleted, then the form is reset and the list reloaded.
    ''' </summary>
    Private Sub Lv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If Val(Lv1.SelectedItems.Count) > 0 Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox("Are you sure to delete this entry" & vbCr & "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & vbCr & "Code : " & Lv1.SelectedItems(0).SubItems(2).Text & vbCr & "Name : " & Lv1.SelectedItems(0).SubItems(3).Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete") = vbYes Then
                    cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    MsgBox("Entry has been deleted sucessfully", MsgBoxStyle.Information)
                    Clean()
                    Lv1Load()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke reruns the account search; the panel is shown only for non-empty text, but
    ''' an empty box still searches with a bare '*'.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text <> "" Then
            fraLv.Visible = True
        End If
        LvAccountLoad()
    End Sub
    ''' <summary>
    ''' Finds active accounts whose code, name or mobile begins with the typed text, because '*' is
    ''' the DAO Like wildcard: "12" matches codes and mobiles starting with 12. Column 0 holds the
    ''' AccountID that LvAccount_KeyDown reads.
    ''' </summary>
    Function LvAccountLoad()
        Dim lv As ListViewItem

        Dim rs As DAO.Recordset
        Dim Search As String = Replace(txtPartyCode.Text, "'", "''")
        rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Search & "*' or AccountName Like '" & Search & "*' or Mobile Like '" & Search & "*') And (ON7 Is Null Or ON7=0)")
        LvAccount.Items.Clear()

        Do While rs.EOF = False
            lv = LvAccount.Items.Add(rs.Fields("AccountID").Value)
            lv.SubItems.Add(rs.Fields("AccountName").Value & "")
            lv.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lv.SubItems.Add(rs.Fields("mobile").Value & "")

            rs.MoveNext()
        Loop
        rs.Close()

    End Function
    ''' <summary>
    ''' Loads the account by ID, shows it, hides the search panel after the party code is rewritten,
    ''' and moves focus to the item box; unlike GetAccountID1 it leaves GetPartyMobileNo alone.
    ''' </summary>
    Function GetAccountID()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If rs.EOF = False Then
            lblFarmerName.Text = rs.Fields("AccountName").Value & ""
            txtAccountID.Text = rs.Fields("AccountID").Value & ""
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            txtPartyCode.Text = rs.Fields("PartyCode").Value & ""
            fraLv.Visible = False
            cboItemName.Focus()

        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Used during a save: it refreshes the account fields and GetPartyMobileNo without changing
    ''' focus or the panel, so the save flow is not interrupted.
    ''' </summary>
    Function GetAccountID1()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If rs.EOF = False Then
            lblFarmerName.Text = rs.Fields("AccountName").Value & ""
            txtAccountID.Text = rs.Fields("AccountID").Value & ""
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            GetPartyMobileNo = rs.Fields("mobile").Value & ""
            txtPartyCode.Text = rs.Fields("PartyCode").Value & ""
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Enter on a blank code opens the search panel with the full list. A code that matches an
    ''' active account shows its balance, since GetPickAccountName has already moved focus, and an
    ''' unknown code gets a message. F3 opens the account form, and Down moves into the search list
    ''' with its first row selected.
    ''' </summary>
    Private Sub txtPartyCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtPartyCode.Text = "" Then
                If fraLv.Visible = False Then
                    fraLv.Visible = True
                    LvAccountLoad()
                End If
                txtPartyCode.Focus()
            ElseIf GetPickAccountName() = False Then
                GetFarmerBalance()
            Else
                MsgBox("Enter Party Code", MsgBoxStyle.Information)
                txtPartyCode.Focus()
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
        End If
        If e.KeyCode = Keys.Down Then
            If fraLv.Visible = True Then
                If LvAccount.Items.Count > 0 Then
                    LvAccount.Focus()
                    LvAccount.Items.Item(0).Selected = True
                    LvAccount.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter on a search row loads that AccountID through GetAccountID and then shows the balance
    ''' for the chosen date.
    ''' </summary>
    Private Sub LvAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(LvAccount.SelectedItems.Count) > 0 Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
                GetFarmerBalance()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the GetTempAccountBal result for the account and date: 250 gives "(Bal. = 250.00
    ''' Dr.)", -80 gives "(Bal. = 80.00 Cr.)" and 0 gives "(Bal. = 0.00 Cr.)". Other functions
    ''' declare a local Double with this same name.
    ''' </summary>
    Function GetFarmerBalance()
        Dim OB As Double = 0
        OB = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(OB) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(OB), "0.00") & " Dr.)"
        Else
            lblBalance.Text = "(Bal. = " & Format(0 - Val(OB), "0.00") & " Cr.)"
        End If
    End Function
    ''' <summary>
    ''' Jumps to the latest date that has sale vouchers. The query orders only by date, so when both
    ''' shifts exist on that date, which shift is taken first is not fixed.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Sale') Group By Date,Shift Order By Date Desc")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Moves to the nearest later date that has sales; because the comparison is strictly greater,
    ''' the other shift on the current date is never reached this way.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Sale') And Date >#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Moves to the nearest earlier date that has sales, taking the first date-and-shift group
    ''' returned for it.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Sale') And Date <#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date Desc")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Jumps to the earliest date that has sale vouchers; errors, such as a date outside the
    ''' picker's limits, are skipped.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Sale') Group By Date,Shift Order By Date")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the Printing table as one row for the slip report, holding party details, entry
    ''' values, the balance text, the amount in words and company details. GetFarmerBalance runs
    ''' first so that T13 gets the current balance label.
    ''' </summary>
    Function GetPrintRecord()
        'For Slip Print
        On Error GoTo Label

        cnDAOPrinting.Execute("Delete * From Printing")
        GetFarmerBalance()
        Dim rsp As DAO.Recordset
        Dim rs, rsc As DAO.Recordset
        rsp = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsc = cnDao.OpenRecordset("Select * From [Company]")
        rsp.AddNew()
        rsp.Fields("T1").Value = lblFarmerName.Text
        rsp.Fields("T2").Value = lblPrintName.Text
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
        If rs.EOF = False Then
            rsp.Fields("T3").Value = rs.Fields("mobile").Value & ""
            rsp.Fields("T4").Value = rs.Fields("address").Value & ""
            rsp.Fields("T5").Value = rs.Fields("city").Value & ""
        End If
        rs.Close()
        rsp.Fields("T9").Value = dtpDate.Value
        If cboShift.SelectedIndex = 0 Then
            rsp.Fields("T11").Value = "Morning"
        Else
            rsp.Fields("T11").Value = "Evening"
        End If
        rsp.Fields("T12").Value = txtVchNo.Text
        rsp.Fields("T13").Value = lblBalance.Text
        rsp.Fields("T15").Value = txtPartyCode.Text
        rsp.Fields("T17").Value = cboItemName.Text
        rsp.Fields("T16").Value = Format(Val(txtQty.Text), "0.00")
        rsp.Fields("T19").Value = Format(Val(txtPrice.Text), "0.00")
        rsp.Fields("T27").Value = Format(Val(txtSubtotal.Text), "0.00")
        rsp.Fields("T30").Value = Format(Now, "hh:mm:ss tt")
        rsp.Fields("T33").Value = cboShift.Text
        rsp.Fields("T34").Value = txtRemarks.Text
        If Val(txtSubtotal.Text) <> 0 Then
            ' The amount in words is written only for a non-zero subtotal; otherwise M7 stays
            ' empty.
            rsp.Fields("M7").Value = NumberToText(Val(txtSubtotal.Text))
        End If

        rs = cnDao.OpenRecordset("Select * From Items Where ItemID=" & Val(txtItemID.Text) & "")
        If rs.EOF = False Then
            rsp.Fields("T35").Value = rs.Fields("OT1").Value & ""
        End If
        rs.Close()
        ' The first Company row is used; if that table is empty these reads fail, control jumps to
        ' Label before Update, and no Printing row is written.
        rsp.Fields("C1").Value = rsc.Fields("CompanyName")
        rsp.Fields("C2").Value = rsc.Fields("address")
        rsp.Fields("C3").Value = rsc.Fields("Address2")
        rsp.Fields("C4").Value = rsc.Fields("city")
        rsp.Fields("C5").Value = rsc.Fields("phone")
        rsp.Fields("C6").Value = rsc.Fields("mobile")
        rsp.Update()
        rsp.Close()
        rsc.Close()
        Exit Function
Label:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Function
    ''' <summary>
    ''' Empties the wa table in wa\WaDB.mdb before asking, so declining still leaves it empty. It
    ''' takes the last 'Whatsapp' template with ON2 = 1, fills the same placeholders as the SMS,
    ''' wraps the text with company details, writes one row and starts wa.exe.
    ''' </summary>
    Function GetSendDirectWhatsApp()
        Dim newDB As Microsoft.Office.Interop.Access.Dao.Database
        newDB = de.OpenDatabase(Application.StartupPath & "\wa\WaDB.mdb")
        newDB.Execute("delete * from wa")
        Dim rs As DAO.Recordset
        Dim GetMessage, GetCurrentLedgerBalance, GetWhatsappTemplateID As String
        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Sale') And OT2='Whatsapp'")
        Do While rs.EOF = False
            If IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value) = 1 Then
                GetMessage = rs.Fields("OM1").Value & ""
            End If
            rs.MoveNext()
        Loop
        rs.Close()
        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = vbYes Then
            GetSendMessage = Replace(GetMessage, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
            GetSendMessage = Replace(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Shift}", cboShift.Text)
            GetSendMessage = Replace(GetSendMessage, "{ItemName}", cboItemName.Text)
            GetSendMessage = Replace(GetSendMessage, "{Ltr.}", txtQty.Text)
            GetSendMessage = Replace(GetSendMessage, "{Rate}", txtPrice.Text)

            GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
            GetSendMessage = Replace(GetSendMessage, "{Entry No.}", txtVchNo.Text)
            GetSendMessage = Replace(GetSendMessage, "{Mobile}", lblMobile.Text)
            GetSendMessage = Replace(GetSendMessage, "{Total Amt}", txtSubtotal.Text)
            GetSendMessage = Replace(GetSendMessage, "{TotalAmount}", txtSubtotal.Text)
            Dim GetFarmerBalance As Double = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))

            If Val(GetFarmerBalance) > 0 Then
                GetCurrentLedgerBalance = Format(Val(GetFarmerBalance), "0.00") & GetBalancePrint("d")
            Else
                GetCurrentLedgerBalance = Format(0 - Val(GetFarmerBalance), "0.00") & GetBalancePrint("c")
            End If
            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetCurrentLedgerBalance)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

            ' "\n" in a VB string is a literal backslash followed by n, not a newline, so those
            ' two characters are what reach the msg field.
            Dim mg As Object = "Bill has been Genrated to"
            mg = mg & "\n"
            mg = mg & "\n"
            mg = mg & GetSendMessage
            mg = mg & "\n"
            mg = mg & "\n"
            mg = mg & "From :-"
            mg = mg & "\n"
            rs = cnDao.OpenRecordset("Select * From Company")
            If rs.EOF = False Then
                mg = mg & "*" & rs.Fields("CompanyName").Value & "*"
                mg = mg & "\n"
                mg = mg & rs.Fields("Address").Value & ""
                mg = mg & "\n"
                mg = mg & "Contact : " & "*" & rs.Fields("City").Value & "*"
            End If
            rs.Close()
            mg = mg & "\n"
            mg = mg & "\n"
            mg = mg & "\n"
            mg = mg & "Whatsapp Send Through :" & "MilkMan"
            mg = mg & "\n"
            rs = newDB.OpenRecordset("Select * From Wa")
            rs.AddNew()
            rs.Fields("T1").Value = "N/A"
            ' The stored number is the party's mobile number with "91" placed in front; T1 is
            ' fixed at "N/A".
            rs.Fields("wanumber").Value = "91" & GetPartyMobileNo
            rs.Fields("M1").Value = GetWhatsappTemplateID
            rs.Fields("msg").Value = mg
            rs.Update()
            rs.Close()
            newDB.Close()
            ' The database is closed, and a one-second pause follows, before wa.exe is started
            ' from the wa folder under the program folder.
            Thread.Sleep(1000)
            Process.Start(Application.StartupPath & "\wa\wa.exe")
        Else
            newDB.Close()
        End If

    End Function

    Private Sub cboItemName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboItemName.SelectedIndexChanged

    End Sub
End Class
