' Loads the day's milk-purchase vouchers for the chosen date and shift into the list view and
' totals them, and computes the rate, fat/SNF kilograms and amount for the entry being typed.
' GetMilkRateSetting is the entry point for pricing: it first runs CalculateFATSNF so the SNF
' percentage and kilogram boxes are current, then hands off by milk type and the configured option
' to one formula routine. All these routines share state only through the form's text boxes,
' reading them back with Val, so the order in which they write the boxes matters.
Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

    Function Lv1Load()
        On Error GoTo ErrHandle
        Dim List2 As ListViewItem
        Dim rs1 As DAO.Recordset
        Dim TempStr As String
        Dim i, J As Integer
        ' Shift index 0 means Morning and any other index means Evening.
        If cboShift.SelectedIndex = 0 Then
            TempStr = "Shift='Morning'"
        Else
            TempStr = "Shift='Evening'"
        End If
        Dim TempNull As DBNull = System.DBNull.Value
        ' The date goes into the query as a #yyyy-MM-dd# literal, and the newest voucher number
        ' comes first.
        rs1 = cnDao.OpenRecordset("Select * From Transaction1 Where TransactionType ='Milk Purchase' And Date=#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And " & TempStr & " Order By VchNo Desc")
        Lv1.Items.Clear()
        Do While rs1.EOF = False
            ' The column order fixes the SubItems indexes read back below. VoucherID is the item
            ' text, followed by VchNo, shift, BM/CM, party, name, Qty (6), Fat% (7), FatKg (8),
            ' CLR% (9), SNF% (10), MilkRate (11), Subtotal (12), SNFKg (13) and amount per
            ' quantity (14).
            List2 = Lv1.Items.Add(rs1.Fields("VoucherID").Value)
            List2.SubItems.Add(rs1.Fields("VchNo").Value)
            List2.SubItems.Add(rs1.Fields("shift").Value & "")
            ' Any milk type other than exactly "Buffalo", including other text, is shown as CM.
            If rs1.Fields("MilkType").Value = "Buffalo" Then
                List2.SubItems.Add("BM")
            Else
                List2.SubItems.Add("CM")
            End If
            List2.SubItems.Add(rs1.Fields("PartyCode").Value & "")
            List2.SubItems.Add(rs1.Fields("AccountName").Value & "")

            ' Null numeric fields show as 0.00.
            List2.SubItems.Add(Format(IIf(rs1.Fields("Qty").Value Is TempNull, 0, rs1.Fields("Qty").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("FatPercentage").Value Is TempNull, 0, rs1.Fields("FatPercentage").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("FatKg").Value Is TempNull, 0, rs1.Fields("FatKg").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("CLRPercentage").Value Is TempNull, 0, rs1.Fields("CLRPercentage").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("SNFPercentage").Value Is TempNull, 0, rs1.Fields("SNFPercentage").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("MilkRate").Value Is TempNull, 0, rs1.Fields("MilkRate").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("Subtotal").Value Is TempNull, 0, rs1.Fields("Subtotal").Value), "0.00"))
            List2.SubItems.Add(Format(IIf(rs1.Fields("SNFKg").Value Is TempNull, 0, rs1.Fields("SNFKg").Value), "0.00"))
            ' This stays in force for the rest of the function, so later errors resume at the next
            ' statement instead of reaching ErrHandle.
            On Error Resume Next
            List2.SubItems.Add(Format(IIf(rs1.Fields("Subtotal").Value Is TempNull, 0, rs1.Fields("Subtotal").Value) / IIf(rs1.Fields("Qty").Value Is TempNull, 0, rs1.Fields("Qty").Value), "0.00"))
            Err.Clear()
            rs1.MoveNext()
        Loop
        rs1.Close()
        ' Alternates row colours by index: even rows white, odd rows AliceBlue.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) Then
                Lv1.Items.Item(i).BackColor = Color.White
            Else
                Lv1.Items.Item(i).BackColor = Color.AliceBlue
            End If
        Next i
        txtTotalQty.Text = 0
        txtTotalFatKG.Text = 0
        txtTotalSNFKg.Text = 0
        txtTotalAmount.Text = 0
        txtAvgFat.Text = 0
        ' Sums the formatted cell text, so each addend is already rounded to two decimals.
        For J = 0 To Lv1.Items.Count - 1
            txtTotalQty.Text = Format(Val(txtTotalQty.Text) + Val(Lv1.Items.Item(J).SubItems(6).Text), "0.00")
            txtTotalFatKG.Text = Format(Val(txtTotalFatKG.Text) + Val(Lv1.Items.Item(J).SubItems(8).Text), "0.00")
            txtTotalAmount.Text = Format(Val(txtTotalAmount.Text) + Val(Lv1.Items.Item(J).SubItems(12).Text), "0.00")
            txtTotalSNFKg.Text = Format(Val(txtTotalSNFKg.Text) + Val(Lv1.Items.Item(J).SubItems(13).Text), "0.00")
        Next J
        On Error Resume Next
        ' Averages are percentages of total quantity. For example, fat kg 0.65 + 1.40 over
        ' quantity 10 + 20 gives 2.05 / 30 × 100 = 6.83.
        If Val(txtTotalQty.Text) <> 0 Then
            txtAvgFat.Text = Format(Val(txtTotalFatKG.Text) / Val(txtTotalQty.Text) * 100, "0.00")

            txtAvgSNF.Text = Format(Val(txtTotalSNFKg.Text) / Val(txtTotalQty.Text) * 100, "0.00")
        Else
            txtAvgFat.Text = 0
            txtAvgSNF.Text = 0
        End If
        Err.Clear()
        Exit Function
ErrHandle:
        If Not rs1 Is Nothing Then rs1.Close()
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
        Exit Function
    End Function

    ''' <summary>
    ''' Enter in the amount box moves focus to the Save button.
    ''' </summary>
    Private Sub txtSubtotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubtotal.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdSave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' SNF is recomputed only when SNF-from-CLR is "Y" (one decimal) or the input method is
    ''' "FAT/CLR" (two decimals). Otherwise the typed SNF is kept. Cow milk uses the cow addition
    ''' instead of the buffalo one. Example: fat 6.5, CLR 28, addition 0.5 gives 1.3 + 7 + 0.5 =
    ''' 8.8.
    ''' </summary>
    Function CalculateFATSNF()
        If GetCalculateSNFFromCLR = "Y" Then
            If cboMilkType.SelectedIndex = 0 Then
                ' SNF = fat x 0.2 + CLR / 4 + addition, as the option "Calculate S.N.F. From C.L.R." says.
                txtSNFPercentage.Text = Format(Val(Val(txtFatPercentage.Text) * 0.2#) + Val(Val(txtCLRPercentage.Text) / 4# + Val(GetSNFAddBuffalo)), "0.0")
            Else
                txtSNFPercentage.Text = Format(Val(Val(txtFatPercentage.Text) * 0.2#) + Val(Val(txtCLRPercentage.Text) / 4# + Val(GetSNFAddCow)), "0.0")
            End If
        ElseIf GetInputMethod = "FAT/CLR" Then
            If cboMilkType.SelectedIndex = 0 Then
                txtSNFPercentage.Text = Format(Val(Val(txtFatPercentage.Text) * 0.2#) + Val(Val(txtCLRPercentage.Text) / 4# + Val(GetSNFAddBuffalo)), "0.00")
            Else
                txtSNFPercentage.Text = Format(Val(Val(txtFatPercentage.Text) * 0.2#) + Val(Val(txtCLRPercentage.Text) / 4# + Val(GetSNFAddCow)), "0.00")
            End If
        End If
        ' Kilograms are quantity × percentage / 100. For example, quantity 10 and fat 6.5 give
        ' 0.65 kg of fat, and 8.8 SNF gives 0.88 kg.
        txtFATKg.Text = Format(((Val(txtQty.Text) * Val(txtFatPercentage.Text)) / 100), "0.00")
        txtSNFKg.Text = Format(((Val(txtQty.Text) * Val(txtSNFPercentage.Text)) / 100), "0.00")
    End Function

    ''' <summary>
    ''' Splits the fixed rate into per-kg fat and SNF rates and prices the kilograms. With rate 50,
    ''' the fat rate is 50×60/6.5/100 = 4.62 and the SNF rate is 50×40/8.5/100 = 2.35. Fat kg 0.65
    ''' and SNF kg 0.88 then give 3.00 + 2.07 = 5.07.
    ''' </summary>
    Function GetBuffaloFormulaSet1()
        txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
        txtFatRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100), "0.00")
        txtSNFRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
        txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If
    End Function
    ''' <summary>
    ''' Fills the fat and SNF rate and amount boxes the same way as Set1, but the subtotal is fat% ×
    ''' rate / 100 instead. For example, 6.5 × 50 / 100 = 3.25.
    ''' </summary>
    Function GetBuffaloFormulaSet2()
        txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
        txtFatRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100), "0.00")
        txtSNFRate.Text = Format(Val(Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
        txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
        txtSubtotal.Text = Format((Val(txtFatPercentage.Text) * Val(txtMilkRate.Text)) / 100, "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If
    End Function

    ''' <summary>
    ''' Amount is quantity × fat% × fixed rate. For example, 10 × 6.5 × 50 = 3250.00.
    ''' </summary>
    Function GetBuffaloFormulaSet28()
        txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
        txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If

    End Function

    ''' <summary>
    ''' Overwrites the fat and SNF kg boxes with its own three-decimal figures and derives the rate
    ''' from the amount. With quantity 10, fat 6.5, SNF 8.8 and rate 400, fat kg is 0.065 and SNF kg
    ''' is (220+14+13)×10/10000 = 0.247. That gives amounts 15.60 + 30.22 = 45.82 and a rate of
    ''' 4.58.
    ''' </summary>
    Function GetBuffaloFormulaSet30()
        Dim BMMilkFatRate As Double
        BMMilkFatRate = Format(Val(GetBMMilkFatRate), "0.00")
        txtFATKg.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) / 1000, "0.000")
        txtSNFKg.Text = Format(((25 * Val(txtSNFPercentage.Text)) + 14 + (Val(txtFatPercentage.Text) * 2)) * Val(txtQty.Text) / 10000, "0.000")
        txtFatAmt.Text = Format(Val(BMMilkFatRate) * 0.6 * Val(txtFATKg.Text), "0.00")
        txtSNFAmt.Text = Format((Val(BMMilkFatRate) * 65 * 40 / 100) / 85 * Val(txtSNFKg.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        ' The rate is taken before rounding, so it reflects the unrounded amount.
        txtMilkRate.Text = Format(Val(txtSubtotal.Text) / Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If

    End Function

    ''' <summary>
    ''' Amount is quantity × fat rate × fat% / 100, and the milk rate is that amount per unit
    ''' quantity. For example, 10 × 8 × 6.5 / 100 = 5.200, giving a rate of 0.52.
    ''' </summary>
    Function GetBuffaloFormulaSet11()
        Dim BMMilkFatRate As Double
        BMMilkFatRate = Format(Val(GetBMMilkFatRate), "0.00")
        txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(BMMilkFatRate) * Val(txtFatPercentage.Text)) / 100, "0.000")
        txtMilkRate.Text = Format(Val(txtSubtotal.Text) / Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Format(Math.Round(Val(txtSubtotal.Text), 0), "0.00")
        End If

    End Function

    ''' <summary>
    ''' Buffalo is milk-type index 0 and everything else is priced as cow. An option or set name
    ''' matching no branch leaves the rate and amount boxes as they were.
    ''' </summary>
    Function GetMilkRateSetting()

        CalculateFATSNF()
        If cboMilkType.SelectedIndex = 0 Then
            txtSNFAddition.Text = Val(GetSNFAddBuffalo)
            If GetMilkRateBuffaloFromOptions = "List Wise" Then
                GetBuffaloFormulaListWise()
            ElseIf GetMilkRateBuffaloFromOptions = "Account Wise" Then
                GetAccountWiseRate()
            ElseIf GetMilkRateBuffaloFromOptions = "Set Wise" Then
                If GetBuffaloSet = "Set 1" Then
                    GetBuffaloFormulaSet1()
                ElseIf GetBuffaloSet = "Set 2" Then
                    GetBuffaloFormulaSet2()
                ElseIf GetBuffaloSet = "Set 10" Then
                    GetBuffaloFormulaSet28()
                ElseIf GetBuffaloSet = "Set 30" Then
                    GetBuffaloFormulaSet30()
                ElseIf GetBuffaloSet = "Set 11" Then
                    GetBuffaloFormulaSet11()
                End If
            End If
        Else
            txtSNFAddition.Text = Val(GetSNFAddCow)
            If GetMilkRateCowFromOptions = "List Wise" Then
                GetCowFormulaListWise()
            ElseIf GetMilkRateCowFromOptions = "Account Wise" Then
                GetAccountWiseRate()
            ElseIf GetMilkRateCowFromOptions = "Set Wise" Then
                If GetCowSet = "Set 1" Then
                    GetCowFormulaSet1()
                ElseIf GetCowSet = "Set 16" Then
                    GetCowFormulaSet16()
                ElseIf GetCowSet = "Set 17" Then
                    GetCowFormulaSet17()
                ElseIf GetCowSet = "Set 29" Then
                    GetCowFormulaSet29()
                ElseIf GetCowSet = "Set 30" Then
                    GetCowFormulaSet30()
                ElseIf GetCowSet = "Set 11" Then
                    GetCowFormulaSet11()
                End If
            End If
        End If
    End Function

    Function GetCowFormulaListWise()

        GetCowListRate()
        GetCalculateAmt()

    End Function

    ''' <summary>
    ''' Amount is quantity × milk rate. For example, 10 × 45.50 gives 455.00. With round-off set to
    ''' 1, Math.Round rounds midpoints to even, so 455.50 becomes 456 and 454.50 becomes 454.
    ''' </summary>
    Function GetCalculateAmt()
        txtSubtotal.Text = Format((Val(txtQty.Text) * Val(txtMilkRate.Text)), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If
    End Function

    ''' <summary>
    ''' The fixed rate written first is replaced by a rate built from fat and SNF. For example, fat
    ''' 4 at 300 gives 12.00 and SNF 8.5 at 200 gives 17.00. That makes a rate of 29.00, so quantity
    ''' 10 gives 290.00.
    ''' </summary>
    Function GetCowFormulaSet16()
        txtMilkRate.Text = Format(Val(GetCowFixRate), "0.00")
        txtFatRate.Text = Format(Val(GetCowMilkFatRate), "0.00")
        txtSNFRate.Text = Format((Val(GetCowMilkSNFRate)), "0.00")
        txtSNFAmt.Text = Format(Val(txtSNFPercentage.Text) * Val(txtSNFRate.Text) / 100, "0.00")
        txtFatAmt.Text = Format(Val(txtFatPercentage.Text) * Val(txtFatRate.Text) / 100, "0.00")
        txtMilkRate.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
        txtSubtotal.Text = Format(Val(txtMilkRate.Text) * Val(txtQty.Text), "0.00")
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round((Val(txtSubtotal.Text)), 0)
        End If
    End Function

End Class
