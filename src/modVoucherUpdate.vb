' Loads a saved record back into its entry form for editing, and separately computes an account
' balance. EditModifyVoucher reads a Voucher row's TransactionType and calls the matching LvEdit
' routine. Each LvEdit routine shows its form inside MDIParent1, queries through cnDao using the
' ID held in LyEdit, and copies column values into the form's controls. All but the bill routine
' then relabel or re-enable buttons so the form saves as an update. None of these routines take
' parameters, so LyEdit must hold the target ID before any of them is called; GetTempAccountBal
' stands apart and returns an account's opening balance plus its posted amounts up to a date.
Imports Microsoft.Office.Interop.Access
Module modVoucherUpdate
    ''' <summary>
    ''' Fills frmMilkPurchase from the Transaction1 rows of voucher LyEdit, then reads the Voucher
    ''' row's ON16 value to decide whether Save stays visible. If several rows match, each
    ''' overwrites the controls in turn and the last row's values remain; if none match, the form
    ''' keeps whatever it held and still gets the "&amp;Update" caption.
    ''' </summary>
    Public Function LvEditmMilkPurchase()
        ' Any error below jumps to Err1, which reports it and exits, leaving the form already
        ' shown and possibly half filled.
        On Error GoTo Err1:

        Dim vDBNull As System.DBNull = System.DBNull.Value
        ' Show comes before the fields are filled, so anything the form sets when it loads is
        ' overwritten by the record values, not the reverse.
        frmMilkPurchase.MdiParent = MDIParent1
        frmMilkPurchase.Show()

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        ' Val turns a non-numeric LyEdit into 0 and stops at the first non-numeric character, e.g.
        ' "42abc" gives 42, so the query always receives a number.
        Qry1 = "Select * From Transaction1 Where VoucherID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            ' The date is formatted to text and converted back to a Date when it is assigned to
            ' the picker.
            frmMilkPurchase.dtpDate.Value = Format(DBal("Date").Value, "dd-MM-yyyy")
            ' These columns have no null guard; a null here raises a conversion error that goes to
            ' Err1 and stops the filling part way.
            frmMilkPurchase.txtVoucherID.Text = DBal("VoucherID").Value
            frmMilkPurchase.txtVchNo.Text = DBal("VchNo").Value
            frmMilkPurchase.txtAccountID.Text = DBal("AccountID").Value
            frmMilkPurchase.lblFarmerName.Text = DBal("AccountName").Value
            ' The IIf pattern shows 0 for a null numeric column, e.g. a null Qty displays as "0"
            ' rather than blank.
            frmMilkPurchase.txtQty.Text = IIf(DBal("Qty").Value Is vDBNull, 0, DBal("Qty").Value)
            frmMilkPurchase.txtSubtotal.Text = IIf(DBal("Subtotal").Value Is vDBNull, 0, DBal("Subtotal").Value)
            ' Any Shift other than exactly "Morning" selects the second entry, so the combo's item
            ' order has to match these two indexes.
            If DBal("Shift").Value = "Morning" Then
                frmMilkPurchase.cboShift.SelectedIndex = 0
            Else
                frmMilkPurchase.cboShift.SelectedIndex = 1
            End If
            ' Same two-way mapping for milk type: "Buffalo" picks index 0 and every other value
            ' picks index 1.
            If DBal("MilkType").Value = "Buffalo" Then
                frmMilkPurchase.cboMilkType.SelectedIndex = 0
            Else
                frmMilkPurchase.cboMilkType.SelectedIndex = 1
            End If
            frmMilkPurchase.txtPartyCode.Text = DBal("PartyCode").Value
            frmMilkPurchase.txtFatPercentage.Text = IIf(DBal("FatPercentage").Value Is vDBNull, 0, DBal("FatPercentage").Value)
            frmMilkPurchase.txtCLRPercentage.Text = IIf(DBal("CLRPercentage").Value Is vDBNull, 0, DBal("CLRPercentage").Value)
            frmMilkPurchase.txtMilkRate.Text = IIf(DBal("MilkRate").Value Is vDBNull, 0, DBal("MilkRate").Value)
            frmMilkPurchase.txtSNFAddition.Text = IIf(DBal("SNFAddition").Value Is vDBNull, 0, DBal("SNFAddition").Value)
            frmMilkPurchase.txtFatRate.Text = IIf(DBal("FatRate").Value Is vDBNull, 0, DBal("FatRate").Value)
            frmMilkPurchase.txtSNFRate.Text = IIf(DBal("SNFRate").Value Is vDBNull, 0, DBal("SNFRate").Value)
            frmMilkPurchase.txtSNFKg.Text = IIf(DBal("SNFKg").Value Is vDBNull, 0, DBal("SNFKg").Value)
            frmMilkPurchase.txtSNFAmt.Text = IIf(DBal("SNFAmt").Value Is vDBNull, 0, DBal("SNFAmt").Value)
            frmMilkPurchase.txtFATKg.Text = IIf(DBal("FatKg").Value Is vDBNull, 0, DBal("FatKg").Value)
            frmMilkPurchase.txtFatAmt.Text = IIf(DBal("FatAmt").Value Is vDBNull, 0, DBal("FatAmt").Value)
            frmMilkPurchase.txtSNFPercentage.Text = IIf(DBal("SNFPercentage").Value Is vDBNull, 0, DBal("SNFPercentage").Value)
            frmMilkPurchase.txtMilk6Percentage.Text = IIf(DBal("Milk6Percentage").Value Is vDBNull, 0, DBal("Milk6Percentage").Value)

            DBal.MoveNext()
        Loop
        DBal.Close()
        Dim Rsj As DAO.Recordset
        Dim Qry35 As String
        ' A second query on the Voucher table for the same ID, read only for its ON16 value.
        Qry35 = "Select * From Voucher Where VoucherID=" & Val(LyEdit) & ""
        Rsj = cnDao.OpenRecordset(Qry35)
        Do While Rsj.EOF = False
            ' A null ON16 counts as 0; only the value 1 hides Save, and the caption change below
            ' still happens on the hidden button.
            If IIf(Rsj("ON16").Value Is vDBNull, 0, Rsj("ON16").Value) = 1 Then
                frmMilkPurchase.cmdSave.Visible = False
            End If

            Rsj.MoveNext()
        Loop
        Rsj.Close()
        ' The "&" makes U the access key on the relabelled button.
        frmMilkPurchase.cmdSave.Text = "&Update"
        frmMilkPurchase.txtVchNo.Focus()
        ' Lv1Load runs last, after every field has been filled from the record.
        frmMilkPurchase.Lv1Load()
        Exit Function

' Err.Number and Err.Description are shown on separate lines by the Chr(13) between them.
Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Same load sequence as the milk purchase routine, reading Transaction1 into frmMilkSale, but
    ''' with no ON16 check, so Save is always left visible.
    ''' </summary>
    Public Function LvEditmMilkSale()

        On Error GoTo Err1:

        Dim vDBNull As System.DBNull = System.DBNull.Value
        frmMilkSale.MdiParent = MDIParent1
        frmMilkSale.Show()

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        Qry1 = "Select * From Transaction1 Where VoucherID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            frmMilkSale.dtpDate.Value = Format(DBal("Date").Value, "dd-MM-yyyy")
            frmMilkSale.txtVoucherID.Text = DBal("VoucherID").Value
            frmMilkSale.txtVchNo.Text = DBal("VchNo").Value
            frmMilkSale.txtAccountID.Text = DBal("AccountID").Value
            frmMilkSale.lblFarmerName.Text = DBal("AccountName").Value
            frmMilkSale.txtQty.Text = IIf(DBal("Qty").Value Is vDBNull, 0, DBal("Qty").Value)
            frmMilkSale.txtSubtotal.Text = IIf(DBal("Subtotal").Value Is vDBNull, 0, DBal("Subtotal").Value)
            If DBal("Shift").Value = "Morning" Then
                frmMilkSale.cboShift.SelectedIndex = 0
            Else
                frmMilkSale.cboShift.SelectedIndex = 1
            End If
            If DBal("MilkType").Value = "Buffalo" Then
                frmMilkSale.cboMilkType.SelectedIndex = 0
            Else
                frmMilkSale.cboMilkType.SelectedIndex = 1
            End If
            frmMilkSale.txtPartyCode.Text = DBal("PartyCode").Value
            frmMilkSale.txtFatPercentage.Text = IIf(DBal("FatPercentage").Value Is vDBNull, 0, DBal("FatPercentage").Value)
            frmMilkSale.txtCLRPercentage.Text = IIf(DBal("CLRPercentage").Value Is vDBNull, 0, DBal("CLRPercentage").Value)
            frmMilkSale.txtMilkRate.Text = IIf(DBal("MilkRate").Value Is vDBNull, 0, DBal("MilkRate").Value)
            frmMilkSale.txtSNFAddition.Text = IIf(DBal("SNFAddition").Value Is vDBNull, 0, DBal("SNFAddition").Value)
            frmMilkSale.txtFatRate.Text = IIf(DBal("FatRate").Value Is vDBNull, 0, DBal("FatRate").Value)
            frmMilkSale.txtSNFRate.Text = IIf(DBal("SNFRate").Value Is vDBNull, 0, DBal("SNFRate").Value)
            frmMilkSale.txtSNFKg.Text = IIf(DBal("SNFKg").Value Is vDBNull, 0, DBal("SNFKg").Value)
            frmMilkSale.txtSNFAmt.Text = IIf(DBal("SNFAmt").Value Is vDBNull, 0, DBal("SNFAmt").Value)
            frmMilkSale.txtFATKg.Text = IIf(DBal("FatKg").Value Is vDBNull, 0, DBal("FatKg").Value)
            frmMilkSale.txtFatAmt.Text = IIf(DBal("FatAmt").Value Is vDBNull, 0, DBal("FatAmt").Value)
            frmMilkSale.txtSNFPercentage.Text = IIf(DBal("SNFPercentage").Value Is vDBNull, 0, DBal("SNFPercentage").Value)
            frmMilkSale.txtMilk6Percentage.Text = IIf(DBal("Milk6Percentage").Value Is vDBNull, 0, DBal("Milk6Percentage").Value)
            DBal.MoveNext()
        Loop
        DBal.Close()
        frmMilkSale.cmdSave.Text = "&Update"
        frmMilkSale.txtVchNo.Focus()
        frmMilkSale.Lv1Load()
        Exit Function

Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Loads the Items row whose ItemID is LyEdit into frmItems, then sets the buttons for editing
    ''' an existing item.
    ''' </summary>
    Public Function LvEditItem()
        On Error GoTo Err1:
        Dim vDBNull As System.DBNull = System.DBNull.Value
        frmItems.MdiParent = MDIParent1
        frmItems.Show()
        Dim Rs As DAO.Recordset
        Dim Qry35 As String
        Qry35 = "Select * From Items Where ItemID=" & Val(LyEdit) & ""
        Rs = cnDao.OpenRecordset(Qry35)
        Do While Rs.EOF = False
            frmItems.txtItemID.Text = Rs("ItemID").Value
            ' Appending "" turns a null column into an empty string, so text columns can be null
            ' without raising an error.
            frmItems.txtItemName.Text = Rs("ItemName").Value & ""

            frmItems.txtUnitName.Text = Rs("UnitName").Value & ""
            frmItems.txtSalePrice.Text = IIf(Rs("SalePrice").Value Is vDBNull, 0, Rs("SalePrice").Value)
            frmItems.txtPurchasePrice.Text = IIf(Rs("PurchasePrice").Value Is vDBNull, 0, Rs("PurchasePrice").Value)
            ' The OT1 column feeds the HSN code box.
            frmItems.txtHSNCode.Text = Rs("OT1").Value & ""
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' Save is disabled and Update and Delete are enabled, putting the form in edit mode for
        ' the loaded item.
        frmItems.cmdSave.Enabled = False
        frmItems.cmdUpdate.Enabled = True
        frmItems.cmdDelete.Enabled = True

        frmItems.txtItemName.Focus()
        Exit Function

Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Fills frmPurchase from the Transaction table, not Transaction1, for voucher LyEdit,
    ''' including item, quantity, price and remarks columns.
    ''' </summary>
    Public Function LvEditPurchase()
        On Error GoTo Err1:

        frmPurchase.MdiParent = MDIParent1
        frmPurchase.Show()

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        Qry1 = "Select * From Transaction Where VoucherID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            frmPurchase.txtVoucherID.Text = DBal("VoucherID").Value
            frmPurchase.txtVchNo.Text = DBal("VchNo").Value
            frmPurchase.dtpDate.Value = Format(DBal("Date").Value, "dd-MM-yyyy")
            frmPurchase.txtAccountID.Text = DBal("AccountID").Value
            frmPurchase.lblFarmerName.Text = DBal("AccountName").Value
            frmPurchase.txtItemID.Text = DBal("ItemID").Value
            frmPurchase.cboItemName.Text = DBal("ItemName").Value
            ' Qty, Price and Subtotal are assigned without a null guard here, unlike the milk
            ' forms, so a null value sends control to Err1.
            frmPurchase.txtQty.Text = DBal("Qty").Value
            frmPurchase.txtPrice.Text = DBal("Price").Value
            frmPurchase.txtSubtotal.Text = DBal("Subtotal").Value
            ' ShortNarration feeds the remarks box.
            frmPurchase.txtRemarks.Text = DBal("ShortNarration").Value
            If DBal("Shift").Value = "Morning" Then
                frmPurchase.cboShift.SelectedIndex = 0
            Else
                frmPurchase.cboShift.SelectedIndex = 1
            End If
            frmPurchase.txtPartyCode.Text = DBal("PartyCode").Value
            DBal.MoveNext()
        Loop
        DBal.Close()
        frmPurchase.cmdSave.Text = "&Update"
        frmPurchase.txtVchNo.Focus()
        frmPurchase.Lv1Load()
        Exit Function

Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Mirrors the purchase loader for frmSale, reading the same Transaction columns for voucher
    ''' LyEdit.
    ''' </summary>
    Public Function LvEditSale()
        On Error GoTo Err1:

        frmSale.MdiParent = MDIParent1
        frmSale.Show()

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        Qry1 = "Select * From Transaction Where VoucherID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            frmSale.txtVoucherID.Text = DBal("VoucherID").Value
            frmSale.txtVchNo.Text = DBal("VchNo").Value
            frmSale.dtpDate.Value = Format(DBal("Date").Value, "dd-MM-yyyy")
            frmSale.txtAccountID.Text = DBal("AccountID").Value
            frmSale.lblFarmerName.Text = DBal("AccountName").Value
            frmSale.txtItemID.Text = DBal("ItemID").Value
            frmSale.cboItemName.Text = DBal("ItemName").Value
            frmSale.txtQty.Text = DBal("Qty").Value
            frmSale.txtPrice.Text = DBal("Price").Value
            frmSale.txtSubtotal.Text = DBal("Subtotal").Value
            frmSale.txtRemarks.Text = DBal("ShortNarration").Value
            If DBal("Shift").Value = "Morning" Then
                frmSale.cboShift.SelectedIndex = 0
            Else
                frmSale.cboShift.SelectedIndex = 1
            End If
            frmSale.txtPartyCode.Text = DBal("PartyCode").Value
            DBal.MoveNext()
        Loop
        DBal.Close()
        frmSale.cmdSave.Text = "&Update"
        frmSale.txtVchNo.Focus()
        frmSale.Lv1Load()
        Exit Function

Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Returns an account's balance as of vDate: its OpBal plus the sum of Amount1 over Tran rows
    ''' dated on or before vDate. For example, OpBal 500 with Tran amounts 200 and -50 up to that
    ''' date gives 650. The return type is Object; when no Account row matches, the result is never
    ''' assigned and the caller gets Nothing.
    ''' </summary>
    Public Function GetTempAccountBal(vAccountID As Integer, vDate As Date)
        Dim vTempBal As Double = 0
        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        Dim vDBNull As System.DBNull = System.DBNull.Value
        ' The correlated subquery sums Tran per account, and the date is written as an Access
        ' #yyyy-MM-dd# literal, whose year-month-day order is unambiguous.
        Qry1 = "Select AccountID,OpBal,DC,(Select Sum(Amount1) From Tran Where Date <=#" & Format(vDate, "yyyy-MM-dd") & "# And Tran.AccountID=Account.AccountID)as AccBal from Account Where AccountID=" & Val(vAccountID) & ""
        ' There is no error handler here, so a failed query raises to the caller instead of
        ' showing a message box.
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            ' Sum yields null when the account has no Tran rows up to vDate, and OpBal may be
            ' null; both are read as 0 so the total is never null.
            vTempBal = IIf(DBal("OpBal").Value Is vDBNull, 0, DBal("OpBal").Value) + IIf(DBal("AccBal").Value Is vDBNull, 0, DBal("AccBal").Value)
            GetTempAccountBal = Val(vTempBal)
            DBal.MoveNext()
        Loop
        DBal.Close()


    End Function

    ''' <summary>
    ''' Reads the Voucher row for LyEdit and calls the loader that matches its TransactionType. The
    ''' loaders read LyEdit themselves, so it must stay unchanged during the call. A type not listed
    ''' here, or no matching row, does nothing.
    ''' </summary>
    Public Function EditModifyVoucher()
        On Error GoTo Err1:

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        ' Int truncates a fractional ID, e.g. 12.7 becomes 12, whereas the loaders it calls pass
        ' Val(LyEdit) unchanged.
        Qry1 = "Select * From [Voucher] Where VoucherID=" & Int(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            If DBal("TransactionType").Value = "Milk Purchase" Then
                Call LvEditmMilkPurchase()
            ElseIf DBal("TransactionType").Value = "Milk Sale" Then
                Call LvEditmMilkSale()
            ElseIf DBal("TransactionType").Value = "Purchase" Then
                Call LvEditPurchase()
            ElseIf DBal("TransactionType").Value = "Sale" Then
                Call LvEditSale()
            ElseIf DBal("TransactionType").Value = "Payment" Then
                Call LvEditPayment()
            ElseIf DBal("TransactionType").Value = "Receipt" Or DBal("TransactionType").Value = "Journal" Then
                Call LvEditReceipt()
            ElseIf DBal("TransactionType").Value = "Bill" Then
                Call LvEditBill()
            End If
            DBal.MoveNext()
        Loop
        DBal.Close()
        Exit Function

Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Loads the Voucher row itself, not its transaction lines, into frmPayment: party, narration
    ''' and total amount.
    ''' </summary>
    Public Function LvEditPayment()
        On Error GoTo Err1:

        Dim vDBNull As System.DBNull = System.DBNull.Value

        frmPayment.MdiParent = MDIParent1
        frmPayment.Show()

        Dim Rs As DAO.Recordset
        Dim Qry35 As String
        Qry35 = "Select * From Voucher Where VoucherID=" & Val(LyEdit) & ""
        Rs = cnDao.OpenRecordset(Qry35)
        Do While Rs.EOF = False
            frmPayment.txtVoucherID.Text = Rs("VoucherID").Value
            frmPayment.txtVchNo.Text = Rs("VchNo").Value
            frmPayment.dtpDate.Value = Format(Rs("Date").Value, "dd-MM-yyyy")
            frmPayment.txtAccountID.Text = Rs("AccountID").Value
            frmPayment.lblFarmerName.Text = Rs("AccountName").Value
            ' LongNarration feeds the short-narration combo.
            frmPayment.cboShortNarration.Text = Rs("LongNarration").Value & ""
            frmPayment.txtPartyCode.Text = Rs("PartyCode").Value & ""
            frmPayment.txtAmount.Text = IIf(Rs("TotalAmount").Value Is vDBNull, 0, Rs("TotalAmount").Value)
            Rs.MoveNext()
        Loop
        Rs.Close()
        frmPayment.cmdSave.Text = "&Update"
        ' Focus starts on the date picker, not on the voucher number as in the transaction forms.
        frmPayment.dtpDate.Focus()
        frmPayment.Lv1Load()

        Exit Function
Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Same as the payment loader but for frmReceipt, which also serves Journal vouchers.
    ''' </summary>
    Public Function LvEditReceipt()
        On Error GoTo Err1:

        Dim vDBNull As System.DBNull = System.DBNull.Value

        frmReceipt.MdiParent = MDIParent1
        frmReceipt.Show()

        Dim Rs As DAO.Recordset
        Dim Qry35 As String
        Qry35 = "Select * From Voucher Where VoucherID=" & Val(LyEdit) & ""
        Rs = cnDao.OpenRecordset(Qry35)
        Do While Rs.EOF = False
            frmReceipt.txtVoucherID.Text = Rs("VoucherID").Value
            frmReceipt.txtVchNo.Text = Rs("VchNo").Value
            frmReceipt.dtpDate.Value = Format(Rs("Date").Value, "dd-MM-yyyy")
            frmReceipt.txtAccountID.Text = Rs("AccountID").Value
            frmReceipt.lblFarmerName.Text = Rs("AccountName").Value & ""
            frmReceipt.cboShortNarration.Text = Rs("LongNarration").Value & ""
            frmReceipt.txtPartyCode.Text = Rs("PartyCode").Value & ""
            ' The header shows the type in upper case, e.g. "Journal" becomes "JOURNAL", while
            ' txtTranType keeps the stored spelling.
            frmReceipt.lblHeader.Text = UCase(Rs("TransactionType").Value)
            frmReceipt.txtTranType.Text = Rs("TransactionType").Value
            frmReceipt.txtAmount.Text = IIf(Rs("TotalAmount").Value Is vDBNull, 0, Rs("TotalAmount").Value)
            Rs.MoveNext()
        Loop
        Rs.Close()
        frmReceipt.cmdSave.Text = "&Update"
        frmReceipt.dtpDate.Focus()
        frmReceipt.Lv1Load()

        Exit Function
Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Loads an Account row into frmAccount, mapping its OT, ON and OM columns to specific
    ''' controls, then loads the photo from the stored path.
    ''' </summary>
    Public Function LvEditAccount()
        On Error GoTo Err1:
        Dim vDBNull As System.DBNull = System.DBNull.Value
        frmAccount.MdiParent = MDIParent1
        frmAccount.Show()

        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        ' This query filters on AccountID, so here LyEdit holds an account ID rather than a
        ' voucher ID.
        Qry1 = "Select * From Account Where AccountID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            frmAccount.txtAccountID.Text = DBal("AccountID").Value
            frmAccount.txtAccountName.Text = DBal("AccountName").Value
            frmAccount.txtPrintName.Text = DBal("PrintName").Value & ""
            frmAccount.txtAddress.Text = DBal("Address").Value & ""
            frmAccount.txtCity.Text = DBal("City").Value & ""
            frmAccount.txtOPBal.Text = IIf(DBal("OpBal").Value Is vDBNull, 0, DBal("OpBal").Value)
            frmAccount.txtCommissionPercentage.Text = IIf(DBal("AnnualDR").Value Is vDBNull, 0, DBal("AnnualDR").Value)
            ' OT1 and OT2 are copied only when non-empty, so an empty or null value leaves the
            ' combo's current text untouched.
            If IIf(DBal("OT1").Value Is vDBNull, "", DBal("OT1").Value) = "" Then

            Else
                frmAccount.cboPerBM.Text = DBal("OT1").Value & ""
            End If
            If IIf(DBal("OT2").Value Is vDBNull, "", DBal("OT2").Value) = "" Then

            Else
                frmAccount.cboPerCM.Text = DBal("OT2").Value & ""
            End If

            frmAccount.cboGender.Text = DBal("OT5").Value & ""
            ' ON1 through ON5 fill numeric boxes; nulls show as 0.
            frmAccount.txtBM.Text = IIf(DBal("ON1").Value Is vDBNull, 0, DBal("ON1").Value)
            frmAccount.txtCM.Text = IIf(DBal("ON2").Value Is vDBNull, 0, DBal("ON2").Value)
            frmAccount.txtBMCLR.Text = IIf(DBal("ON3").Value Is vDBNull, 0, DBal("ON3").Value)
            frmAccount.txtCMCLR.Text = IIf(DBal("ON4").Value Is vDBNull, 0, DBal("ON4").Value)
            frmAccount.txtAge.Text = IIf(DBal("ON5").Value Is vDBNull, 0, DBal("ON5").Value)
            frmAccount.txtPartyCode.Text = DBal("PartyCode").Value & ""
            frmAccount.txtMobile.Text = DBal("mobile").Value & ""
            frmAccount.txtCaste.Text = DBal("OT11").Value & ""
            frmAccount.txtBankName.Text = DBal("OT12").Value & ""
            frmAccount.txtAccountNo.Text = DBal("OT13").Value & ""
            frmAccount.txtIFSCCode.Text = DBal("OT14").Value & ""
            frmAccount.txtMICRCode.Text = DBal("OT15").Value & ""
            frmAccount.txtIDCardNo.Text = DBal("OT16").Value & ""
            frmAccount.txtPhoto.Text = DBal("OM1").Value & ""
            ' ON6 picks the option button: 0 or null selects optPercentage, and any other value
            ' selects optPerLtr.
            If IIf(DBal("ON6").Value Is vDBNull, 0, DBal("ON6").Value) = 0 Then
                frmAccount.optPercentage.Checked = True
            Else
                frmAccount.optPerLtr.Checked = True
            End If
            ' Any nonzero ON7 ticks the deactivate box; 0 or null clears it.
            If IIf(DBal("ON7").Value Is vDBNull, 0, DBal("ON7").Value) = 0 Then
                frmAccount.chkDeActivate.Checked = False
            Else
                frmAccount.chkDeActivate.Checked = True
            End If
            ' From here to the end of the function, errors are skipped instead of reaching Err1,
            ' including in later loop passes and in the Close below. A missing or unreadable photo
            ' file just leaves the image unchanged.
            On Error Resume Next
            If IIf(DBal("OM1").Value Is vDBNull, "", DBal("OM1").Value) = "" Then
            Else
                ' OM1 is used as a file path; the same value is also shown in txtPhoto above.
                frmAccount.ImgPhoto.Image = System.Drawing.Image.FromFile(DBal("OM1").Value)
            End If

            ' Clears any error from the image load so Err holds no leftover value.
            Err.Clear()

            DBal.MoveNext()
        Loop
        DBal.Close()
        ' On the account form, the cmdNew button is the one relabelled as Update.
        frmAccount.cmdNew.Text = "&Update"
        frmAccount.txtPartyCode.Focus()
        Exit Function
Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function


    ''' <summary>
    ''' Loads a bill voucher into frmBill in two passes. The Voucher header is read first, with the
    ''' party's mobile number taken from Account. Each Transaction line for the voucher then goes
    ''' into the Lv1 list, after which TotAmt runs.
    ''' </summary>
    Public Function LvEditBill()
        On Error GoTo Err1:

        Dim vDBNull As System.DBNull = System.DBNull.Value
        frmBill.MdiParent = MDIParent1
        frmBill.Show()
        Dim DBal As DAO.Recordset
        Dim Qry1 As String
        Dim lItem As ListViewItem

        Qry1 = "Select * From Voucher Where VoucherID=" & Val(LyEdit) & ""
        DBal = cnDao.OpenRecordset(Qry1)
        Do While DBal.EOF = False
            frmBill.txtVoucherID.Text = DBal("VoucherID").Value
            frmBill.dtpDate.Value = Format(DBal("Date").Value, "dd-MM-yyyy")
            frmBill.txtVchNo.Text = DBal("VchNo").Value
            frmBill.txtPartyCode.Text = DBal("PartyCode").Value & ""
            frmBill.txtFromDate.Text = DBal("OT1").Value & ""
            frmBill.txtToDate.Text = DBal("OT2").Value & ""
            frmBill.lblFarmerName.Text = DBal("AccountName").Value & ""
            frmBill.txtAccountID.Text = DBal("AccountID").Value & ""
            Dim DBal2 As DAO.Recordset
            ' A second recordset per header row fetches the mobile number. If no Account matches,
            ' the label keeps its old text. It is closed on each pass, before the next pass opens
            ' another.
            DBal2 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & DBal("AccountID").Value & "")
            If DBal2.EOF = False Then
                frmBill.lblMobile.Text = DBal2("mobile").Value & ""
            End If
            DBal2.Close()
            ' Resume Next stays in force for the rest of the function, so errors in these date
            ' assignments, the line loop and the final Close no longer reach Err1. An
            ' unconvertible OD1 or OD2 leaves its picker at its previous value.
            On Error Resume Next
            frmBill.dtpFromDate.Value = Format(DBal("OD1").Value, "dd-MM-yyyy")
            frmBill.dtpToDate.Value = Format(DBal("OD2").Value, "dd-MM-yyyy")
            Err.Clear()

            DBal.MoveNext()
        Loop
        DBal.Close()


        ' DBal is reused for the line items, sorted by OD1, then VchNo, then Shift in descending
        ' order.
        DBal = cnDao.OpenRecordset("Select * From Transaction Where VoucherID=" & Val(LyEdit) & " Order By OD1,VchNo,Shift Desc")
        ' Clearing first keeps rows from a previously loaded bill out of the list.
        frmBill.Lv1.Items.Clear()
        Do While DBal.EOF = False
            ' Each row fills 12 columns in this order: ON1, OD1 date, ON2, shift, milk type,
            ' quantity, fat percentage, fat kg, CLR, SNF percentage, rate and subtotal.
            lItem = frmBill.Lv1.Items.Add(DBal("ON1").Value)
            lItem.SubItems.Add(Format(DBal("OD1").Value, "dd-MM-yyyy"))
            lItem.SubItems.Add(DBal("ON2").Value & "")
            lItem.SubItems.Add(DBal("Shift").Value & "")
            lItem.SubItems.Add(DBal("MilkType").Value & "")
            lItem.SubItems.Add(IIf(DBal("Qty").Value Is vDBNull, 0, DBal("Qty").Value))
            lItem.SubItems.Add(IIf(DBal("FatPercentage").Value Is vDBNull, 0, DBal("FatPercentage").Value))
            lItem.SubItems.Add(IIf(DBal("FatKg").Value Is vDBNull, 0, DBal("FatKg").Value))
            lItem.SubItems.Add(IIf(DBal("CLRPercentage").Value Is vDBNull, 0, DBal("CLRPercentage").Value))
            ' The last three values are formatted to two decimals, e.g. a subtotal of 125.5 shows
            ' as "125.50"; the earlier numeric columns show as stored, with null as 0.
            lItem.SubItems.Add(Format(IIf(DBal("SNFPercentage").Value Is vDBNull, 0, DBal("SNFPercentage").Value), "0.00"))
            lItem.SubItems.Add(Format(IIf(DBal("MilkRate").Value Is vDBNull, 0, DBal("MilkRate").Value), "0.00"))
            lItem.SubItems.Add(Format(IIf(DBal("Subtotal").Value Is vDBNull, 0, DBal("Subtotal").Value), "0.00"))
            DBal.MoveNext()
        Loop
        DBal.Close()
        ' TotAmt runs after the list is complete, so every loaded line is present when it is
        ' called.
        frmBill.TotAmt()
        Exit Function
Err1:   MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
        Exit Function
    End Function

End Module
