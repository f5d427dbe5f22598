' Drives the data entry on a milk purchase form. When the user leaves the fat and SNF boxes, the
' handlers put a decimal point into typed digits and can pick the milk type from the fat value.
' The Enter key moves focus down the entry fields, and the rate box recomputes the subtotal.
' Helper functions look up the farmer, check for an existing voucher on the same date and shift,
' and fill in the next voucher number, the translated captions, the SMS template and the balance.
' GetOptions fills the shared settings (GetAutoBMCM, GetEntryTimeRateChange, GetAutoRoundOff,
' GetBuffaloSet, GetCalculateSNFFromCLR) that the handlers read, so it must run before those
' handlers depend on them.
Imports MilkDiaryManagement.Module1
Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text longer than one character with no dot gets a point after its first character: "45"
    ''' becomes "4.5" and "365" becomes "3.65". A single character such as "4" is left as it is. Mid
    ''' from position 2 with length 55 keeps the rest of the text.
    ''' </summary>
    Private Sub txtFatPercentage_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFatPercentage.LostFocus
        Dim str As String, num As String
        If Len(txtFatPercentage.Text) > 1 Then
            num = InStr(1, txtFatPercentage.Text, ".")
            If num = 0 Then
                str = Mid(txtFatPercentage.Text, 1, 1)
                txtFatPercentage.Text = str & "." & Mid(txtFatPercentage.Text, 2, 55)
            End If
        End If
        ' Only when the GetAutoBMCM setting is 1 is the milk type chosen from the fat value. Fat 0
        ' gives index 0, fat 4.5 gives index 1, and fat 5 or more gives index 0 again. Index 0 is
        ' the one that txtMilkRate_KeyUp pairs with GetBuffaloSet.
        If Val(GetAutoBMCM) = 1 Then
            If Val(txtFatPercentage.Text) = 0 Then
                cboMilkType.SelectedIndex = 0
            ElseIf Val(txtFatPercentage.Text) < 5 Then
                cboMilkType.SelectedIndex = 1
            Else
                cboMilkType.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub txtFatPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFatPercentage.TextChanged
    End Sub

    ''' <summary>
    ''' Focus moves to the milk type before CalculateFATSNF runs, so the combo's GotFocus handler
    ''' opens its list first. The calculation only runs when the CLR setting is exactly "Y".
    ''' </summary>
    Private Sub txtSNFPercentage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSNFPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMilkType.Focus()
            If GetCalculateSNFFromCLR = "Y" Then
                CalculateFATSNF()
            End If
        End If
    End Sub
    Private Sub txtSNFPercentage_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSNFPercentage.LostFocus
        Dim str As String, num As String
        If Len(txtSNFPercentage.Text) > 1 Then
            num = InStr(1, txtSNFPercentage.Text, ".")
            If num = 0 Then
                str = Mid(txtSNFPercentage.Text, 1, 1)
                txtSNFPercentage.Text = str & "." & Mid(txtSNFPercentage.Text, 2, 55)
            End If
        End If
    End Sub

    Private Sub txtSNFPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSNFPercentage.TextChanged
    End Sub
    ''' <summary>
    ''' Opening the list on focus lets the user choose with the arrow keys right after pressing
    ''' Enter in the SNF box.
    ''' </summary>
    Private Sub cboMilkType_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMilkType.GotFocus
        cboMilkType.DroppedDown = True
    End Sub

    Private Sub cboMilkType_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMilkType.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMilkRate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every key release in the combo calls GetMilkRateSetting again, so the rate follows a
    ''' selection changed with the arrow keys.
    ''' </summary>
    Private Sub cboMilkType_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMilkType.KeyUp
        GetMilkRateSetting()
    End Sub

    Private Sub cboMilkType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMilkType.SelectedIndexChanged

    End Sub

    Private Sub txtMilkRate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMilkRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSubtotal.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The subtotal is recomputed on each key release, but only when GetEntryTimeRateChange is 1;
    ''' otherwise the handler does nothing.
    ''' </summary>
    Private Sub txtMilkRate_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMilkRate.KeyUp
        If Val(GetEntryTimeRateChange) = 1 Then
            If cboMilkType.SelectedIndex = 0 Then
                ' With index 0 and "Set 28", the typed rate is stored as GetBuffaloFixRate and the
                ' subtotal is qty × fat × rate / 100. Example: 10 × 6.5 × 50 / 100 = 32.50.
                ' Math.Round rounds half to even, so round-off turns 32.50 into 32.
                If GetBuffaloSet = "Set 28" Then
                    GetBuffaloFixRate = Val(txtMilkRate.Text)
                    txtSubtotal.Text = Format(Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text) / 100, "0.00")
                    If Val(GetAutoRoundOff) = 1 Then
                        txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)

                    End If
                    ' Leaving here keeps the general qty × rate formula below from overwriting the
                    ' fat-based subtotal.
                    Exit Sub
                End If
            End If
            ' Every other case is quantity times rate. For example, 10 litres at 45.5 gives
            ' "455.00" before any round-off.
            txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            If Val(GetAutoRoundOff) = 1 Then
                txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)

            End If
        Else
            Exit Sub
        End If


    End Sub
    Private Sub txtMilkRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMilkRate.TextChanged

    End Sub

    ''' <summary>
    ''' Reads the first column of the first selected row into LyEdit, then calls
    ''' LvEditmMilkPurchase, which works from that value.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            LvEditmMilkPurchase()

        End If
    End Sub
    ''' <summary>
    ''' DrawDefault leaves the painting to the system. The loop recolours every row on each draw:
    ''' rows for which isEven returns True get White, the others AliceBlue.
    ''' </summary>
    Private Sub Lv1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewItemEventArgs) Handles Lv1.DrawItem
        e.DrawDefault = True
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue

            End If
        Next i

    End Sub

    ''' <summary>
    ''' Does the same alternating colour pass as DrawItem, so sub-item drawing keeps the same row
    ''' colours.
    ''' </summary>
    Private Sub Lv1_DrawSubItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles Lv1.DrawSubItem
        e.DrawDefault = True
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue

            End If
        Next i
    End Sub
    ''' <summary>
    ''' On a match, the farmer's labels and account ID are filled, the list frame is hidden and
    ''' focus goes to quantity. The function returns True only when no row matches. On a match
    ''' nothing is returned, so the Boolean default of False applies.
    ''' </summary>
    Private Function GetPickAccountName() As Boolean
        Dim rsV As DAO.Recordset
        ' The ON7 filter applies to both the name match and the PartyCode match. A name
        ' match uses Jet's * wildcard as a prefix search. The party code must match as typed, and
        ' the first matching row wins.
        rsV = cnDao.OpenRecordset("Select * From Account Where ((AccountName Like '" & txtPartyCode.Text.Replace("'", "''") & "*' OR PartyCode Like '" & txtPartyCode.Text.Replace("'", "''") & "') And (ON7 Is Null Or ON7=0))")
        If Not rsV.EOF Then
            lblFarmerName.Text = rsV.Fields("AccountName").Value & ""
            txtAccountID.Text = rsV.Fields("AccountID").Value
            lblPrintName.Text = rsV.Fields("PrintName").Value & ""
            lblMobile.Text = rsV.Fields("mobile").Value & ""
            ' A name prefix typed into the code box is replaced here by the stored party code, so
            ' later voucher lookups match on the code.
            txtPartyCode.Text = rsV.Fields("PartyCode").Value & ""
            fraLv.Visible = False
            txtQty.Focus()
            rsV.Close()

        Else
            rsV.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Looks for a Milk Purchase voucher with this party code on the selected date and shift; index
    ''' 0 means Morning and any other index means Evening. It returns False only when such a voucher
    ''' exists and the user answers No. Otherwise it returns True.
    ''' </summary>
    Private Function GetAlreadyPunched1() As Boolean
        Dim rs As DAO.Recordset
        If cboShift.SelectedIndex = 0 Then
            ' The date is written as yyyy-MM-dd between # delimiters, so Jet reads it the same way
            ' under any regional setting.
            rs = cnDao.OpenRecordset("Select * From Voucher Where  TransactionType ='Milk Purchase' And (PartyCode Like '" + txtPartyCode.Text.Replace("'", "''") + "') And Date=#" + Format(dtpDate.Value, "yyyy-MM-dd") + "# And Shift='Morning'")
        Else
            rs = cnDao.OpenRecordset("Select * From Voucher Where  TransactionType ='Milk Purchase' And (PartyCode Like '" + txtPartyCode.Text.Replace("'", "''") + "') And Date=#" + Format(dtpDate.Value, "yyyy-MM-dd") + "# And Shift='Evening'")
        End If
        If Not rs.EOF Then
            lblMsg.Visible = True
            If MsgBox("This Farmer's Milk Purchase entry has been already punched" + Chr(13) + "Do you want to save Entry.....", vbQuestion + vbYesNo, "") = MsgBoxResult.No Then
                rs.Close()
                Return False
            End If
        Else
            lblMsg.Visible = False

        End If
        rs.Close()
        Return True
    End Function
    ''' <summary>
    ''' Runs the same lookup as GetAlreadyPunched1 without asking the user. It shows lblMsg and
    ''' hides the navigation frame when a voucher exists, and does the reverse when none does.
    ''' </summary>
    Private Function GetAlreadyPunched() As Boolean
        Dim rs As DAO.Recordset
        If cboShift.SelectedIndex = 0 Then
            rs = cnDao.OpenRecordset("Select * From Voucher Where  TransactionType ='Milk Purchase' And (PartyCode Like '" + txtPartyCode.Text.Replace("'", "''") + "') And Date=#" + Format(dtpDate.Value, "yyyy-MM-dd") + "# And Shift='Morning'")
        Else
            rs = cnDao.OpenRecordset("Select * From Voucher Where  TransactionType ='Milk Purchase' And (PartyCode Like '" + txtPartyCode.Text.Replace("'", "''") + "') And Date=#" + Format(dtpDate.Value, "yyyy-MM-dd") + "# And Shift='Evening'")
        End If
        If Not rs.EOF Then
            lblMsg.Visible = True
            fraNavigation.Visible = False
        Else
            lblMsg.Visible = False
            fraNavigation.Visible = True

        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Walks every LanguagePack row for the current language and copies LanguageText to the control
    ''' whose English caption matches LabelText. Captions with no row keep their design-time text.
    ''' If two rows share a LabelText, the later one wins.
    ''' </summary>
    Private Function GetlblUnicode()
        Dim rs7 As DAO.Recordset
        rs7 = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" + Replace(GetLanguageName, "'", "''") + "'")
        While Not rs7.EOF
            If rs7.Fields("LabelText").Value = "Milk Purchase" Then
                lblHeader.Text = rs7.Fields("LanguageText").Value
            End If
            ' "Code", "Litre", "FAT", "Milk Rate" and "SubTotal" are each tested twice, so one
            ' translation sets both a form label and a list column header.
            If rs7.Fields("LabelText").Value = "Code" Then
                lblCode.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Date" Then
                lblDate.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Shift" Then
                lblShift.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Litre" Then
                lblQty.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "FAT" Then
                lblFAT.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "SNF" Then
                lblSNF.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Milk Type" Then
                lblMilkType.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Milk Rate" Then
                lblMilkRate.Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "SubTotal" Then
                lblSubTotal.Text = rs7.Fields("LanguageText").Value
            End If
            'ListView

            If rs7.Fields("LabelText").Value = "Entry" Then
                Lv1.Columns(1).Text = rs7.Fields("LanguageText").Value
            End If

            If rs7.Fields("LabelText").Value = "Milk" Then
                Lv1.Columns(2).Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Code" Then
                Lv1.Columns(3).Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "Farmer" Then
                Lv1.Columns(4).Text = rs7.Fields("LanguageText").Value
            End If

            If rs7.Fields("LabelText").Value = "Litre" Then
                Lv1.Columns(5).Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "FAT" Then
                Lv1.Columns(6).Text = rs7.Fields("LanguageText").Value
            End If

            ' Columns 7 and 8 get no translation in this loop.
            If rs7.Fields("LabelText").Value = "SNF %" Then
                Lv1.Columns(9).Text = rs7.Fields("LanguageText").Value
            End If

            If rs7.Fields("LabelText").Value = "Milk Rate" Then
                Lv1.Columns(10).Text = rs7.Fields("LanguageText").Value
            End If
            If rs7.Fields("LabelText").Value = "SubTotal" Then
                Lv1.Columns(11).Text = rs7.Fields("LanguageText").Value
            End If


            If rs7.Fields("LabelText").Value = "This Farmer's Milk Purchase entry has been already punched" Then
                lblMsg.Text = rs7.Fields("LanguageText").Value
            End If



            rs7.MoveNext()
        End While
        rs7.Close()
    End Function

    ''' <summary>
    ''' The voucher number restarts for each date and shift: it is the highest existing VchNo there
    ''' plus one. If the highest is 14, the box gets 15.
    ''' </summary>
    Private Function GetVchNo()
        Dim rs As DAO.Recordset

        If cboShift.SelectedIndex = 0 Then
            rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Milk Purchase') And Shift='Morning' And Date =#" + Format(dtpDate.Value, "yyyy-MM-dd") + "#")

        Else
            rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Milk Purchase') And Shift='Evening' And Date =#" + Format(dtpDate.Value, "yyyy-MM-dd") + "#")

        End If
        ' Max without GROUP BY returns one row even when nothing matches. Its value is then Null,
        ' which is turned into 0, so the first voucher of a shift gets 1.
        If Not rs.EOF Then
            txtVchNo.Text = IIf(rs.Fields(0).Value Is DBNull.Value, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Every row of Options is read, and each row overwrites the shared settings, so the last row's
    ''' values stand. Any error shows its number and description and closes the recordset.
    ''' </summary>
    Public Function GetOptions()
        On Error GoTo Err

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Options")
        While rs.EOF = False
            ' OT15 chooses between SNF and CLR input. Only the exact text "FAT/SNF" shows the SNF
            ' box; any other value, including empty, shows the CLR box.
            If rs.Fields("OT15").Value & "" = "FAT/SNF" Then
                txtSNFPercentage.Visible = True
                txtCLRPercentage.Visible = False
                lblSNF.Text = "S.N.F [%]"
            Else
                txtSNFPercentage.Visible = False
                txtCLRPercentage.Visible = True
                lblSNF.Text = "C.L.R [%]"
            End If

            GetInputMethod = rs.Fields("OT15").Value & ""
            GetDefaultSNF = rs.Fields("OT22").Value & ""
            ' The configured default SNF is placed in the SNF box, so an entry starts with it
            ' filled in.
            txtSNFPercentage.Text = GetDefaultSNF
            If GetInputMethod = "FAT/CLR" Then
                Lv1.Columns(9).Width = 60
                Lv1.Columns(4).Width = 60

            End If
            GetCalculateSNFFromCLR = rs.Fields("OT6").Value & ""
            GetMilkRateFromOptions = rs.Fields("GetMilkRates").Value & ""
            GetMilkRateBuffaloFromOptions = rs.Fields("OT11").Value & ""
            GetMilkRateCowFromOptions = rs.Fields("OT12").Value & ""
            GetSNFAddBuffalo = rs.Fields("DefaultSNFAddition").Value & ""
            GetSNFAddCow = rs.Fields("DefaultSNFAdditionCow").Value & ""
            ' The value is inverted: "Y" in OT16 sets GetPostBill to "N", and any other value sets
            ' it to "Y".
            If rs.Fields("OT16").Value = "Y" Then
                GetPostBill = "N"
            Else
                GetPostBill = "Y"
            End If
            GetAskPrintSlip = rs.Fields("AskForBillPrinting").Value
            GetDirectSlipPrint = rs.Fields("OT4").Value
            GetBuffaloSet = rs.Fields("BuffaloMilkPurchaseSet").Value
            GetCowSet = rs.Fields("CowMilkPurchaseSet").Value
            ' Numeric settings that are Null become 0. The handlers test these values for 1, so a
            ' Null turns the feature off.
            GetBuffaloFixRate = IIf(rs.Fields("ON1").Value Is DBNull.Value, 0, rs.Fields("ON1").Value)
            GetCowFixRate = IIf(rs.Fields("ON2").Value Is DBNull.Value, 0, rs.Fields("ON2").Value)
            GetCowMilkFatRate = IIf(rs.Fields("BillFooter2").Value Is DBNull.Value, 0, rs.Fields("BillFooter2").Value)
            GetCowMilkSNFRate = IIf(rs.Fields("BillFooter3").Value Is DBNull.Value, 0, rs.Fields("BillFooter3").Value)
            GetBMMilkFatRate = IIf(rs.Fields("BillFooter4").Value Is DBNull.Value, 0, rs.Fields("BillFooter4").Value)
            GetEntryTimeRateChange = IIf(rs.Fields("ON10").Value Is DBNull.Value, 0, rs.Fields("ON10").Value)
            GetAutoRoundOff = IIf(rs.Fields("ON11").Value Is DBNull.Value, 0, rs.Fields("ON11").Value)
            GetAutoBMCM = IIf(rs.Fields("ON37").Value Is DBNull.Value, 0, rs.Fields("ON37").Value)


            ' When ON35 is 1 the voucher number can't be edited, and the value from GetVchNo is
            ' used as it stands.
            If IIf(rs.Fields("ON35").Value Is DBNull.Value, 0, rs.Fields("ON35").Value) = 1 Then
                txtVchNo.ReadOnly = True

            Else
                txtVchNo.ReadOnly = False
            End If

            ' Setting the width to 0 hides column 10, the milk rate column, while the column stays
            ' in the list.
            If IIf(rs.Fields("ON8").Value Is DBNull.Value, 0, rs.Fields("ON8").Value) = 1 Then
                Lv1.Columns(10).Width = 0

            End If
            rs.MoveNext()
        End While
        rs.Close()
        Exit Function
Err:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
        If Not rs Is Nothing Then rs.Close()

    End Function

    ''' <summary>
    ''' Takes the SMS template and its ID from the Milk Purchase journal rows whose OT2 is empty or
    ''' 'SMS'. Each row flagged with ON2 = 1 overwrites the previous one, so the last flagged row
    ''' wins. If no row is flagged, the variables keep their earlier values.
    ''' </summary>
    Public Function GetSMSTempEntryWise()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Purchase') And (OT2 Is Null OR OT2='SMS')")
        While Not rs.EOF
            If IIf(rs.Fields("ON2").Value Is NULL, 0, rs.Fields("ON2").Value) = 1 Then
                GetMessageTemplate = rs.Fields("OM1").Value & ""
                GetSMSTemplateID = rs.Fields("OT1").Value & ""
            End If
            rs.MoveNext()
        End While
        rs.Close()
    End Function

    ''' <summary>
    ''' Shows the farmer's balance as of the entry date, formatted to two decimals. A positive
    ''' balance shows as Dr.: 250.5 gives "(Bal. = 250.50 Dr.)". Zero or a negative balance is
    ''' negated and shown as Cr.: -120 gives "(Bal. = 120.00 Cr.)".
    ''' </summary>
    Public Function GetFarmerBalance()
        Dim EntryLastBalance As Double
        EntryLastBalance = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))

        If Val(EntryLastBalance) > 0 Then
            lblBalance.Text = "(Bal. = " & Format(Val(EntryLastBalance), "0.00") & " Dr.)"

        Else
            lblBalance.Text = "(Bal. = " & Format(-Val(EntryLastBalance), "0.00") & " Cr.)"
        End If

    End Function

End Class
