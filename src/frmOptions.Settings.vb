' Loads the application's option settings from the Options table into this form's controls, and
' saves them back. GetOptions reads every row of Options through the shared DAO connection cnDao.
' It copies each column into a checkbox, combo box or text box, turning "Y" text flags and numeric
' 1 flags into checked states, and nulls into blank text or 0. cmdUpdate_Click maps the controls
' back and writes them in one UPDATE with no WHERE clause, so every row receives the same values
' and the read loop's last-row-wins result stays consistent. If GetOptions has not filled the
' controls first, the update writes whatever values the controls happen to hold.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row overwrites all the controls, so with several rows the last one wins. An empty table
    ''' leaves every control at its current value.
    ''' </summary>
    Public Function GetOptions()
        Dim rsOption As DAO.Recordset
        ' DBNull.Value is a single shared instance, so the Is tests below detect null field values
        ' by identity.
        Dim nullDBvar As System.DBNull = System.DBNull.Value
        rsOption = cnDao.OpenRecordset("Select * From Options")
        Try
        While Not rsOption.EOF
            ' Only the exact text "Y" checks the box. "N", a lowercase "y" or any other text
            ' unchecks it, and cmdUpdate_Click writes the flag back as "Y" or "N".
            If rsOption.Fields("AskForBillPrinting").Value = "Y" Then
                Me.chkAskForBillPrinting.Checked = True
            Else
                Me.chkAskForBillPrinting.Checked = False
            End If

            If rsOption.Fields("PartyLastPrice").Value = "Y" Then
                Me.chkPartyLastPrice.Checked = True
            Else
                Me.chkPartyLastPrice.Checked = False
            End If

            If rsOption.Fields("OT1").Value = "Y" Then
                Me.chkOT1.Checked = True
            Else
                Me.chkOT1.Checked = False
            End If

            If rsOption.Fields("OT2").Value = "Y" Then
                Me.chkOT2.Checked = True
            Else
                Me.chkOT2.Checked = False
            End If

            If rsOption.Fields("OT4").Value = "Y" Then
                Me.chkOT4.Checked = True
            Else
                Me.chkOT4.Checked = False
            End If

            If rsOption.Fields("OT5").Value = "Y" Then
                Me.chkOT5.Checked = True
            Else
                Me.chkOT5.Checked = False
            End If

            If rsOption.Fields("OT6").Value = "Y" Then
                Me.chkOT6.Checked = True
            Else
                Me.chkOT6.Checked = False
            End If

            If rsOption.Fields("OT17").Value = "Y" Then
                Me.chkPurchaseRegisterDetailed.Checked = True
            Else
                Me.chkPurchaseRegisterDetailed.Checked = False
            End If

            If rsOption.Fields("OT19").Value = "Y" Then
                Me.chkClassicalPrinting.Checked = True
            Else
                Me.chkClassicalPrinting.Checked = False
            End If

            If rsOption.Fields("OT20").Value = "Y" Then
                Me.chkPickWeight.Checked = True
            Else
                Me.chkPickWeight.Checked = False
            End If

            ' OT25 is turned from null into "" before the comparison, so a null column leaves
            ' chkWhatsapp unchecked.
            If IIf(rsOption.Fields("OT25").Value Is nullDBvar, "", rsOption.Fields("OT25").Value) = "Y" Then
                Me.chkWhatsapp.Checked = True
            Else
                Me.chkWhatsapp.Checked = False
            End If

            If rsOption.Fields("OT14").Value = "Y" Then
                Me.chkMilkRateFromOptions.Checked = True
            Else
                Me.chkMilkRateFromOptions.Checked = False
            End If

            If rsOption.Fields("OT16").Value = "Y" Then
                Me.chkPostBilling.Checked = True
            Else
                Me.chkPostBilling.Checked = False
            End If


            ' These five columns use the same null guard as the text fields below.
            Me.cboComPortWeight.Text = rsOption.Fields("OT21").Value & ""
            Me.cboMilkFatMachine.Text = rsOption.Fields("OT24").Value & ""
            Me.cboOT10.Text = rsOption.Fields("OT10").Value & ""
            Me.cboOT7.Text = rsOption.Fields("OT7").Value & ""
            Me.cboInputMethod.Text = rsOption.Fields("OT15").Value & ""
            Me.txtPurchaseSNF.Text = rsOption.Fields("OT22").Value & ""
            Me.txtSaleSNF.Text = rsOption.Fields("OT23").Value & ""

            Me.cboBuffaloMilkPurchaseSet.Text = rsOption.Fields("BuffaloMilkPurchaseSet").Value & ""
            Me.cboCowMilkPurchaseSet.Text = rsOption.Fields("CowMilkPurchaseSet").Value & ""
            Me.txtDefaultSNFAddition.Text = rsOption.Fields("DefaultSNFAddition").Value & ""
            Me.txtDefaultSNFAdditionCow.Text = rsOption.Fields("DefaultSNFAdditionCow").Value & ""
            ' The fat and SNF minimum, maximum and interval values are shown as stored text.
            ' cmdUpdate_Click writes them back as escaped text, and this form does not check that
            ' they are numbers.
            Me.txtBFatMin.Text = rsOption.Fields("BFatMin").Value & ""
            Me.txtBFatMax.Text = rsOption.Fields("BFatMax").Value & ""
            Me.txtBFatInterval.Text = rsOption.Fields("BFatInterval").Value & ""
            Me.txtBSNFMin.Text = rsOption.Fields("BSNFMin").Value & ""
            Me.txtBSNFMax.Text = rsOption.Fields("BSNFMax").Value & ""
            Me.txtBSNFInterval.Text = rsOption.Fields("BSNFInterval").Value & ""
            Me.txtCFatMin.Text = rsOption.Fields("CFatMin").Value & ""
            Me.txtCFatMax.Text = rsOption.Fields("CFatMax").Value & ""
            Me.txtCFatInterval.Text = rsOption.Fields("CFatInterval").Value & ""
            Me.txtCSnfMin.Text = rsOption.Fields("CSnfMin").Value & ""
            Me.txtCSnfMax.Text = rsOption.Fields("CSnfMax").Value & ""
            Me.txtCSnfInterval.Text = rsOption.Fields("CSnfInterval").Value & ""
            Me.cboGetMilkRates.Text = rsOption.Fields("GetMilkRates").Value & ""
            Me.cboGetBuffaloMilkRates.Text = rsOption.Fields("OT11").Value & ""
            Me.cboGetCowMilkRates.Text = rsOption.Fields("OT12").Value & ""

            ' IIf evaluates both branches, so Value is read twice whatever the result. A null
            ' becomes 0 and unchecks the box, while any nonzero number, for example 2, converts to
            ' a checked state.
            Me.chkChangeRate.Checked = IIf(rsOption.Fields("ON10").Value Is nullDBvar, 0, rsOption.Fields("ON10").Value)
            Me.chkRoundOffSalePurchase.Checked = IIf(rsOption.Fields("ON11").Value Is nullDBvar, 0, rsOption.Fields("ON11").Value)
            ' A null rate shows as "0" rather than a blank box. cmdUpdate_Click passes this text
            ' through Val, so "0" is saved as 0.
            Me.txtBuffaloMilkRate.Text = IIf(rsOption.Fields("ON1").Value Is nullDBvar, 0, rsOption.Fields("ON1").Value)
            Me.txtCowMilkRate.Text = IIf(rsOption.Fields("ON2").Value Is nullDBvar, 0, rsOption.Fields("ON2").Value)
            Me.cboWeightTag.Text = IIf(rsOption.Fields("ON5").Value Is nullDBvar, 0, rsOption.Fields("ON5").Value)
            Me.txtMinFat.Text = IIf(rsOption.Fields("ON6").Value Is nullDBvar, 0, rsOption.Fields("ON6").Value)

            Me.txtCutRs.Text = IIf(rsOption.Fields("ON7").Value Is nullDBvar, 0, rsOption.Fields("ON7").Value)
            ' Unlike ON10 and ON11 above, only the exact value 1 checks chkHidePrice, so a stored
            ' 2 leaves it unchecked. The update always writes back 1 or 0.
            If IIf(rsOption.Fields("ON8").Value Is nullDBvar, 0, rsOption.Fields("ON8").Value) = 1 Then
                Me.chkHidePrice.Checked = True
            Else
                Me.chkHidePrice.Checked = False
            End If
            Me.txtLtrKg.Text = IIf(rsOption.Fields("ON9").Value Is nullDBvar, 0, rsOption.Fields("ON9").Value)

            If IIf(rsOption.Fields("ON35").Value Is nullDBvar, 0, rsOption.Fields("ON35").Value) = 1 Then
                Me.chkLockEntryNo.Checked = True
            Else
                Me.chkLockEntryNo.Checked = False
            End If

            If IIf(rsOption.Fields("ON36").Value Is nullDBvar, 0, rsOption.Fields("ON36").Value) = 1 Then
                Me.chkStockSalePrinting.Checked = True
            Else
                Me.chkStockSalePrinting.Checked = False
            End If

            If IIf(rsOption.Fields("ON37").Value Is nullDBvar, 0, rsOption.Fields("ON37").Value) = 1 Then
                Me.chkAutoBMCM.Checked = True
            Else
                Me.chkAutoBMCM.Checked = False
            End If


            Me.txtBillFooter2.Text = rsOption.Fields("BillFooter2").Value & ""
            Me.txtBillFooter3.Text = rsOption.Fields("BillFooter3").Value & ""
            Me.txtBillFooter4.Text = rsOption.Fields("BillFooter4").Value & ""
            Me.txtMaintainBillingDetails.Text = rsOption.Fields("MaintainBillingDetails").Value & ""
            Me.txtFarmerCommissionRate.Text = IIf(rsOption.Fields("ON3").Value Is nullDBvar, 0, rsOption.Fields("ON3").Value)
            Me.txtAdditionPerLiter.Text = IIf(rsOption.Fields("ON4").Value Is nullDBvar, 0, rsOption.Fields("ON4").Value)

            ' An empty or null OT26 leaves cboBalancePrint showing whatever text it already had,
            ' either its design value or a value set by an earlier row.
            If IIf(rsOption.Fields("OT26").Value Is nullDBvar, "", rsOption.Fields("OT26").Value) = "" Then

            Else
                Me.cboBalancePrint.Text = rsOption.Fields("OT26").Value & ""
            End If

            ' Without this step EOF never becomes true and the loop never ends.
            rsOption.MoveNext()
        End While
        Finally
        ' The recordset is closed even when a field conversion throws partway through a row.
        rsOption.Close()
        End Try
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil, which the database reads back as O'Neil.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Converts every control back to its column format and saves all the settings in one
    ''' statement, then confirms with a message box.
    ''' </summary>
    Private Sub cmdUpdate_Click(sender As System.Object, e As System.EventArgs) Handles cmdUpdate.Click
        Dim strAskForBillPrinting As String
        Dim bMilkRateFromOptions As Integer
        Dim bRoundOffSalePurchase As Integer
        Dim bPostBilling As String
        Dim bLockEntryNo As Integer
        Dim bHidePrice As Integer
        Dim bStockSalePrinting As Integer
        Dim bAutoBMCM As Integer
        Dim strPartyLastPrice As String
        Dim str1 As String
        Dim str2 As String
        Dim str3 As String
        Dim str4 As String
        Dim str5 As String
        Dim str6 As String
        Dim str5b As String
        Dim str6b As String
        Dim str7 As String
        Dim strwhatsapp As String

        ' Text flag columns (AskForBillPrinting, PartyLastPrice and the OT columns) get "Y" or
        ' "N". Numeric ON columns get 1 or 0, and the Integer variables below convert the assigned
        ' strings "1" and "0" implicitly.
        If Me.chkLockEntryNo.Checked = True Then
            bLockEntryNo = 1
        Else
            bLockEntryNo = 0
        End If

        If Me.chkAskForBillPrinting.Checked = True Then
            strAskForBillPrinting = "Y"
        Else
            strAskForBillPrinting = "N"
        End If

        If Me.chkPartyLastPrice.Checked = True Then
            strPartyLastPrice = "Y"
        Else
            strPartyLastPrice = "N"
        End If

        If Me.chkOT1.Checked = True Then
            str1 = "Y"
        Else
            str1 = "N"
        End If

        If Me.chkOT2.Checked = True Then
            str2 = "Y"
        Else
            str2 = "N"
        End If

        ' The variable names do not follow the columns. str3 goes to OT4, str4 to OT5 and str5 to
        ' OT6, while str6, str6b and str5b go to OT17, OT19 and OT14.
        If Me.chkOT4.Checked = True Then
            str3 = "Y"
        Else
            str3 = "N"
        End If

        If Me.chkOT5.Checked = True Then
            str4 = "Y"
        Else
            str4 = "N"
        End If

        If Me.chkOT6.Checked = True Then
            str5 = "Y"
        Else
            str5 = "N"
        End If

        If Me.chkPickWeight.Checked = True Then
            str7 = "Y"
        Else
            str7 = "N"
        End If

        If Me.chkWhatsapp.Checked = True Then
            strwhatsapp = "Y"
        Else
            strwhatsapp = "N"
        End If

        If Me.chkPostBilling.Checked = True Then
            bPostBilling = "Y"
        Else
            bPostBilling = "N"
        End If

        If Me.chkMilkRateFromOptions.Checked = True Then
            str5b = "Y"
        Else
            str5b = "N"
        End If

        If Me.chkPurchaseRegisterDetailed.Checked = True Then
            str6 = "Y"
        Else
            str6 = "N"
        End If
        If Me.chkClassicalPrinting.Checked = True Then
            str6b = "Y"
        Else
            str6b = "N"
        End If

        ' chkChangeRate is saved to ON10 through bMilkRateFromOptions, whereas
        ' chkMilkRateFromOptions is saved to OT14 through str5b. This matches the reads in
        ' GetOptions.
        If Me.chkChangeRate.Checked = True Then
            bMilkRateFromOptions = "1"
        Else
            bMilkRateFromOptions = "0"
        End If

        If Me.chkRoundOffSalePurchase.Checked = True Then
            bRoundOffSalePurchase = "1"
        Else
            bRoundOffSalePurchase = "0"
        End If

        If Me.chkHidePrice.Checked = True Then
            bHidePrice = "1"
        Else
            bHidePrice = "0"
        End If

        If Me.chkStockSalePrinting.Checked = True Then
            bStockSalePrinting = "1"
        Else
            bStockSalePrinting = "0"
        End If

        If Me.chkAutoBMCM.Checked = True Then
            bAutoBMCM = "1"
        Else
            bAutoBMCM = "0"
        End If

        ' With no WHERE clause, every row of Options gets these values. Free text passes through
        ' EscapeSql. Rate and amount boxes pass through Val, which reads the leading number using
        ' "." as the decimal point: "12.5kg" gives 12.5, "12,5" gives 12 and "" gives 0. ON10 and
        ' ON11 are inserted as 1 or 0 without Val.
        cnDao.Execute("Update [Options] Set AskForBillPrinting='" & strAskForBillPrinting & "',PartyLastPrice='" & strPartyLastPrice & "',OT1='" & str1 & "',OT2='" & str2 & "',OT4='" & str3 & "',OT5='" & str4 & "',OT6='" & str5 & "',OT10='" & EscapeSql(Me.cboOT10.Text) & "',OT15='" & EscapeSql(cboInputMethod.Text) & "'" & _
                ",BuffaloMilkPurchaseSet='" & EscapeSql(Me.cboBuffaloMilkPurchaseSet.Text) & "',CowMilkPurchaseSet='" & EscapeSql(Me.cboCowMilkPurchaseSet.Text) & "',DefaultSNFAddition='" & EscapeSql(Me.txtDefaultSNFAddition.Text) & "',DefaultSNFAdditionCow='" & EscapeSql(Me.txtDefaultSNFAdditionCow.Text) & "',BFatMin='" & EscapeSql(Me.txtBFatMin.Text) & "',BFatMax='" & EscapeSql(Me.txtBFatMax.Text) & "',BFatInterval='" & EscapeSql(Me.txtBFatInterval.Text) & "',BSNFMin='" & EscapeSql(Me.txtBSNFMin.Text) & "',BSNFMax='" & EscapeSql(Me.txtBSNFMax.Text) & "',BSNFInterval='" & EscapeSql(Me.txtBSNFInterval.Text) & "'" & _
                ",CFatMin='" & EscapeSql(Me.txtCFatMin.Text) & "',CFatMax='" & EscapeSql(Me.txtCFatMax.Text) & "',CFatInterval='" & EscapeSql(Me.txtCFatInterval.Text) & "',CSnfMin='" & EscapeSql(Me.txtCSnfMin.Text) & "',CSnfMax='" & EscapeSql(Me.txtCSnfMax.Text) & "',CSnfInterval='" & EscapeSql(Me.txtCSnfInterval.Text) & "',GetMilkRates='" & EscapeSql(Me.cboGetMilkRates.Text) & "',OT11='" & EscapeSql(Me.cboGetBuffaloMilkRates.Text) & "',OT12='" & EscapeSql(Me.cboGetCowMilkRates.Text) & "',OT20='" & str7 & "',OT21='" & EscapeSql(Me.cboComPortWeight.Text) & "',OT24='" & EscapeSql(Me.cboMilkFatMachine.Text) & "'" & _
                       ",ON10='" & bMilkRateFromOptions & "',OT25='" & strwhatsapp & "',OT22='" & EscapeSql(Me.txtPurchaseSNF.Text) & "',OT23='" & EscapeSql(Me.txtSaleSNF.Text) & "',ON1='" & Val(txtBuffaloMilkRate.Text) & "',ON2='" & Val(txtCowMilkRate.Text) & "',ON3='" & Val(txtFarmerCommissionRate.Text) & "',ON4='" & Val(txtAdditionPerLiter.Text) & "',ON5='" & Val(cboWeightTag.Text) & "',ON6='" & Val(txtMinFat.Text) & "',BillFooter2='" & EscapeSql(txtBillFooter2.Text) & "',BillFooter3='" & EscapeSql(txtBillFooter3.Text) & "',BillFooter4='" & EscapeSql(txtBillFooter4.Text) & "',MaintainBillingDetails='" & EscapeSql(txtMaintainBillingDetails.Text) & "',OT7='" & EscapeSql(Me.cboOT7.Text) & "',ON7='" & Val(txtCutRs.Text) & "',on8='" & Val(bHidePrice) & "',ON9='" & Val(txtLtrKg.Text) & "'" & _
                       ",OT16='" & bPostBilling & "',OT14='" & str5b & "',OT17='" & str6 & "',OT19='" & str6b & "',ON35='" & Val(bLockEntryNo) & "',ON36='" & Val(bStockSalePrinting) & "',ON37='" & Val(bAutoBMCM) & "',OT26='" & EscapeSql(Me.cboBalancePrint.Text) & "',ON11='" & bRoundOffSalePurchase & "'")


        ' The message appears only after Execute returns. If the statement fails, the exception
        ' propagates and no confirmation is shown.
        MsgBox("Option Updated", MsgBoxStyle.Information)
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        ' Closes without saving, so any edits not saved with cmdUpdate are discarded.
        Me.Close()
    End Sub
    Private Sub lblCrystalReport_Click(sender As System.Object, e As System.EventArgs) Handles lblCrystalReport.Click
        Dim Url As String = "https://files.example/crystal-report/view"
        ' Hands the fixed address to Process.Start, so the link opens in whatever program the
        ' system uses for it.
        System.Diagnostics.Process.Start(Url)
    End Sub
End Class
