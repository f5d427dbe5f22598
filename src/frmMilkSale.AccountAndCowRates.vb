Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.Math
Imports System.Net.NetworkInformation

Partial Public Class frmMilkSale
    Inherits System.Windows.Forms.Form

    Function GetAccountWiseRate()
        Dim Rst As DAO.Recordset
        Dim nullValue As DBNull = System.DBNull.Value
        ' The AccountID comes from Val of the text box, so a blank or non-numeric ID searches for
        ' 0. When no row matches, the text boxes and the shared account rate values keep whatever
        ' they held before, and the subtotal below is still worked out from them.
        Rst = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Rst.EOF = False Then
            ' Milk type index 0 reads the buffalo columns (ON1 rate, ON3 CLR); any other index
            ' reads the cow columns (ON2 rate, ON4 CLR). A null column counts as 0.
            If cboMilkType.SelectedIndex = 0 Then
                txtMilkRate.Text = IIf(Rst.Fields("ON1").Value Is nullValue, 0, Rst.Fields("ON1").Value)
                ' The CLR box is overwritten only when the account holds a nonzero CLR, so a zero
                ' or null keeps the value already typed.
                If IIf(Rst.Fields("ON3").Value Is nullValue, 0, Rst.Fields("ON3").Value) <> 0 Then
                    txtCLRPercentage.Text = IIf(Rst.Fields("ON3").Value Is nullValue, 0, Rst.Fields("ON3").Value)
                End If
            Else
                txtMilkRate.Text = IIf(Rst.Fields("ON2").Value Is nullValue, 0, Rst.Fields("ON2").Value)
                If IIf(Rst.Fields("ON4").Value Is nullValue, 0, Rst.Fields("ON4").Value) <> 0 Then
                    txtCLRPercentage.Text = IIf(Rst.Fields("ON4").Value Is nullValue, 0, Rst.Fields("ON4").Value)
                End If
            End If

            ' All six values are kept in shared variables so that the formula methods below can
            ' test the account rate and rate type without reading Account again.
            GetAccountBMRate = IIf(Rst.Fields("ON1").Value Is nullValue, 0, Rst.Fields("ON1").Value)
            GetAccountCMRate = IIf(Rst.Fields("ON2").Value Is nullValue, 0, Rst.Fields("ON2").Value)
            GetAccountBMCLR = IIf(Rst.Fields("ON3").Value Is nullValue, 0, Rst.Fields("ON3").Value)
            GetAccountCowCLR = IIf(Rst.Fields("ON4").Value Is nullValue, 0, Rst.Fields("ON4").Value)
            GetAccountBMRateType = Rst.Fields("OT1").Value & ""
            GetAccountCowRateType = Rst.Fields("OT2").Value & ""
        End If
        Rst.Close()
        ' A rate type of "Fat" charges by fat: Qty × Fat% × rate, so 10 litres at 6.5 fat and rate
        ' 7 give 455.00. Any other type, including blank, charges Qty × rate, so 10 × 50 gives
        ' 500.00.
        If cboMilkType.SelectedIndex = 0 Then
            If GetAccountBMRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        Else
            If GetAccountCowRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        End If

        ' Only a setting whose Val is exactly 1 turns on whole-number rounding of the subtotal.
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
        End If
    End Function

    ''' <summary>
    ''' A zero account cow rate means the rate comes from the MilkRates list for the current fat and
    ''' SNF/CLR. Otherwise the account's own rate is applied with its rate type.
    ''' </summary>
    Function GetCowFormulaListWise()
        If Val(GetAccountCMRate) = 0 Then
            GetCowListRate()
            GetCalculateAmt()
        Else
            If GetAccountCowRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
            If Val(GetAutoRoundOff) = 1 Then
                txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
            End If
        End If
    End Function
    ''' <summary>
    ''' This is the plain litres × rate charge, so 12.5 litres at 42 gives 525.00. Rounding follows
    ''' the same setting as the other formulas.
    ''' </summary>
    Function GetCalculateAmt()
        txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
        End If
    End Function
    ''' <summary>
    ''' With no account cow rate, the rate is built from fat and SNF. For example, fat 4.0 at fat
    ''' rate 300 gives 12.000 and SNF 8.5 at SNF rate 200 gives 17.000. Their sum, 29.000, becomes
    ''' the rate, and 10 litres give 290.00.
    ''' </summary>
    Function GetCowFormulaSet16()
        If Val(GetAccountCMRate) = 0 Then
            txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
            txtFatRate.Text = Format(Val(GetCowMilkFatRate), "0.00")
            txtSNFRate.Text = Format(Val(GetCowMilkSNFRate), "0.00")
            txtSNFAmt.Text = Format(Val(txtSNFPercentage.Text) * Val(txtSNFRate.Text) / 100, "0.000")
            txtFatAmt.Text = Format(Val(txtFatPercentage.Text) * Val(txtFatRate.Text) / 100, "0.000")
            txtMilkRate.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.000")
            txtSubtotal.Text = Format(Val(txtMilkRate.Text) * Val(txtQty.Text), "0.00")
        Else
            If GetAccountCowRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        End If
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
        End If
    End Function


    ''' <summary>
    ''' The SNF column of MilkRates is compared with SNF% under the "FAT/SNF" input method and with
    ''' CLR% under any other method. The match is exact on both numbers, and when no row matches,
    ''' the rate box is left unchanged. Unlike the buffalo lookup, the rate found here is written
    ''' without "0.00" formatting.
    ''' </summary>
    Function GetCowListRate()
        Dim nullValue As DBNull = System.DBNull.Value
        Dim rstListRate As DAO.Recordset
        If GetInputMethod = "FAT/SNF" Then
            rstListRate = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Cow' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtSNFPercentage.Text) & "")
        Else
            rstListRate = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Cow' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtCLRPercentage.Text) & "")
        End If
        If rstListRate.EOF = False Then
            txtMilkRate.Text = IIf(rstListRate.Fields("MilkRate").Value Is nullValue, 0, rstListRate.Fields("MilkRate").Value)
        End If
        rstListRate.Close()
    End Function

    ''' <summary>
    ''' With no account cow rate, the fixed rate is split through the constants below. For rate 52,
    ''' the fat rate is 52 × 60 / 6.5 / 100 = 4.80 and the SNF rate is 52 × 40 / 8.5 / 100 ≈ 2.45.
    ''' FAT Kg 0.65 and SNF Kg 0.85 then give 3.12 + 2.08 = 5.20.
    ''' </summary>
    Function GetCowFormulaSet1()
        If Val(GetAccountCMRate) = 0 Then
            txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
            txtFatRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100), "0.00")
            txtSNFRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100), "0.00")
            ' Amounts here use the kg boxes, not the percentages, so those boxes must already be
            ' filled before this runs.
            txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
            txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
            txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")

        Else
            If GetAccountCowRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        End If
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
        End If
    End Function

    ''' <summary>
    ''' This mirrors the cow list-wise logic, but the rounding step sits after both branches.
    ''' </summary>
    Function GetBuffaloFormulaListWise()
        If Val(GetAccountBMRate) = 0 Then
            GetBMListRate()
            GetCalculateAmt()
        Else
            If GetAccountBMRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        End If
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Round(Val(txtSubtotal.Text), 0)
        End If
    End Function
    Function GetBMListRate()
        Dim nullValue As DBNull = System.DBNull.Value
        Dim rstListRate As DAO.Recordset
        If GetInputMethod = "FAT/SNF" Then
            rstListRate = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Buffalo' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtSNFPercentage.Text) & "")
        Else
            rstListRate = cnDao.OpenRecordset("Select * From MilkRates Where MilkType='Buffalo' And Fat= " & Val(txtFatPercentage.Text) & " And SNF=" & Val(txtCLRPercentage.Text) & "")
        End If
        If rstListRate.EOF = False Then
            txtMilkRate.Text = Format(IIf(rstListRate.Fields("MilkRate").Value Is nullValue, 0, rstListRate.Fields("MilkRate").Value), "0.00")
        End If
        rstListRate.Close()
    End Function

    Private Sub txtCLRPercentage_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCLRPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMilkType.Focus()
        End If
    End Sub

    Private Sub txtCLRPercentage_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCLRPercentage.KeyUp
        GetMilkRateSetting()
    End Sub

    ''' <summary>
    ''' Delete acts only when the list has rows, an item is selected and the user confirms. The
    ''' sub-item indexes in the message must match this form's list layout.
    ''' </summary>
    Private Sub Lv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If Val(Lv1.Items.Count) > 0 Then
            If e.KeyCode = Keys.Delete AndAlso Lv1.SelectedItems.Count > 0 Then
                If MsgBox("Are you sure to delete this entry" & vbCr & _
                                 "Entry No. " & Lv1.SelectedItems(0).SubItems(1).Text & vbCr & _
                                 "Code : " & Lv1.SelectedItems(0).SubItems(3).Text & vbCr & _
                                 "Name : " & Lv1.SelectedItems(0).SubItems(4).Text, vbQuestion + vbYesNo, "Confirm Delete") = vbYes Then


                    ' All three deletes use the VoucherID from the item's own text. Ledger rows,
                    ' detail rows and the voucher row sharing that ID are all removed together.
                    cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")

                    cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")

                    cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")

                    MsgBox("Entry has been deleted sucessfully", vbInformation)
                    Clean()
                    Lv1Load()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Placeholders are replaced one after another in the current template text. Replace is
    ''' case-sensitive here, so a placeholder spelled with different case stays in the message. Both
    ''' {Rate} and {Rate Per Ltr.} receive the milk rate.
    ''' </summary>
    Function GetSendPartySMS()
        Dim pname As String
        GetSMSTempEntryWise()

        GetSendMessage = Replace(GetMessageTemplate, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
        GetSendMessage = Replace(GetSendMessage, "{Farmer Name}", lblFarmerName.Text)
        GetSendMessage = Replace(GetSendMessage, "{Shift}", cboShift.Text)
        GetSendMessage = Replace(GetSendMessage, "{Ltr.}", txtQty.Text)
        GetSendMessage = Replace(GetSendMessage, "{Fat%}", txtFatPercentage.Text)
        GetSendMessage = Replace(GetSendMessage, "{CLR%}", txtCLRPercentage.Text)
        GetSendMessage = Replace(GetSendMessage, "{SNF%}", txtSNFPercentage.Text)
        GetSendMessage = Replace(GetSendMessage, "{Rate}", txtMilkRate.Text)
        GetSendMessage = Replace(GetSendMessage, "{Code}", txtPartyCode.Text)
        GetSendMessage = Replace(GetSendMessage, "{Entry No.}", txtVchNo.Text)
        GetSendMessage = Replace(GetSendMessage, "{Mobile}", lblMobile.Text)
        GetSendMessage = Replace(GetSendMessage, "{Rate Per Ltr.}", txtMilkRate.Text)
        GetSendMessage = Replace(GetSendMessage, "{Milk Type}", cboMilkType.Text)
        GetSendMessage = Replace(GetSendMessage, "{FAT Kg}", txtFATKg.Text)
        GetSendMessage = Replace(GetSendMessage, "{SNF Kg}", txtSNFKg.Text)
        GetSendMessage = Replace(GetSendMessage, "{Fat Rate}", txtFatRate.Text)
        GetSendMessage = Replace(GetSendMessage, "{SNF Rate}", txtSNFRate.Text)
        GetSendMessage = Replace(GetSendMessage, "{FAT Amt}", txtFatAmt.Text)
        GetSendMessage = Replace(GetSendMessage, "{SNF Amt}", txtSNFAmt.Text)
        GetSendMessage = Replace(GetSendMessage, "{Total Amt}", txtSubtotal.Text)

        Dim dblBalance As Double
        ' The date is passed as "dd-MMM-yy" text, for example 05-Mar-24.
        dblBalance = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))

        Dim totalBal As String

        ' A positive balance is shown as debit. Zero or negative is shown as credit with the sign
        ' removed, so -350 becomes "350.00" plus the "c" suffix.
        If Val(dblBalance) > 0 Then
            totalBal = Format(Val(dblBalance), "0.00") & GetBalancePrint("d")
        Else
            totalBal = Format(-Val(dblBalance), "0.00") & GetBalancePrint("c")
        End If


        GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", totalBal)

        GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
        GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

        ' The mobile number is looked up from the form only when the shared value is empty. A
        ' value already set by earlier code is used as it stands.
        If GetPartyMobileNo = "" Then
            GetAccountID()
            GetPartyMobileNo = lblMobile.Text
        End If

        ' The number sits between the second and third URL parts. The message is escaped with
        ' Uri.EscapeDataString, so spaces, braces and ampersands survive in the query string. The
        ' reply from postdata is not used.
        Dim myurl As String = SMSAPIPart1 & SMSAPIPart2 & GetPartyMobileNo & SMSAPIPart3 & Uri.EscapeDataString(GetSendMessage & "")
        Dim poststring As String = postdata(myurl, "")

        Return Nothing
    End Function
    ''' <summary>
    ''' The sign rule matches the SMS balance. 1200.5 shows "(Bal. = 1200.50 Dr.)", -80 shows "(Bal.
    ''' = 80.00 Cr.)", and 0 shows "Cr.".
    ''' </summary>
    Function GetFarmerBalance()
        Dim dblBalance As Double = 0
        dblBalance = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
        If Val(dblBalance) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(dblBalance), "0.00") & " Dr.)"
        Else
            lblBalance.Text = "(Bal. = " & Format(-Val(dblBalance), "0.00") & " Cr.)"
        End If
        Return Nothing
    End Function


    Private Sub cmdLast_Click(sender As System.Object, e As System.EventArgs) Handles cmdLast.Click
        Dim rst As DAO.Recordset
        On Error Resume Next
        ' Grouping gives one row per date and shift, newest date first. The query does not fix
        ' which shift comes first within that date.
        rst = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Sale') Group By Date,Shift Order By Date Desc")
        If rst.EOF = False Then
            ' The date is formatted to text and converted back on assignment. On Error Resume Next
            ' skips any failure, including a date outside the picker's range.
            dtpDate.Value = Format(rst.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = rst.Fields("Shift").Value & ""
            Lv1Load()
        End If
        rst.Close()
    End Sub
End Class
