' Records purchases of items from parties for a chosen date and shift. Saving posts one row each
' to the Voucher, Transaction and Tran tables under a shared VoucherID. When the save button's
' caption is not &Save, the existing rows for txtVoucherID are deleted first and rewritten under
' that same ID. After posting it can fill the Printing table for a slip, send an SMS through an
' HTTP call and queue a WhatsApp message for wa.exe. Lv1 lists the selected date and shift's
' purchases with totals, and the First/Prev/Next/Last buttons jump between dates that have
' purchases.
Imports DAO
Imports System.Threading.Thread
Public Class frmPurchase
    ''' <summary>
    ''' Shared DBNull instance compared with Is to spot null fields before IIf substitutes 0.
    ''' </summary>
    Dim NULL As System.DBNull = System.DBNull.Value
    ''' <summary>
    ''' GetSMSTemp and GetWhatsappSMSTemp are filled by GetSMSEntryOptions at load, while
    ''' GetMessageTemplate and GetSendMessage are rebuilt for each message sent.
    ''' </summary>
    Dim GetSMSTemp, GetMessageTemplate, GetSendMessage, GetWhatsappSMSTemp As String
    ''' <summary>
    ''' GetPartyMobileNo is set by GetAccountID1 during each save; GetAskPrintSlip and
    ''' GetDirectSlipPrint are read from the Options table in maxdaterecord.
    ''' </summary>
    Dim GetSMSTemplateID, GetPartyMobileNo, GetAskPrintSlip, GetDirectSlipPrint As String

    ''' <summary>
    ''' Report runtime objects, created only for a direct slip print and set to Nothing right after
    ''' it.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    ''' <summary>
    ''' Opening the drop-down on focus lets the user pick an item with the arrow keys; the account
    ''' lookup panel left open by the party code box is hidden.
    ''' </summary>
    Private Sub cboItemName_GotFocus(sender As Object, e As EventArgs) Handles cboItemName.GotFocus
        Me.cboItemName.DroppedDown = True
        cboItemName.BackColor = Color.White
        fraLv.Visible = False
    End Sub

    ''' <summary>
    ''' Enter continues the entry chain to remarks; F3 opens the item master as a child of the main
    ''' window and writes Purchase into its txtEntryFocus box.
    ''' </summary>
    Private Sub cboItemName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboItemName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRemarks.Focus()
        End If
        If e.KeyCode = Keys.F3 Then
            frmItems.MdiParent = MDIParent1
            frmItems.Show()
            frmItems.txtEntryFocus.Text = "Purchase"
        End If
    End Sub

    ''' <summary>
    ''' Enter walks the field chain in order: date, shift, entry no., party code, item, remarks,
    ''' qty, price, subtotal, save.
    ''' </summary>
    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboShift.Focus()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub cboShift_GotFocus(sender As Object, e As EventArgs) Handles cboShift.GotFocus
        Me.cboShift.DroppedDown = True
        cboShift.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Lv1Load filters by date and shift, so the list is reloaded once the shift is confirmed.
    ''' </summary>
    Private Sub cboShift_KeyDown(sender As Object, e As KeyEventArgs) Handles cboShift.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
            Lv1Load()
        End If
    End Sub

    Private Sub cboShift_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShift.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' In new-entry mode the next entry number is proposed each time the box gains focus, replacing
    ''' anything typed there earlier; in edit mode the loaded number is kept.
    ''' </summary>
    Private Sub txtVchNo_GotFocus(sender As Object, e As EventArgs) Handles txtVchNo.GotFocus
        If cmdSave.Text = "&Save" Then
            GetVchNo()
        End If
    End Sub

    Private Sub txtVchNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPartyCode.Focus()
        End If
    End Sub

    Private Sub txtVchNo_TextChanged(sender As Object, e As EventArgs) Handles txtVchNo.TextChanged

    End Sub

    ''' <summary>
    ''' Leaving the item box copies that item's purchase price into txtPrice, overwriting any typed
    ''' price.
    ''' </summary>
    Private Sub cboItemName_LostFocus(sender As Object, e As EventArgs) Handles cboItemName.LostFocus
        GetItemPrice()
    End Sub

    ''' <summary>
    ''' Allocates the next VoucherID as the highest ID over all transaction types plus one, e.g. a
    ''' max of 41 gives 42. Only new saves call it, so edits keep their ID.
    ''' </summary>
    Public Function ida()
        Dim rs As Recordset
        Dim nulls As System.DBNull = System.DBNull.Value

        rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]", , , )
        If (rs.EOF = False) Then

            ' A null max, as on an empty Voucher table, counts as 0 and yields ID 1.
            txtVoucherID.Text = (IIf(rs.Fields(0).Value Is nulls, 0, rs.Fields(0).Value) + 1)

        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Looks up the item by its displayed name, with quotes doubled for the SQL literal; if nothing
    ''' matches, txtItemID keeps whatever value it had.
    ''' </summary>
    Public Function GetItemID()
        Dim rs As Recordset
        Dim nulls As System.DBNull = System.DBNull.Value

        rs = cnDao.OpenRecordset("Select * From Items Where ItemName Like '" & Replace(cboItemName.Text, "'", "''") & "'", , , )
        If (rs.EOF = False) Then
            txtItemID.Text = rs.Fields("ItemID").Value
        End If
        rs.Close()
    End Function

    Public Function GetItemPrice()
        Dim rs As Recordset
        Dim nulls As System.DBNull = System.DBNull.Value

        rs = cnDao.OpenRecordset("Select * From Items Where ItemName Like '" & Replace(cboItemName.Text, "'", "''") & "'", , , )
        If (rs.EOF = False) Then
            ' A null purchase price shows as 0; no match leaves txtPrice unchanged.
            txtPrice.Text = IIf(rs.Fields("PurchasePrice").Value Is nulls, 0, rs.Fields("PurchasePrice").Value)
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Entry numbers count only Purchase vouchers, so they run independently of VoucherID: a
    ''' highest Purchase VchNo of 17 proposes 18, and none at all proposes 1.
    ''' </summary>
    Public Function GetVchNo()
        Dim rs As Recordset
        Dim nulls As System.DBNull = System.DBNull.Value
        rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Purchase')", , , )
        If (rs.EOF = False) Then
            txtVchNo.Text = (IIf(rs.Fields(0).Value Is nulls, 0, rs.Fields(0).Value) + 1)
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Checks run in the order party code, active account (new mode only), item, entry number. The
    ''' first failure shows a message and stops before anything is written. Posting then writes
    ''' Voucher, Transaction and Tran, followed by slip data, SMS, WhatsApp and the print prompt.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        On Error GoTo L0
        Dim rs As DAO.Recordset
        If txtPartyCode.Text = "" Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' GetPickAccountName returns True when no active account has this code; on success it also
        ' fills the party labels and txtAccountID used by the posting below. In edit mode the
        ' lookup is skipped and the loaded account is kept.
        If cmdSave.Text = "&Save" AndAlso GetPickAccountName() = True Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
            txtPartyCode.Focus()
            Exit Sub
        End If

        If cboItemName.Text = "" Then
            MsgBox("Fill Up Item", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Val reads leading digits only, so blank or non-numeric text such as abc gives 0 and is
        ' rejected.
        If Val(txtVchNo.Text) = 0 Then
            MsgBox("Entry No. can't be Blank" & vbCr & "Pls Input Entry No.", MsgBoxStyle.Information, "")
            txtVchNo.Focus()
            Exit Sub
        End If

        ' New entries take a fresh VoucherID. Edits delete the three existing rows for the current
        ' VoucherID, so the inserts below replace them rather than adding copies.
        If (cmdSave.Text = "&Save") Then
            ida()

        Else
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" _
                          & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" _
                           & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" _
                          & Val(txtVoucherID.Text) & "")
        End If
        ' Refreshes txtItemID from the item name and GetPartyMobileNo from the account before any
        ' field is written.
        GetItemID()
        GetAccountID1()
        '------------VOUCHER POSTING-----------------
        rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID", , , )
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TransactionType").Value = txtTranType.Text
        rs.Fields("VchNo").Value = Val(txtVchNo.Text)
        ' The date is written as dd-MMM-yy text here and in the other two tables.
        rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = lblFarmerName.Text
        rs.Fields("LongNarration").Value = txtRemarks.Text
        ' Index 0 is stored as Morning; every other index, including -1 with nothing selected, is
        ' stored as Evening.
        If cboShift.SelectedIndex = 0 Then
            rs.Fields("Shift").Value = "Morning"
        Else
            rs.Fields("Shift").Value = "Evening"
        End If
        rs.Fields("PartyCode").Value = txtPartyCode.Text
        rs.Update()
        rs.Close()
        '--------------------------------------------

        '------------- TRANSACTION POSTING----------
        rs = cnDao.OpenRecordset("Select * From Transaction Order By VoucherID", , , )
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
        '----------------Tran------------------------
        rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID", , , )
        rs.AddNew()
        rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
        rs.Fields("TranType").Value = txtTranType.Text
        rs.Fields("PartyCode").Value = txtPartyCode.Text
        rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
        rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        rs.Fields("AccountName").Value = lblFarmerName.Text
        rs.Fields("Amount").Value = Val(txtSubtotal.Text)
        rs.Fields("Amount1").Value = (-(Val(txtSubtotal.Text)))
        rs.Fields("DC").Value = "C"
        rs.Fields("ON6").Value = Val(txtVchNo.Text)
        rs.Fields("OT20").Value = "Purchase"
        ' The narration joins item, remarks, quantity and price: item Feed, remarks bag, qty 2 and
        ' price 125 give Feed(bag)  2 X 125.
        rs.Fields("ShortNarration").Value = cboItemName.Text & "(" & txtRemarks.Text & ")  " & Val(txtQty.Text) & " X " & Val(txtPrice.Text)

        rs.Update()
        rs.Close()

        ' Slip data is written while the form fields still hold this entry, before Clean clears
        ' them below.
        If GetAskPrintSlip = "Y" Then
            GetPrintRecord()
        End If

        MsgBox("Purchase Transaction Saved", MsgBoxStyle.Information, "")

        ' SMS needs a network, the SMS option set to 1 and a mobile number from GetAccountID1.
        If My.Computer.Network.IsAvailable = True Then
            If GetSMSTemp = 1 Then
                If GetPartyMobileNo <> "" Then
                    GetSendPartySMS()
                End If
            End If
        End If

        ' WhatsApp queuing depends only on a mobile number and the option being 1; it writes to a
        ' local database.
        If GetPartyMobileNo <> "" Then
            If Val(GetWhatsappSMSTemp) = 1 Then
                GetSendDirectWhatsApp()
            End If
        End If

        If GetAskPrintSlip = "Y" Then
            ' On Yes, direct printing opens the slip report and prints one copy without a dialog.
            ' Otherwise the report name and mobile are stored in the Path table and Print.exe is
            ' started.
            If (MsgBox("Do you wish to print Slip", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Slip Print") = MsgBoxResult.Yes) Then
                If GetDirectSlipPrint = "Y" Then
                    rs = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing", , , )
                    Crystal = New CRAXDRT.Application
                    Report = Crystal.OpenReport(Application.StartupPath & "\PurchaseSlip.rpt")
                    Report.DiscardSavedData()
                    Report.PrintOut(False, 1)
                    rs.Close()
                    Report = Nothing
                    Crystal = Nothing
                Else
                    cnDAOPrinting.Execute("Update Path Set OT7='\PurchaseSlip.rpt',OT11='" & Replace(GetPartyMobileNo, "'", "''") & "'")
                    ' Short pause between writing the Path table and starting Print.exe.
                    Sleep(400)
                    Process.Start(Application.StartupPath & "\Print.exe")
                End If

            End If
            ' Both branches reset the entry and reload the list, so declining the slip still
            ' clears the form.
            Clean()
            Lv1Load()
        Else
            Clean()
            Lv1Load()
        End If

        Exit Sub
' Any runtime error after the checks lands here; rows posted before the failing step stay in their
' tables, as nothing is undone.
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Resets only the per-entry fields and returns the save button to new mode, while date, shift,
    ''' item and the party labels stay. Focusing txtVchNo then triggers GetVchNo for the next
    ''' number.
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
    ''' Fills Lv1 with the Purchase lines of the picked date and shift, highest entry number first,
    ''' then totals quantity and amount and stripes the rows. An error shows a message and leaves
    ''' the list as far as it got.
    ''' </summary>
    Public Function Lv1Load()
        On Error GoTo L0
        Dim LvItem As ListViewItem
        Dim i As Integer, rs As Recordset, Shift As String
        If cboShift.SelectedIndex = 0 Then
            Shift = "Shift In ('Morning')"
        Else
            Shift = "Shift In ('Evening')"
        End If
        ' The date goes into a #yyyy-MM-dd# literal so the query does not depend on the machine's
        ' date format.
        rs = cnDao.OpenRecordset("Select * From Transaction Where TransactionType='Purchase' And Date =#" _
                                 & Format(dtpDate.Value, "yyyy-MM-dd") & "# And " _
                                   & Shift & " Order By VchNo Desc", , , )
        Lv1.Items.Clear()
        Do While rs.EOF = False
            LvItem = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            LvItem.SubItems.Add(rs.Fields("VchNo").Value & "")
            LvItem.SubItems.Add(rs.Fields("PartyCode").Value & "")
            LvItem.SubItems.Add(rs.Fields("AccountName").Value & "")
            LvItem.SubItems.Add(rs.Fields("ItemName").Value & "")
            LvItem.SubItems.Add(rs.Fields("ShortNarration").Value & "")
            ' Null numbers show as 0.00, so the totals below can parse every row.
            LvItem.SubItems.Add(Format(IIf(rs.Fields("Qty").Value Is NULL, 0, rs.Fields("Qty").Value), "0.00"))
            LvItem.SubItems.Add(Format(IIf(rs.Fields("Price").Value Is NULL, 0, rs.Fields("Price").Value), "0.00"))
            LvItem.SubItems.Add(Format(IIf(rs.Fields("Subtotal").Value Is NULL, 0, rs.Fields("Subtotal").Value), "0.00"))

            rs.MoveNext()
        Loop
        rs.Close()
        ' Totals are summed from the list text, not the table. SubItems(6) is Qty and SubItems(8)
        ' is Amount, matching the column order added in Load; rows of 2.00/250.00 and 3.00/300.00
        ' give 5 and 550.
        txtTotalQty.Text = 0
        txtTotalAmount.Text = 0
        For i = 0 To Lv1.Items.Count - 1
            txtTotalQty.Text = Val(txtTotalQty.Text) + Val(Lv1.Items(i).SubItems(6).Text)
            txtTotalAmount.Text = Val(txtTotalAmount.Text) + Val(Lv1.Items(i).SubItems(8).Text)
        Next
        For i = 0 To Lv1.Items.Count - 1
            ' Even row indexes are white and odd ones AliceBlue, so rows 0 and 2 are white and row
            ' 1 blue.
            If (isEven(i)) Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next
        Exit Function
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    Private Sub frmPurchase_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The order matters. Columns must exist before translation or any list fill. datepickaa sets
    ''' the picker range before maxdaterecord assigns today and the clock-based shift, and the items
    ''' and Lv1 load last with those values in place.
    ''' </summary>
    Private Sub frmPurchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)
        cboShift.SelectedIndex = 0
        With Lv1.Columns
            ' Zero width hides the VoucherID column; edit and delete read it back from
            ' SubItems(0).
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
        GetSMSEntryOptions()
        datepickaa()
        maxdaterecord()
        If GetLanguageName <> "English" Then
            Call GetlblUnicode()
        End If
        Call lblBackColor()
        LoadAllItem()
        Lv1Load()

    End Sub

    ''' <summary>
    ''' Fills the item combo alphabetically. Setting index 0 inside the loop leaves the first item
    ''' selected, and an empty Items table leaves the combo empty with no selection.
    ''' </summary>
    Public Function LoadAllItem()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Items Order By ItemName", , , )
        cboItemName.Items.Clear()
        Do While rs.EOF = False
            cboItemName.Items.Add(rs.Fields("ItemName").Value & "")
            cboItemName.SelectedIndex = 0
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Restricts the date picker to the financial year; with several rows the last one read wins.
    ''' Errors, such as a start later than the current MaxDate, are skipped.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]", , , )
        Do While rs.EOF = False
            dtpDate.MinDate = rs.Fields("StartDate").Value
            dtpDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Sets today's date, reads the print and numbering options, then picks the shift from the
    ''' clock. On Error Resume Next skips a today outside the picker range or a missing option field
    ''' without any message.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next

        dtpDate.Value = Today
        Dim rs As Recordset
        Dim timedate As String

        rs = cnDao.OpenRecordset("Select * From Options", , , )
        Do While rs.EOF = False
            ' ON36 = 1 turns on the slip prompt after save, and ON35 = 1 makes the entry number
            ' read-only so only proposed numbers are used. Null counts as 0, and with several
            ' Options rows the last wins.
            If IIf(rs.Fields("ON36").Value Is NULL, 0, rs.Fields("ON36").Value) = 1 Then
                GetAskPrintSlip = "Y"
            Else
                GetAskPrintSlip = "N"
            End If

            If IIf(rs.Fields("ON35").Value Is NULL, 0, rs.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True
            Else
                txtVchNo.ReadOnly = False
            End If

            ' Copied as stored; only the value Y selects direct printing during save.
            GetDirectSlipPrint = rs.Fields("OT4").Value

            rs.MoveNext()
        Loop
        rs.Close()

        ' Create a date object
        Dim time As DateTime

        ' Set the date to now
        time = Now

        ' Hours 0 to 11 give Morning (index 0) and 12 to 23 give Evening (index 1), so 11:59 is
        ' Morning and 12:00 is Evening.
        If time.Hour >= 12 Then
            timedate = "PM"
        Else
            timedate = "AM"
        End If


        If timedate = "AM" Then
            cboShift.SelectedIndex = 0
        Else
            cboShift.SelectedIndex = 1
        End If


    End Function


    ''' <summary>
    ''' Resolves the typed code to an active account (ON7 null or 0). On a match it fills name,
    ''' print name, mobile and ID, rewrites the code as stored, moves to the item box and returns
    ''' False. With no match it returns True and changes nothing. Like without added wildcards means
    ''' the code must match as a whole.
    ''' </summary>
    Public Function GetPickAccountName() As Boolean
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") _
                                    & "' And (ON7 Is Null Or ON7=0))", , , )
        If rs.EOF = False Then
            lblFarmerName.Text = rs.Fields("AccountName").Value & ""
            txtAccountID.Text = rs.Fields("AccountID").Value
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            txtPartyCode.Text = rs.Fields("PartyCode").Value
            cboItemName.Focus()
        Else

            GetPickAccountName = True
        End If
        rs.Close()

    End Function

    ''' <summary>
    ''' Enter on an empty box opens the lookup panel; with text it resolves the account and shows
    ''' the balance, or warns. F3 opens the account master, and Down moves focus to the first lookup
    ''' row when the panel has rows.
    ''' </summary>
    Private Sub txtPartyCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPartyCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPartyCode.Text = "" Then
                If fraLv.Visible = False Then
                    fraLv.Visible = True
                    LvAccountLoad()
                End If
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
            If fraLv.Visible = True AndAlso LvAccount.Items.Count > 0 Then
                LvAccount.Focus()
                LvAccount.Items(0).Selected = True
                LvAccount.Items(0).EnsureVisible()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refilters the lookup on every change. Any text shows the panel, and emptying the box reloads
    ''' with a bare * prefix that lists every active account with a code, name or mobile.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(sender As Object, e As EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text <> "" Then
            fraLv.Visible = True

        End If
        LvAccountLoad()
    End Sub

    Private Sub txtQty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrice.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The subtotal follows each key release in qty or price. Val stops at the first character it
    ''' cannot read, so 2.5 × 40 gives 100.00 while 2,5 counts as 2.
    ''' </summary>
    Private Sub txtQty_KeyUp(sender As Object, e As KeyEventArgs) Handles txtQty.KeyUp
        txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtPrice.Text), "0.00")
    End Sub

    Private Sub txtQty_TextChanged(sender As Object, e As EventArgs) Handles txtQty.TextChanged

    End Sub

    Private Sub txtPrice_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSubtotal.Focus()
        End If
    End Sub

    Private Sub txtPrice_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPrice.KeyUp
        txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtPrice.Text), "0.00")
    End Sub

    Private Sub txtPrice_TextChanged(sender As Object, e As EventArgs) Handles txtPrice.TextChanged

    End Sub

    Private Sub txtSubtotal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubtotal.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Function lblBackColor()
        lblFarmerName.BackColor = Color.White
        lblPrintName.BackColor = Color.White
        lblMobile.BackColor = Color.White
        lblBalance.BackColor = Color.White
    End Function

    Private Sub txtRemarks_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        End If
    End Sub

    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        'This compares the bit values. 1 = Odd and 0 = Even
        Return ((numToCheck And 1) = 0)
    End Function

    ''' <summary>
    ''' This is the same striping Lv1Load does inline with White and AliceBlue.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As System.Drawing.Color, _
      ByVal c2 As System.Drawing.Color)

        ' Beginning at index 0 (the first row), this routine
        ' will go through all the listviewitems in lv's Items
        ' structure, and fill them in with either color1 or color2

        Dim i As Integer

        For i = 0 To lv.Items.Count - 1

            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If

        Next

    End Sub

    Private Sub txtRemarks_TextChanged(sender As Object, e As EventArgs) Handles txtRemarks.TextChanged

    End Sub

    ''' <summary>
    ''' Passes the VoucherID from the hidden first column through LyEdit to LvEditPurchase.
    ''' </summary>
    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) <= 0 Then Exit Sub
        LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
        LvEditPurchase()
    End Sub

    ''' <summary>
    ''' After Yes, Delete removes the entry's Tran, Transaction and Voucher rows, all matched by the
    ''' hidden VoucherID; the form is then reset and the list reloaded.
    ''' </summary>
    Private Sub Lv1_KeyDown(sender As Object, e As KeyEventArgs) Handles Lv1.KeyDown
        If Val(Lv1.Items.Count) <= 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            If Lv1.SelectedItems.Count = 0 Then Exit Sub
            If MsgBox("Are you sure to delete this entry" & vbCr & "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & vbCr & "Code : " & Lv1.SelectedItems(0).SubItems(2).Text & vbCr & "Name : " & Lv1.SelectedItems(0).SubItems(3).Text, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete") = MsgBoxResult.Yes Then
                cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" _
                          & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" _
                             & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" _
                             & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                MsgBox("Entry has been deleted sucessfully", MsgBoxStyle.Information, "")
                Clean()
                Lv1Load()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies translated captions by matching each LanguagePack row for the current language on
    ''' its LabelText key. Code, Item Name, Remarks, Qty, Rate and Amount each update both a label
    ''' and the matching Lv1 header. Returns Catch on error and End otherwise, and callers ignore
    ''' the result.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rs2 As DAO.Recordset
            rs2 = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'", , , )
            Do While rs2.EOF = False
                If rs2.Fields("LabelText").Value = "Purchase" Then
                    lblHeader.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Date" Then
                    lblDate.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Shift" Then
                    lblShift.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Code" Then
                    lblCode.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Item Name" Then
                    lblItemName.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Remarks" Then
                    lblRemarks.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Qty" Then
                    lblQty.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Total Qty" Then
                    lblTotalQty.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Total Amount" Then
                    lblTotalAmt.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Rate" Then
                    lblRate.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Amount" Then
                    lblAmount.Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(2).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Farmer Name" Then
                    Lv1.Columns(3).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Item Name" Then
                    Lv1.Columns(4).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Remarks" Then
                    Lv1.Columns(5).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns(6).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Rate" Then
                    Lv1.Columns(7).Text = rs2.Fields("LanguageText").Value & ""
                End If
                If rs2.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns(8).Text = rs2.Fields("LanguageText").Value & ""
                End If

                rs2.MoveNext()
            Loop
            rs2.Close()
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Prefix search: the typed text plus the * wildcard is matched against party code, name or
    ''' mobile, limited to active accounts as in GetPickAccountName, with quotes doubled for the SQL
    ''' literal.
    ''' </summary>
    Function LvAccountLoad()
        Dim rs As Recordset
        Dim LvItem As ListViewItem
        rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' or AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' or Mobile Like '" & Replace(txtPartyCode.Text, "'", "''") & "*') And (ON7 Is Null Or ON7=0)", , , )
        LvAccount.Items.Clear()
        Do While rs.EOF = False
            ' The first column keeps AccountID, which LvAccount_KeyDown reads back on Enter.
            LvItem = LvAccount.Items.Add(rs.Fields("AccountID").Value)
            LvItem.SubItems.Add(rs.Fields("AccountName").Value & "")
            LvItem.SubItems.Add(rs.Fields("PartyCode").Value & "")
            LvItem.SubItems.Add(rs.Fields("mobile").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' Fills the party fields from txtAccountID, closes the lookup panel and moves on to the item;
    ''' an unknown ID leaves everything unchanged.
    ''' </summary>
    Public Function GetAccountID()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "", , , )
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
    ''' Loads only the mobile number into GetPartyMobileNo for the SMS and WhatsApp steps; with no
    ''' match the previous number stays.
    ''' </summary>
    Public Function GetAccountID1()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "", , , )
        If rs.EOF = False Then
            GetPartyMobileNo = rs.Fields("mobile").Value & ""
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Enter in the lookup list selects that account, fills the party fields and shows its balance.
    ''' </summary>
    Private Sub LvAccount_KeyDown(sender As Object, e As KeyEventArgs) Handles LvAccount.KeyDown

        If e.KeyCode = Keys.Enter Then
            If (Val(LvAccount.SelectedItems.Count) > 0) Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
                GetFarmerBalance()
            End If

        End If

    End Sub

    Private Sub fraLv_Paint(sender As Object, e As PaintEventArgs) Handles fraLv.Paint

    End Sub

    ''' <summary>
    ''' Shows the party balance as of the chosen date from GetTempAccountBal. Positive is Dr; zero
    ''' or negative is Cr with the sign dropped, so -120.5 shows (Bal. = 120.50 Cr.) and 0 shows
    ''' 0.00 Cr.
    ''' </summary>
    Public Function GetFarmerBalance()
        Dim dblBal As Double
        dblBal = 0
        dblBal = modVoucherUpdate.GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(dblBal) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(dblBal), "0.00") & " Dr.)"
        Else
            lblBalance.Text = "(Bal. = " & Format(-Val(dblBal), "0.00") & " Cr.)"
        End If
    End Function

    ''' <summary>
    ''' Builds the SMS from the enabled template by replacing each {placeholder} with form values,
    ''' with {Ltr.} taking the quantity. It adds the balance with a d or c suffix from
    ''' GetBalancePrint, sends the message as one URL through postdata and shows the reply.
    ''' </summary>
    Public Function GetSendPartySMS()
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
        Dim dblBal As Double
        dblBal = modVoucherUpdate.GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))

        Dim GetBalanceSend As String

        If Val(dblBal) > 0 Then
            GetBalanceSend = Format(Val(dblBal), "0.00") & GetBalancePrint("d")
        Else
            GetBalanceSend = Format(-Val(dblBal), "0.00") & GetBalancePrint("c")
        End If

        GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetBalanceSend)
        GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

        ' When no mobile is cached, the account is reloaded and the label's number is used.
        If GetPartyMobileNo = "" Then
            GetAccountID()
            GetPartyMobileNo = lblMobile.Text
        End If

        ' Uri.EscapeDataString percent-encodes the message so spaces and symbols survive as one
        ' query value between the API pieces.
        Dim serverpath As String = SMSAPIPart1 & SMSAPIPart2 & GetPartyMobileNo & SMSAPIPart3 & Uri.EscapeDataString(GetSendMessage & "") & GetSMSTemplateID
        Dim sendtxt As String = postdata(serverpath, "")
        MsgBox(sendtxt)
    End Function

    ''' <summary>
    ''' Takes the template (OM1) and template ID (OT1) from enabled rows (ON2 = 1). If several are
    ''' enabled the last wins; if none is, the earlier values stay.
    ''' </summary>
    Public Function GetSMSTempEntryWise()
        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Purchase') And (OT2 Is Null OR OT2='SMS')", , , )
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
    ''' Reads the SMS and WhatsApp on/off flags from ON2. A null ON2 counts as 0, several rows leave
    ''' the last value, and no rows leave the flag as it was.
    ''' </summary>
    Public Function GetSMSEntryOptions()

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Purchase') " _
                                    & "And (OT2 is Null or OT2='SMS')", , , )
        Do While rs.EOF = False
            GetSMSTemp = IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value)
            rs.MoveNext()
        Loop
        rs.Close()

        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Purchase') " _
                                      & "And (OT2='Whatsapp')", , , )

        Do While rs.EOF = False
            GetWhatsappSMSTemp = IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Function


    ''' <summary>
    ''' Jumps to the latest date with a purchase. Rows are grouped by date and shift, so the shift
    ''' shown comes from the first group of that date.
    ''' </summary>
    Private Sub cmdLast_Click(sender As Object, e As EventArgs) Handles cmdLast.Click
        On Error Resume Next
        Dim rsVoucher As DAO.Recordset
        rsVoucher = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Purchase') Group By Date,Shift Order By Date Desc", , , )
        If rsVoucher.EOF = False Then
            dtpDate.Value = Format(rsVoucher.Fields("Date").Value, "dd-MMM-yy")
            ' Setting Text selects the matching shift item, which Lv1Load reads through
            ' SelectedIndex.
            cboShift.Text = rsVoucher.Fields("Shift").Value & ""

            Lv1Load()
        End If
        rsVoucher.Close()
    End Sub


    ''' <summary>
    ''' Moves to the nearest date strictly after the current one; with no later date nothing
    ''' changes.
    ''' </summary>
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        On Error Resume Next
        Dim rsVoucher As DAO.Recordset
        rsVoucher = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Purchase') And Date >#" _
                                        & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date", , , )
        If rsVoucher.EOF = False Then
            dtpDate.Value = Format(rsVoucher.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rsVoucher.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rsVoucher.Close()
    End Sub

    ''' <summary>
    ''' Nearest earlier date, found by sorting the earlier dates in descending order.
    ''' </summary>
    Private Sub cmdPrev_Click(sender As Object, e As EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim rsVoucher As DAO.Recordset
        rsVoucher = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Purchase') And Date <#" _
                                         & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date Desc", , , )
        If rsVoucher.EOF = False Then
            dtpDate.Value = Format(rsVoucher.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rsVoucher.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rsVoucher.Close()
    End Sub

    ''' <summary>
    ''' Earliest date with a purchase.
    ''' </summary>
    Private Sub cmdFirst_Click(sender As Object, e As EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim rsVoucher As DAO.Recordset
        rsVoucher = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Purchase') Group By Date,Shift Order By Date", , , )
        If rsVoucher.EOF = False Then
            dtpDate.Value = Format(rsVoucher.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rsVoucher.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rsVoucher.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the single-row Printing table for the slip. The table is emptied, then one row gets
    ''' party details, date and shift, entry number, balance text, quantity, item, price, amount,
    ''' the current time, remarks and company details.
    ''' </summary>
    Public Function GetPrintRecord()
        Dim rs As DAO.Recordset, rsI As DAO.Recordset, rsCompany As DAO.Recordset
        On Error GoTo L0
        cnDAOPrinting.Execute("Delete * From Printing")
        ' lblBalance is refreshed first because its text is copied into T13 below.
        GetFarmerBalance()
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]", , , )
        rsCompany = cnDao.OpenRecordset("Select * From [Company]", , , )
        rs.AddNew()
        rs.Fields("T1").Value = lblFarmerName.Text
        rs.Fields("T2").Value = lblPrintName.Text
        rsI = cnDao.OpenRecordset("Select * From Account Where AccountID=" _
                                 & Val(txtAccountID.Text) & "", , , )
        If rsI.EOF = False Then
            rs.Fields("T3").Value = rsI.Fields("mobile").Value & ""
            rs.Fields("T4").Value = rsI.Fields("address").Value & ""
            rs.Fields("T5").Value = rsI.Fields("city").Value & ""
        End If
        rsI.Close()
        rs.Fields("T9").Value = dtpDate.Value
        If cboShift.SelectedIndex = 0 Then
            rs.Fields("T11").Value = "Morning"
        Else
            rs.Fields("T11").Value = "Evening"
        End If
        rs.Fields("T12").Value = txtVchNo.Text
        rs.Fields("T13").Value = lblBalance.Text
        rs.Fields("T15").Value = txtPartyCode.Text
        rs.Fields("T16").Value = Format(Val(txtQty.Text), "0.00")
        rs.Fields("T17").Value = cboItemName.Text
        rs.Fields("T19").Value = Format(Val(txtPrice.Text), "0.00")
        rs.Fields("T27").Value = Format(Val(txtSubtotal.Text), "0.00")
        rs.Fields("T30").Value = Format(Now(), "hh:mm:ss tt")
        rs.Fields("T33").Value = cboShift.Text
        rs.Fields("T34").Value = txtRemarks.Text
        ' The amount in words is written only for a nonzero subtotal.
        If Val(txtSubtotal.Text) <> 0 Then
            rs.Fields("M7").Value = NumberToText(Val(txtSubtotal.Text))
        End If

        rsI = cnDao.OpenRecordset("Select * From Items Where ItemID=" _
                                 & Val(txtItemID.Text) & "", , , )

        If rsI.EOF = False Then

            rs.Fields("T35").Value = rsI.Fields("OT1").Value & ""

        End If
        rsI.Close()

        ' Company fields are copied from the first Company row.
        rs.Fields("C1").Value = rsCompany.Fields("CompanyName")
        rs.Fields("C2").Value = rsCompany.Fields("address")
        rs.Fields("C3").Value = rsCompany.Fields("Address2")
        rs.Fields("C4").Value = rsCompany.Fields("city")
        rs.Fields("C5").Value = rsCompany.Fields("phone")
        rs.Fields("C6").Value = rsCompany.Fields("mobile")
        rs.Update()
        rs.Close()
        rsCompany.Close()
        Exit Function
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    ''' <summary>
    ''' Queues one WhatsApp message for wa.exe. The wa table in WaDB.mdb under the program folder is
    ''' emptied and the enabled WhatsApp template is filled like the SMS one. Company lines are
    ''' appended, and after Yes the row is written and wa.exe started.
    ''' </summary>
    Public Function GetSendDirectWhatsApp()

        Dim dbwa As Microsoft.Office.Interop.Access.Dao.Database
        dbwa = de.OpenDatabase(Application.StartupPath & "\wa\" & "WaDB.mdb")
        ' Emptied on every call, even when the user declines below, so the table holds at most
        ' this one message.
        dbwa.Execute("delete * from wa")


        Dim GetMessageTemplate As String
        Dim sms As String

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Stock Purchase') And OT2='Whatsapp'", , , )
        Do While rs.EOF = False
            If IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value) = 1 Then
                GetMessageTemplate = rs.Fields("OM1").Value & ""
            End If
            rs.MoveNext()
        Loop
        rs.Close()

        ' No closes the database without writing anything.
        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            GetSendMessage = Replace(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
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
            Dim dblBal As Double
            dblBal = modVoucherUpdate.GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))

            Dim GetBalanceSend As String

            If Val(dblBal) > 0 Then
                GetBalanceSend = Format(Val(dblBal), "0.00") & GetBalancePrint("d")
            Else
                GetBalanceSend = Format(-Val(dblBal), "0.00") & GetBalancePrint("c")
            End If

            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetBalanceSend)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

            ' In Visual Basic "\n" is two literal characters, not a line break, and they are
            ' stored as is in msg.
            Dim strMessage As Object = "Bill has been Genrated to"
            strMessage = strMessage & "\n"
            strMessage = strMessage & "\n"
            strMessage = strMessage & GetSendMessage
            strMessage = strMessage & "\n"
            strMessage = strMessage & "\n"

            strMessage = strMessage & "From :-"
            strMessage = strMessage & "\n"

            Dim rs1 As Recordset
            rs1 = cnDao.OpenRecordset("Select * From Company", , , )

            If rs1.EOF = False Then
                strMessage = strMessage & "*" & rs1.Fields("CompanyName").Value & "*"
                strMessage = strMessage & "\n"
                strMessage = strMessage & rs1.Fields("Address").Value & ""
                strMessage = strMessage & "\n"
                strMessage = strMessage & "Contact : " & "*" & rs1.Fields("City").Value & "*"
            End If
            rs1.Close()

            strMessage = strMessage & "\n"
            strMessage = strMessage & "\n"
            strMessage = strMessage & "\n"
            strMessage = strMessage & "Whatsapp Send Through :" & "MilkMan"
            strMessage = strMessage & "\n"

            Dim rs4 As Recordset
            rs4 = dbwa.OpenRecordset("Select * From Wa", , , )
            rs4.AddNew()
            rs4.Fields("T1").Value = "N/A"
            rs4.Fields("wanumber").Value = "91" & GetPartyMobileNo
            rs4.Fields("M1").Value = sms
            rs4.Fields("msg").Value = strMessage
            rs4.Update()
            rs4.Close()
            dbwa.Close()
            ' One-second pause after closing the database before wa.exe is launched.
            Sleep(1000)
            Process.Start(Application.StartupPath & "\wa\" & "wa.exe")
        Else
            dbwa.Close()
        End If
    End Function

End Class
