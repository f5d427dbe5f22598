' Wires the main MDI window's menus to child forms. It also sets menu and panel captions from a
' language table, loads the workspace background picture from a bundled Access database, and
' controls closing. Most menu handlers follow one pattern: make this window the MdiParent of a
' form's default instance, sometimes dock it to fill, then Show it. VB reuses a default instance
' until it is disposed, so clicking a menu again brings back the same form rather than a new one.
' Caption setting walks a DAO recordset keyed on LabelText, while the picture loader goes through
' OleDb. Closing is normally turned into showing the home and auto-backup forms, so the main
' window stays up.
Imports DAO

Partial Public Class MDIParent1


    ''' <summary>
    ''' The loop stops at frmCompanyMaster, so after the loop e.Cancel is True whenever that form
    ''' is open anywhere in OpenForms.
    ''' </summary>
    Private Sub MDIParent1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' On Error Resume Next makes any failure in this handler, such as showing a child form,
        ' continue with the next statement so the handler never throws; Err.Clear at the end drops
        ' whatever error was recorded.
        On Error Resume Next
        ' OpenForms still contains this window while it closes, so the loop normally runs at least
        ' once. Each non-matching form resets Cancel to False, e.g. [MDIParent1, frmHome] ends
        ' False, while [MDIParent1, frmCompanyMaster] ends True on the second pass.
        For Each frm As Form In My.Application.OpenForms
            If frm.Name = "frmCompanyMaster" Then
                e.Cancel = True
                Exit For

            Else
                e.Cancel = False
            End If
        Next
        ' Cancel False here means frmCompanyMaster is not open, and the close request is turned
        ' into showing the home and backup forms inside this window.
        If e.Cancel = False Then

            frmHome.Show()
            frmHome.MdiParent = Me

            frmAutoBackup.MdiParent = Me
            frmAutoBackup.Show()
            ' This keeps the main window open. Only the Else branch, reached when frmCompanyMaster
            ' is open, lets the close go through.
            e.Cancel = True

        Else
            ' Reached when the loop found frmCompanyMaster; Cancel flips from True back to False
            ' so the window may close.
            e.Cancel = False
        End If
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Loads one binary picture and makes it the background of the MDI workspace. The Jet 4.0 OLE
    ''' DB provider opens Package.mdb in the executable's folder.
    ''' </summary>
    Private Sub ShowDetails()
        Dim Conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Package.mdb")
        Dim Cmd As New OleDb.OleDbCommand("SELECT MainPicture From Develop", Conn)
        Conn.Open()
        ' ExecuteScalar returns only the first column of the first row, so if Develop has several
        ' rows only the first picture is used. The cast requires that field to hold binary data.
        Dim Bytes As Byte() = DirectCast(Cmd.ExecuteScalar, Byte())
        Conn.Close()
        Dim Img As Image = Nothing
        Using MS As New System.IO.MemoryStream(Bytes)
            Img = Image.FromStream(MS)
        End Using

        ' The MDI workspace is an MdiClient control inside Controls and covers the form's own
        ' client area. An image set on the form itself would sit behind it, so the loop targets
        ' that control.
        For Each c As Control In Controls
            If TypeOf c Is MdiClient Then
                c.BackgroundImage = Img

            End If
        Next

    End Sub
    ''' <summary>
    ''' Reads every LanguagePack row for the current language name from cnDaoLanguage. For each row
    ''' it copies LanguageText into the menu items and panels tied to that row's LabelText. It
    ''' returns the string "End" after a full pass, or "Catch" if any step throws; captions already
    ''' set before the failure keep their new text.
    ''' </summary>
    Private Function GetlblUnicode()

        Try


            Dim rs As DAO.Recordset
            ' Single quotes in the language name are doubled so the name stays one SQL string
            ' literal, e.g. O'X becomes 'O''X' in the WHERE clause.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")


            ' A control whose label has no row keeps its current text. If two rows share a
            ' LabelText, the later row's text wins because each row overwrites the same controls.
            Do While Not rs.EOF

                ' Appending an empty string turns the field value into a String before it is
                ' assigned to Text. Every branch below uses the same pattern.
                If rs.Fields("LabelText").Value = "Farmer" Then
                    mnuFarmer1.Text = rs.Fields("LanguageText").Value & ""
                    MilkFarmerPannel.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Milk" Then mnuMilk.Text = rs.Fields("LanguageText").Value & ""

                ' 'Stock' is tested again further down for mnuStockReport, so one row captions
                ' three controls.
                If rs.Fields("LabelText").Value = "Stock" Then
                    mnuStock.Text = rs.Fields("LanguageText").Value & ""
                    StockPanelStockReport.Text = rs.Fields("LanguageText").Value & ""
                End If

                ' Same test as the 'Farmer' block above; it assigns the same two controls the same
                ' value again.
                If rs.Fields("LabelText").Value = "Farmer" Then
                    mnuFarmer1.Text = rs.Fields("LanguageText").Value & ""
                    MilkFarmerPannel.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Farmer Book" Then mnuFarmerBook.Text = rs.Fields("LanguageText").Value & ""
                ' 'Purchase' also feeds mnuPurchase further down, so the milk purchase menu, both
                ' purchase panels and the general purchase menu share one translation.
                If rs.Fields("LabelText").Value = "Purchase" Then

                    mnuMilkPurchase.Text = rs.Fields("LanguageText").Value & ""
                    MilkPurchasePannel.Text = rs.Fields("LanguageText").Value & ""
                    StockPannelPurchase.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Milk Sale" Then
                    mnuMilkSale.Text = rs.Fields("LanguageText").Value & ""
                    MilkSalePannel.Text = rs.Fields("LanguageText").Value & ""
                    StockPanelSale.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Bill" Then
                    mnuFarmerBill.Text = rs.Fields("LanguageText").Value & ""
                    MilkFarmerBillPannel.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Bill Book" Then mnuFarmerBillBook.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Payment" Then
                    mnuPayment.Text = rs.Fields("LanguageText").Value & ""
                    MilkPaymentPannel.Text = rs.Fields("LanguageText").Value & ""
                End If

                ' 'Register' is read again further down for the item registers. One row therefore
                ' captions seven register menus.
                If rs.Fields("LabelText").Value = "Register" Then
                    mnuPaymentRegister.Text = rs.Fields("LanguageText").Value & ""
                    mnuReceiptRegsiter.Text = rs.Fields("LanguageText").Value & ""
                    mnuMilkSaleRegister.Text = rs.Fields("LanguageText").Value & ""
                    mnuMilkPurchaseRegister.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Receipt" Then mnuReceipt.Text = rs.Fields("LanguageText").Value & ""

                ' 'Pass Book' also captions MilkPassBookPannel a few lines down.
                If rs.Fields("LabelText").Value = "Pass Book" Then mnuPassBook.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Ledger" Then mnuLedger.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Summary" Then mnuSummary.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Balances" Then mnuFarmerBalances.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Profit" Then mnuProfitReport.Text = rs.Fields("LanguageText").Value & ""
                ' 'Balance Report' is the only key here that sets a panel without also setting a
                ' menu.
                If rs.Fields("LabelText").Value = "Balance Report" Then MilkSummaryPannel.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Pass Book" Then MilkPassBookPannel.Text = rs.Fields("LanguageText").Value & ""


                If rs.Fields("LabelText").Value = "Items" Then
                    mnuItems.Text = rs.Fields("LanguageText").Value & ""
                    StockPanelItems.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Item List" Then
                    mnuItemList.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Purchase" Then mnuPurchase.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Sale" Then mnuSale.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Register" Then
                    mnuPurchaseRegister.Text = rs.Fields("LanguageText").Value & ""
                    mnuSaleRegister.Text = rs.Fields("LanguageText").Value & ""
                    mnuCommissionRegister.Text = rs.Fields("LanguageText").Value & ""
                End If

                If rs.Fields("LabelText").Value = "Stock" Then mnuStockReport.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Item Ledger" Then mnuItemLedger.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "SMS" Then mnuSMS.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Company Info" Then
                    mnuCompanyInfo.Text = rs.Fields("LanguageText").Value & ""
                    StockPanelOther.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Commission" Then mnuCommission.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Users" Then mnuUser.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Product Key" Then mnuProductKey.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "AMC Info" Then mnuAMCInfo.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Remove Null" Then mnuRemoveNull.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Rate List" Then mnuRateList.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Settings" Then
                    mnuSetting.Text = rs.Fields("LanguageText").Value & ""
                    StockPanelSetting.Text = rs.Fields("LanguageText").Value & ""
                End If

                ' MoveNext must run on every pass. Without it EOF never becomes True and the loop
                ' never ends.
                rs.MoveNext()
            Loop
            rs.Close()
        Catch Ex As Exception
            Return "Catch"

        Finally


        End Try

        Return "End"

    End Function
    ''' <summary>
    ''' Shows the default frmAccount instance inside this window; while it stays open, repeated
    ''' clicks reuse the same instance.
    ''' </summary>
    Private Sub mnuFarmer1_Click(sender As System.Object, e As System.EventArgs) Handles mnuFarmer1.Click
        frmAccount.MdiParent = Me
        frmAccount.Show()
    End Sub

    Private Sub mnuFarmerBook_Click(sender As System.Object, e As System.EventArgs) Handles mnuFarmerBook.Click
        frmAddressBook.MdiParent = Me
        frmAddressBook.Show()
    End Sub


    ''' <summary>
    ''' Dock Fill makes the child cover the whole MDI workspace instead of keeping its designed
    ''' size; the other docked children behave the same way.
    ''' </summary>
    Private Sub mnuMilkPurchase_Click(sender As System.Object, e As System.EventArgs) Handles mnuMilkPurchase.Click
        frmMilkPurchase.MdiParent = Me
        frmMilkPurchase.Dock = System.Windows.Forms.DockStyle.Fill
        frmMilkPurchase.Show()
    End Sub

    Private Sub mnuMilkPurchaseRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuMilkPurchaseRegister.Click
        frmMilkPurchaseRegister.MdiParent = Me
        frmMilkPurchaseRegister.Dock = System.Windows.Forms.DockStyle.Fill
        frmMilkPurchaseRegister.Show()
    End Sub

    ''' <summary>
    ''' Like most handlers here, the child opens at its designed size and position because no Dock
    ''' value is set.
    ''' </summary>
    Private Sub mnuProfitReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuProfitReport.Click
        frmProfitability.MdiParent = Me
        frmProfitability.Show()
    End Sub

    Private Sub mnuItems_Click(sender As System.Object, e As System.EventArgs) Handles mnuItems.Click
        frmItems.MdiParent = Me
        frmItems.Show()
    End Sub

    Private Sub mnuLedger_Click(sender As System.Object, e As System.EventArgs) Handles mnuLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
    End Sub
    Private Sub mnuFarmerBalances_Click(sender As System.Object, e As System.EventArgs) Handles mnuFarmerBalances.Click
        frmOutstandingRecievable.MdiParent = Me
        frmOutstandingRecievable.Show()
    End Sub


    Private Sub mnuReceipt_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceipt.Click
        frmReceipt.MdiParent = Me
        frmReceipt.Show()
    End Sub

    Private Sub mnuPayment_Click(sender As System.Object, e As System.EventArgs) Handles mnuPayment.Click
        frmPayment.MdiParent = Me
        frmPayment.Show()
    End Sub
    Private Sub mnuPaymentRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuPaymentRegister.Click
        frmPaymentRegister.MdiParent = Me
        frmPaymentRegister.Show()
    End Sub

    Private Sub mnuReceiptRegsiter_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceiptRegsiter.Click
        frmReceiptRegister.MdiParent = Me
        frmReceiptRegister.Show()
    End Sub

    Private Sub mnuSummary_Click(sender As System.Object, e As System.EventArgs) Handles mnuSummary.Click
        frmFarmerSummary.MdiParent = Me
        frmFarmerSummary.Show()
    End Sub


    Private Sub mnuFarmerBillBook_Click(sender As System.Object, e As System.EventArgs) Handles mnuFarmerBillBook.Click
        frmFarmerBillRegister.MdiParent = Me
        frmFarmerBillRegister.Show()
    End Sub



    Private Sub mnuMilkSale_Click(sender As System.Object, e As System.EventArgs) Handles mnuMilkSale.Click
        frmMilkSale.MdiParent = Me
        frmMilkSale.Dock = System.Windows.Forms.DockStyle.Fill
        frmMilkSale.Show()
    End Sub

    Private Sub mnuMilkSaleRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuMilkSaleRegister.Click
        frmMilkSaleRegister.MdiParent = Me
        frmMilkSaleRegister.Dock = System.Windows.Forms.DockStyle.Fill
        frmMilkSaleRegister.Show()
    End Sub

    Private Sub mnuItemList_Click(sender As System.Object, e As System.EventArgs) Handles mnuItemList.Click
        frmItemsBook.MdiParent = Me
        frmItemsBook.Show()
    End Sub

    Private Sub mnuPurchase_Click(sender As System.Object, e As System.EventArgs) Handles mnuPurchase.Click
        frmPurchase.MdiParent = Me
        frmPurchase.Show()
    End Sub

    Private Sub mnuPurchaseRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuPurchaseRegister.Click
        frmPurchaseRegister.MdiParent = Me
        frmPurchaseRegister.Show()
    End Sub

    Private Sub mnuSale_Click(sender As System.Object, e As System.EventArgs) Handles mnuSale.Click
        frmSale.MdiParent = Me
        frmSale.Show()
    End Sub

    Private Sub mnuSaleRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuSaleRegister.Click
        frmSaleRegister.MdiParent = Me
        frmSaleRegister.Show()
    End Sub

    Private Sub mnuStockReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuStockReport.Click
        frmStockReport.MdiParent = Me
        frmStockReport.Show()
    End Sub

    Private Sub mnuItemLedger_Click(sender As System.Object, e As System.EventArgs) Handles mnuItemLedger.Click
        frmItemWiseStock.MdiParent = Me
        frmItemWiseStock.Show()
    End Sub

    ''' <summary>
    ''' The options form opens only when the typed text exactly equals a fixed string. Any other
    ''' input, or cancelling the box, does nothing.
    ''' </summary>
    Private Sub mnuSetting_Click(sender As System.Object, e As System.EventArgs) Handles mnuSetting.Click
        Dim Response As String
        Response = InputBox("Enter Password")
        If Response = "next" Then
            frmOptions.MdiParent = Me
            frmOptions.Show()
        End If
    End Sub

    Private Sub mnuRateList_Click(sender As System.Object, e As System.EventArgs) Handles mnuRateList.Click
        frmMilkRates.MdiParent = Me
        frmMilkRates.Show()
    End Sub

    Private Sub mnuFarmerBill_Click(sender As System.Object, e As System.EventArgs) Handles mnuFarmerBill.Click
        frmFarmerBill.MdiParent = Me
        frmFarmerBill.Show()
    End Sub

    Private Sub mnuCompanyInfo_Click(sender As System.Object, e As System.EventArgs) Handles mnuCompanyInfo.Click
        frmCompany.MdiParent = Me
        frmCompany.Show()
    End Sub

    Private Sub mnuPassBook_Click(sender As System.Object, e As System.EventArgs) Handles mnuPassBook.Click
        frmFarmerPassBook.MdiParent = Me
        frmFarmerPassBook.Dock = System.Windows.Forms.DockStyle.Fill
        frmFarmerPassBook.Show()
    End Sub

    Private Sub mnuSMS_Click(sender As System.Object, e As System.EventArgs) Handles mnuSMS.Click
        frmSMSTemplate.MdiParent = Me
        frmSMSTemplate.Show()
    End Sub

    Private Sub mnuUser_Click(sender As System.Object, e As System.EventArgs) Handles mnuUser.Click
        frmUsers.MdiParent = Me
        frmUsers.Show()
    End Sub

    Private Sub mnuRemoveNull_Click(sender As System.Object, e As System.EventArgs) Handles mnuRemoveNull.Click
        frmRemoveNull.MdiParent = Me
        frmRemoveNull.Show()
    End Sub

    ''' <summary>
    ''' No MdiParent is set, so this form opens as a separate top-level window outside the
    ''' workspace.
    ''' </summary>
    Private Sub mnuProductKey_Click(sender As Object, e As EventArgs) Handles mnuProductKey.Click
        frmProductKey.Show()
    End Sub

    Private Sub mnuCommission_Click(sender As Object, e As EventArgs) Handles mnuCommission.Click
        frmBounsReport.MdiParent = Me
        frmBounsReport.Show()
    End Sub

    Private Sub mnuCommissionRegister_Click(sender As Object, e As EventArgs) Handles mnuCommissionRegister.Click
        frmBounsRegister.MdiParent = Me
        frmBounsRegister.Show()
    End Sub

    Private Sub mnuFarmer_Click(sender As Object, e As EventArgs) Handles mnuFarmer.Click

    End Sub

    Private Sub mnuAMCInfo_Click(sender As Object, e As EventArgs) Handles mnuAMCInfo.Click
        ' As with the product key form, no MdiParent is set, so it opens outside the MDI
        ' workspace.
        frmAMCKey.Show()
    End Sub

    Private Sub mnuAutoPayment_Click(sender As Object, e As EventArgs) Handles mnuAutoPayment.Click
        frmAutoPayment.MdiParent = Me
        frmAutoPayment.Show()
    End Sub

    ''' <summary>
    ''' Activate after Show brings this child to the front and gives it focus, even when it was
    ''' already open behind other children.
    ''' </summary>
    Private Sub lblVideos_Click(sender As Object, e As EventArgs) Handles lblVideos.Click
        frmYoutubeCorner.MdiParent = Me
        frmYoutubeCorner.Dock = System.Windows.Forms.DockStyle.Fill
        frmYoutubeCorner.Show()
        frmYoutubeCorner.Activate()
    End Sub

    Private Sub mnuOtherReport_Click(sender As Object, e As EventArgs) Handles mnuOtherReport.Click
        frmOtherReports.MdiParent = Me
        frmOtherReports.Show()
        ' Activate raises an already open report form above the other children instead of leaving
        ' it where it was.
        frmOtherReports.Activate()
    End Sub
End Class
