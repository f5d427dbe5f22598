' Builds a one-row receipt in the Printing table for the current milk sale, clears the entry
' fields, proposes the next voucher ID, reloads the day's sales list with totals and averages, and
' prices a sale from the configured rate settings. GetMilkRateSetting is the pricing entry point.
' It first runs CalculateFATSNF so SNF% and the fat and SNF kilograms are filled, then dispatches
' by milk type and option string to a list-wise, account-wise or set formula routine. These
' routines share no variables and pass all values through the form's text boxes, so the order of
' calls decides which values they read.
Partial Public Class frmMilkSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties Printing and then adds a single row, so whatever reads Printing sees only this sale.
    ''' GetFarmerBalance runs before lblBalance is copied into T13.
    ''' </summary>
    Function GetPrintRecord()
        On Error GoTo Err_Handler
        GetFarmerBalance()
        Dim rs As DAO.Recordset
        Dim rc As DAO.Recordset
        cnDAOPrinting.Execute("Delete * From Printing")
        rc = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rs = cnDao.OpenRecordset("Select * From [Company]")
        rc.AddNew()
        rc.Fields("T1").Value = lblFarmerName.Text
        rc.Fields("T2").Value = lblPrintName.Text
        rc.Fields("T9").Value = dtpDate.Value
        ' Index 0 maps to Buffalo; any other index, including -1 with nothing selected, maps to
        ' Cow. The shift test below works the same way.
        If cboMilkType.SelectedIndex = 0 Then
            rc.Fields("T10").Value = "Buffalo"
        Else
            rc.Fields("T10").Value = "Cow"
        End If
        If cboShift.SelectedIndex = 0 Then
            rc.Fields("T11").Value = "Morning"
        Else
            rc.Fields("T11").Value = "Evening"
        End If
        rc.Fields("T12").Value = txtVchNo.Text
        rc.Fields("T13").Value = lblBalance.Text
        rc.Fields("T15").Value = txtPartyCode.Text
        ' Val reads only a leading number, so an empty box becomes 0 and is stored as "0.000".
        rc.Fields("T16").Value = Format(Val(txtQty.Text), "0.000")
        rc.Fields("T17").Value = Format(Val(txtFatPercentage.Text), "0.000")
        rc.Fields("T18").Value = Format(Val(txtSNFPercentage.Text), "0.000")
        rc.Fields("T19").Value = Format(Val(txtMilkRate.Text), "0.000")
        rc.Fields("T20").Value = Format(Val(txtFatAmt.Text), "0.000")
        rc.Fields("T21").Value = Format(Val(txtSNFAmt.Text), "0.000")
        rc.Fields("T27").Value = Format(Val(txtSubtotal.Text), "0.000")
        rc.Fields("T30").Value = Format(Now, "hh:mm:ss tt")
        rc.Fields("T32").Value = cboMilkType.Text
        rc.Fields("T33").Value = cboShift.Text
        ' If Company has no rows, reading a field at EOF raises an error and control jumps to
        ' Err_Handler before rc.Update, so no Printing row is written.
        rc.Fields("C1").Value = rs.Fields("CompanyName")
        rc.Fields("C2").Value = rs.Fields("address")
        rc.Fields("C3").Value = rs.Fields("Address2")
        rc.Fields("C4").Value = rs.Fields("city")
        rc.Fields("C5").Value = rs.Fields("phone")
        rc.Fields("C6").Value = rs.Fields("mobile")
        rc.Update()
        rc.Close()
        rs.Close()
        Exit Function
Err_Handler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
    ''' <summary>
    ''' Resets the entry fields after a save. It restores the button caption, where the &amp; makes
    ''' S its access key, and returns focus to the voucher number for the next entry.
    ''' </summary>
    Function Clean()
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
        cmdSave.Text = "&Save"
        txtVchNo.Focus()
    End Function
    Function ida()
        Dim MyNothing = System.DBNull.Value
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        ' Max over an empty table returns Null, which is mapped to 0, so the first ID is 1. A
        ' current maximum of 41 gives 42.
        If Not rs.EOF Then txtVoucherID.Text = IIf(rs.Fields(0).Value Is MyNothing, 0, rs.Fields(0).Value) + 1
        rs.Close()
    End Function

    ''' <summary>
    ''' Fills Lv1 in a fixed column order: VoucherID, then subitems 1 VchNo, 2 BM/CM, 3 PartyCode, 4
    ''' AccountName, 5 Qty, 6 Fat%, 7 FatKg, 8 CLR, 9 SNF%, 10 Rate, 11 Subtotal, 12 SNFKg. The
    ''' totals loop reads subitems 5, 7, 11 and 12 by index, so reordering the Adds changes the
    ''' totals.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo Err_Handler
        Dim sMsg As String
        Dim lList As System.Windows.Forms.ListViewItem
        Dim lListSub As System.Windows.Forms.ListViewItem.ListViewSubItemCollection

        Dim i As Integer
        Dim rs As DAO.Recordset

        If cboShift.SelectedIndex = 0 Then
            sMsg = "Shift='Morning'"
        Else
            sMsg = "Shift='Evening'"
        End If
        Dim MyNothing = System.DBNull.Value
        ' The date is written as yyyy-MM-dd inside # delimiters, a Jet date literal that does not
        ' depend on regional settings. Rows come newest VchNo first.
        rs = cnDao.OpenRecordset("Select * From Transaction1 Where TransactionType ='Milk Sale' And Date=#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# And " & sMsg & " Order By VchNo Desc")
        Lv1.Items.Clear()
        Do While Not rs.EOF
            lList = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            lListSub = lList.SubItems
            lListSub.Add(rs.Fields("VchNo").Value)
            If rs.Fields("MilkType").Value = "Buffalo" Then
                lList.SubItems.Add("BM")
            Else
                lList.SubItems.Add("CM")
            End If
            ' Concatenating "" turns a Null text field into an empty string.
            lList.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lList.SubItems.Add(rs.Fields("AccountName").Value & "")
            ' Null numeric fields show as 0.00 rather than raising an error.
            lList.SubItems.Add(Format(IIf(rs.Fields("Qty").Value Is MyNothing, 0, rs.Fields("Qty").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("FatPercentage").Value Is MyNothing, 0, rs.Fields("FatPercentage").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("FatKg").Value Is MyNothing, 0, rs.Fields("FatKg").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("CLRPercentage").Value Is MyNothing, 0, rs.Fields("CLRPercentage").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("SNFPercentage").Value Is MyNothing, 0, rs.Fields("SNFPercentage").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("MilkRate").Value Is MyNothing, 0, rs.Fields("MilkRate").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("Subtotal").Value Is MyNothing, 0, rs.Fields("Subtotal").Value), "0.00"))
            lList.SubItems.Add(Format(IIf(rs.Fields("SNFKg").Value Is MyNothing, 0, rs.Fields("SNFKg").Value), "0.00"))
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        For i = 0 To Lv1.Items.Count - 1
            ' Alternates row colours by index, with even rows white and odd rows AliceBlue.
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = System.Drawing.Color.White
            Else
                Lv1.Items(i).BackColor = System.Drawing.Color.AliceBlue
            End If
        Next
        Dim j As Integer
        txtTotalQty.Text = 0
        txtTotalFatKG.Text = 0
        txtTotalSNFKg.Text = 0
        txtTotalAmount.Text = 0
        txtAvgFat.Text = 0
        For j = 0 To Lv1.Items.Count - 1
            ' Each running total is re-formatted to two decimals after every add, and it sums the
            ' already rounded display text. Quantities 10.50 and 12.25 give 22.75.
            txtTotalQty.Text = Format(Val(txtTotalQty.Text) + Val(Lv1.Items(j).SubItems(5).Text), "0.00")
            txtTotalFatKG.Text = Format(Val(txtTotalFatKG.Text) + Val(Lv1.Items(j).SubItems(7).Text), "0.00")
            txtTotalAmount.Text = Format(Val(txtTotalAmount.Text) + Val(Lv1.Items(j).SubItems(11).Text), "0.00")
            txtTotalSNFKg.Text = Format(Val(txtTotalSNFKg.Text) + Val(Lv1.Items(j).SubItems(12).Text), "0.00")
        Next
        ' From here on, a failure while computing the averages is ignored instead of showing the
        ' error box.
        On Error Resume Next
        ' Average fat is total fat kg divided by total quantity, times 100. For example, 1.30 kg
        ' over 20.00 gives 6.50.
        txtAvgFat.Text = Format(Val(txtTotalFatKG.Text) / Val(txtTotalQty.Text) * 100, "0.00")
        txtAvgSNF.Text = Format(Val(txtTotalSNFKg.Text) / Val(txtTotalQty.Text) * 100, "0.00")
        Err.Clear() : Exit Function
Err_Handler:
        ' The recordset is set to Nothing after the loop, so only errors raised while reading it
        ' reach this Close.
        If Not rs Is Nothing Then rs.Close()
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
    Private Sub txtSubtotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubtotal.KeyDown
        If e.KeyCode = Keys.Enter Then cmdSave.Focus()
    End Sub

    ''' <summary>
    ''' Fills the kilogram fields that the formula routines multiply by rates. It must therefore run
    ''' before them, as GetMilkRateSetting does.
    ''' </summary>
    Function CalculateFATSNF()
        If GetInputMethod = "FAT/CLR" Then
            If cboMilkType.SelectedIndex = 0 Then
                ' Buffalo SNF% is fat × 0.2 + CLR / 4 + the buffalo SNF addition. Fat 6.5, CLR 28
                ' and addition 0.5 give 1.3 + 7 + 0.5 = 8.800.
                txtSNFPercentage.Text = Format(Val(Val(txtFatPercentage.Text) * 0.2) + Val(Val(txtCLRPercentage.Text) / 4 + Val(GetSNFAddBuffalo)), "0.000")
            Else

            End If
        End If
        ' Kilograms equal quantity times percentage over 100. For example, 10 litres at 6.5% fat
        ' gives 0.650.
        txtFATKg.Text = Format(Val(txtQty.Text) * Val(txtFatPercentage.Text) / 100, "0.000")
        txtSNFKg.Text = Format(Val(txtQty.Text) * Val(txtSNFPercentage.Text) / 100, "0.000")
    End Function

    Function GetBuffaloFormulaSet1()
        ' An account buffalo rate of 0 selects the fixed buffalo rate. Otherwise the account rate
        ' type decides, and txtMilkRate is read as already filled.
        If Val(GetAccountBMRate) = 0 Then
            txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
            ' Splits the milk rate into a fat rate (×60/6.5) and an SNF rate (×40/8.5), each
            ' divided by 100. A rate of 52 gives 4.80 and 2.45. Both are rounded before being
            ' multiplied by the kilograms.
            txtFatRate.Text = Format(Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100, "0.00")
            txtSNFRate.Text = Format(Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100, "0.00")
            txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
            txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
            txtSubtotal.Text = Format(Val(txtSNFAmt.Text) + Val(txtFatAmt.Text), "0.00")
            If Val(GetAutoRoundOff) = 1 Then
                ' Math.Round uses banker's rounding by default, so 12.50 becomes 12 and 13.50
                ' becomes 14.
                txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
            End If
        Else
            If GetAccountBMRateType = "Fat" Then
                ' The "Fat" type prices by quantity × fat% × rate without dividing by 100. Any
                ' other type uses quantity × rate.
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
            If Val(GetAutoRoundOff) = 1 Then
                txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
            End If
        End If
    End Function
    Function GetBuffaloFormulaSet2()
        If Val(GetAccountBMRate) = 0 Then
            txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
            txtFatRate.Text = Format(Val(Val(txtMilkRate.Text) * 60 / 6.5) / 100, "0.00")
            txtSNFRate.Text = Format(Val(Val(txtMilkRate.Text) * 40 / 8.5) / 100, "0.00")
            txtSNFAmt.Text = Format(Val(txtSNFKg.Text) * Val(txtSNFRate.Text), "0.00")
            txtFatAmt.Text = Format(Val(txtFATKg.Text) * Val(txtFatRate.Text), "0.00")
            ' Computes the same fat and SNF amounts as Set 1, but the subtotal is fat% × rate /
            ' 100 and does not use quantity or those amounts. Fat 6.5 at 52 gives 3.38.
            txtSubtotal.Text = Format(Val(txtFatPercentage.Text) * Val(txtMilkRate.Text) / 100, "0.00")
            If Val(GetAutoRoundOff) = 1 Then
                txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
            End If
        Else
            If GetAccountBMRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
            If Val(GetAutoRoundOff) = 1 Then
                txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
            End If
        End If
    End Function
    Function GetBuffaloFormulaSet28()
        If Val(GetAccountBMRate) = 0 Then
            txtMilkRate.Text = Format(Val(GetBuffaloFixRate), "0.00")
            ' The fixed rate applies per fat unit: quantity × fat% × rate / 100. Ten litres at
            ' 6.5% and a rate of 8 give 5.20.
            txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text) / 100, "0.00")
        Else
            If GetAccountBMRateType = "Fat" Then
                txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text), "0.00")
            Else
                txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            End If
        End If
        ' Unlike Sets 1 and 2, round-off is applied once here after either branch.
        If Val(GetAutoRoundOff) = 1 Then
            txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Function

    Function GetMilkRateSetting()
        ' Runs CalculateFATSNF first so SNF% and the kilograms are current before any rate routine
        ' reads them.
        CalculateFATSNF()
        If cboMilkType.SelectedIndex = 0 Then
            txtSNFAddition.Text = Val(GetSNFAddBuffalo)
            ' The option strings must match exactly. If none match, no rate routine runs and
            ' txtSubtotal keeps its earlier value.
            If GetMilkRateBuffaloFromOptions = "List Wise" Then
                GetBuffaloFormulaListWise()
            ElseIf GetMilkRateBuffaloFromOptions = "Account Wise" Then
                GetAccountWiseRate()
            ElseIf GetMilkRateBuffaloFromOptions = "Set Wise" Then
                ' Buffalo set pricing recognises only "Set 1", "Set 2" and "Set 28". The cow
                ' branch below recognises only "Set 1" and "Set 16".
                If GetBuffaloSet = "Set 1" Then
                    GetBuffaloFormulaSet1()
                ElseIf GetBuffaloSet = "Set 2" Then
                    GetBuffaloFormulaSet2()
                ElseIf GetBuffaloSet = "Set 28" Then
                    GetBuffaloFormulaSet28()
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
                End If
            End If
        End If
    End Function

End Class
