' Milk purchase rates and amounts are computed from fat, SNF or CLR readings, and the form's text
' boxes carry the data between steps. Each cow formula set reads quantity and readings from the
' form, reads fixed rates through the Get... settings, and writes txtMilkRate, the fat and SNF
' amounts and txtSubtotal back. Later steps re-read the formatted text with Val, so two-decimal
' rounding carries forward. Rate-list lookups must fill txtMilkRate before amounts are calculated.
' The rest of the file deletes a listed entry and steps between dates that have milk purchase
' vouchers, reloading the list each time.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Math
Imports Newtonsoft.Json

Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

    Public Function GetCowFormulaSet17()
        txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
        txtFatRate.Text = Format(Val((Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100)), "0.00")
        txtSNFRate.Text = Format(Val((Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100)), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
        txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")

        ' Per-litre rate is fat% times fat rate plus SNF% times SNF rate, each divided by 100. For
        ' example, fat 4.0 at 500 gives 20.00, SNF 8.5 at 200 gives 17.00, so the rate is 37.00
        ' and 10 litres give 370.00.
        txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
        txtFatRate.Text = Format(Val(GetCowMilkFatRate), "0.00")
        txtSNFRate.Text = Format(Val(GetCowMilkSNFRate), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFPercentage.Text) * Val(txtSNFRate.Text) / 100, "0.00")
        txtFatAmt.Text = Format(Val(txtFatPercentage.Text) * Val(txtFatRate.Text) / 100, "0.00")
        txtMilkRate.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtMilkRate.Text) * Val(txtQty.Text), "0.00")

        ' The rounded subtotal is stored without a format, so 370.40 shows as "370".
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Function

    Public Function GetCowFormulaSet29()
        If GetInputMethod = "FAT/CLR" Then
            ' In FAT/CLR mode the CLR reading replaces SNF. For example, fat 4.0 plus SNF 8.5 is
            ' 12.5, times 2.32 gives a rate of 29.00.
            txtMilkRate.Text = Format(Val((Val(txtFatPercentage.Text) + Val(txtCLRPercentage.Text))) * 2.32, "0.00")
        Else
            txtMilkRate.Text = Format(Val((Val(txtFatPercentage.Text) + Val(txtSNFPercentage.Text))) * 2.32, "0.00")
        End If
        txtSubtotal.Text = Format(Val(txtMilkRate.Text) * Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Function
    Public Function GetCowFormulaSet30()
        Dim FATKGRate As Double
        ' The formatted string is converted back to Double, so the rate is cut to two decimals
        ' before use.
        FATKGRate = Format(Val(GetCowMilkFatRate), "0.00")
        ' With 100 litres at 4.0 fat this gives 0.400 fat kg. For the SNF line, SNF 8.5 gives
        ' (212.5 + 14 + 8) × 100 / 10000 = 2.345 kg.
        txtFATKg.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) / 1000, "0.000")
        txtSNFKg.Text = Format(((25 * Val(txtSNFPercentage.Text)) + 14 + (Val(txtFatPercentage.Text) * 2)) * Val(txtQty.Text) / 10000, "0.000")
        txtFatAmt.Text = Format(Val(FATKGRate) * 0.6 * Val(txtFATKg.Text), "0.00")
        ' SNF kg is paid at the fat rate × 65 × 40 / 100 / 85, about 0.306 of the fat rate, while
        ' fat kg is paid at 0.6 of it.
        txtSNFAmt.Text = Format(Val(FATKGRate) * 65 * 40 / 100 / 85 * Val(txtSNFKg.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        ' The rate is derived after the amounts, from the unrounded subtotal. Quantity must be
        ' non-zero for a numeric rate.
        txtMilkRate.Text = Format(Val(txtSubtotal.Text) / Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Function
    Public Function GetCowFormulaSet11()
        Dim FATKGRate As Double
        FATKGRate = Format(Val(GetCowMilkFatRate), "0.00")

        ' A zero SNF rate means only fat is paid. For example, 10 litres × 300 × 4.0 / 100 gives
        ' 120.00 and a rate of 12.00. Otherwise SNF% and the SNF rate join the product as extra
        ' factors.
        If Val(GetCowMilkSNFRate) = 0 Then
            txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(FATKGRate) * Val(txtFatPercentage.Text)) / 100, "0.00")
        Else
            txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(FATKGRate) * Val(txtFatPercentage.Text) * Val(txtSNFPercentage.Text) * Val(GetCowMilkSNFRate)) / 100, "0.00")
        End If

        txtMilkRate.Text = Format(Val(txtSubtotal.Text) / Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            ' Unlike the other sets, the rounded value keeps two decimals, so 120.40 becomes
            ' "120.00".
            txtSubtotal.Text = Format(Math.Round(Val(txtSubtotal.Text), 0), "0.00")
        End If
    End Function
    Public Function GetCowListRate()
        ' Ord holds DBNull.Value so the field value can be compared to it with Is.
        Dim Ord As DBNull

        Ord = System.DBNull.Value
        Dim rs As DAO.Recordset

        If GetInputMethod = "FAT/SNF" Then
            ' Readings pass through Val, so they enter the query as plain numbers. In the other
            ' input mode the CLR reading is matched against the SNF column.
            rs = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Cow' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtSNFPercentage.Text) & "")
        Else
            rs = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Cow' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtCLRPercentage.Text) & "")
        End If
        ' With no matching row, txtMilkRate keeps its previous value. A null MilkRate becomes 0.
        ' The cow rate is written unformatted, while the buffalo version formats it to two
        ' decimals.
        If Not rs.EOF Then
            txtMilkRate.Text = IIf(rs.Fields("MilkRate").Value Is Ord, 0, rs.Fields("MilkRate").Value)
        End If
        rs.Close()

    End Function
    Public Function GetCowFormulaSet1()

        txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
        ' Fat takes 60% of the fixed rate spread over 6.5 fat, and SNF takes 40% over 8.5. For
        ' example, a rate of 30 gives a fat rate of 2.77 and an SNF rate of 1.41, which then
        ' multiply the fat and SNF kg.
        txtFatRate.Text = Format(Val((Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100)), "0.00")
        txtSNFRate.Text = Format(Val((Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100)), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
        txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Function
    Public Function GetBuffaloFormulaListWise()
        ' txtMilkRate is filled from the list before GetCalculateAmt runs.
        GetBMListRate()
        GetCalculateAmt()
    End Function
    Public Function GetBMListRate()
        Dim Ord As DBNull

        Ord = System.DBNull.Value
        Dim rs As DAO.Recordset

        If GetInputMethod = "FAT/SNF" Then

            ' The lookup matches the cow lookup but for Buffalo rows.
            rs = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Buffalo' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtSNFPercentage.Text) & "")
        Else
            rs = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Buffalo' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtCLRPercentage.Text) & "")
        End If
        If Not rs.EOF Then
            txtMilkRate.Text = Format(IIf(rs.Fields("MilkRate").Value Is Ord, 0, rs.Fields("MilkRate").Value), "0.00")
        End If
        rs.Close()
    End Function
    Private Sub txtCLRPercentage_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCLRPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMilkType.Focus()
            ' Fat and SNF are derived from CLR only when that setting is "Y".
            If GetCalculateSNFFromCLR = "Y" Then
                CalculateFATSNF()
            End If
        End If
    End Sub
    Private Sub txtCLRPercentage_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCLRPercentage.KeyUp
        ' The rate is recalculated on every key release, so it follows the CLR box as it is typed.
        GetMilkRateSetting()
    End Sub

    Private Sub Lv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        Dim mbtn As Integer
        If Val(Lv1.SelectedItems.Count) > 0 Then
            If e.KeyCode = Keys.Delete Then
                ' The guard checks the voucher loaded in txtVoucherID, not the selected row.
                If deleterecordentry() = False Then
                Else
                    mbtn = MsgBox("Are you sure to delete this entry" & Chr(13) & "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & Chr(13) & "Code : " & Lv1.SelectedItems(0).SubItems(4).Text & Chr(13) & "Name : " & Lv1.SelectedItems(0).SubItems(5).Text, vbQuestion + vbYesNo, "Confirm Delete")
                    If mbtn = vbYes Then
                        ' Rows keyed by the selected VoucherID (sub-item 0) are removed from Tran,
                        ' then Transaction1, then Voucher. Clean and Lv1Load afterwards reset the
                        ' form and refresh the list.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                        cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                        MsgBox("Entry has been deleted sucessfully", vbInformation, "")
                        Clean()
                        Lv1Load()
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub frmMilkPurchase_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Undocking, shrinking and re-filling forces the panel to lay out again to the new client
        ' size.
        Panel1.Dock = DockStyle.None
        Panel1.Size = New Size(New Point(3, 3))
        Panel1.Dock = DockStyle.Fill
    End Sub

    Private Sub LvAccount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(LvAccount.SelectedItems.Count) > 0 Then
                ' The account ID is set first because the three lookups that follow are called in
                ' this order after it.
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
                GetFarmerBalance()
                GetAccountWiseRate()
            End If
        End If

    End Sub
    Function deleterecordentry() As Boolean
        Dim rs As DAO.Recordset
        ' The function returns True only when no Voucher row with this ID has ON16=1. Otherwise it
        ' shows a message and returns the default False.
        rs = cnDao.OpenRecordset("select * from [Voucher] where [VoucherID] =" & Val(txtVoucherID.Text) & " AND ON16=1")
        If rs.EOF = False Then
            MsgBox("This Entry Can't be Delete Because this entry been use in Transaction Can't be Deleted", vbCritical, "Can't be Delete")
        Else
            deleterecordentry = True
        End If
    End Function
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' On Error Resume Next hides query failures here, as in the other navigation buttons.
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' Grouping gives one row per date and shift, and the first row is the latest date. Order
        ' within a date is not fixed by the query, so which shift is picked is unspecified.
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Purchase') Group By Date,Shift Order By Date Desc")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' Only dates strictly after the current one match, so the other shift of the same date is
        ' not reached. Ascending order picks the nearest later date, and the date goes into an
        ' Access #yyyy-MM-dd# literal.
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Purchase') And Date >#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub

    Private Sub cmdPrev_Click(sender As Object, e As System.EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' This is the mirror of Next: earlier dates only, newest first.
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Purchase') And Date <#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date Desc")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub

    Private Sub cmdFirst_Click(sender As Object, e As System.EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim rs As DAO.Recordset
        ' Ascending order makes the first row the earliest date.
        rs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Purchase') Group By Date,Shift Order By Date")
        If rs.EOF = False Then
            dtpDate.Value = Format(rs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rs.Close()
    End Sub
End Class
