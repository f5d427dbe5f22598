' Moves the milk-sale form between dates that have 'Milk Sale' vouchers, and queues a WhatsApp
' bill message for the current entry. The navigation handlers each query Voucher for distinct date
' and shift pairs, take the first row, set the date picker and shift box, then call Lv1Load to
' refresh the list. GetSendDirectWhatsApp builds a message from a stored template and the form's
' fields, writes it as the only row of the wa table in WaDB.mdb, and then launches wa.exe.
Imports System.Management

Partial Public Class frmMilkSale
    Inherits System.Windows.Forms.Form

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' With On Error Resume Next, a failing statement is skipped and the next one runs, so an
        ' empty or broken query leaves the form as it was.
        On Error Resume Next
        Dim CurRs As DAO.Recordset
        ' The Jet date literal uses yyyy-MM-dd inside # signs. The strict > moves to the next
        ' later date, so another shift on the current date is not visited. Grouping gives one row
        ' per date and shift.
        CurRs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Sale') And Date >#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date")
        If Not CurRs.EOF Then
            ' Both the date and the shift must be set before Lv1Load, which reloads for the values
            ' now on the form.
            dtpDate.Value = Format(CurRs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = CurRs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        ' The recordset is closed whether or not a row was found.
        CurRs.Close()
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        On Error Resume Next
        Dim CurRs As DAO.Recordset
        ' Descending order makes the first row the latest date before the current one.
        CurRs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Sale') And Date <#" & Format(dtpDate.Value, "yyyy-MM-dd") & "# Group By Date,Shift Order By Date Desc")
        If Not CurRs.EOF Then
            dtpDate.Value = Format(CurRs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = CurRs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        CurRs.Close()
    End Sub

    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        On Error Resume Next
        Dim CurRs As DAO.Recordset
        ' With no date filter, the first row is the earliest milk-sale date.
        CurRs = cnDao.OpenRecordset("Select Date,Shift From Voucher Where TransactionType In ('Milk Sale') Group By Date,Shift Order By Date")
        If Not CurRs.EOF Then
            dtpDate.Value = Format(CurRs.Fields("Date").Value, "dd-MMM-yy")
            cboShift.Text = CurRs.Fields("Shift").Value & ""
            Lv1Load()
        End If
        CurRs.Close()
    End Sub

    Public Function GetSendDirectWhatsApp()
        Dim GetWhatsAppDefineMsg As String, WANumber As String
        Dim GetBal As Double
        Dim GetBalLiter As String

        Dim CurWaRs As DAO.Recordset
        Dim CurWhatsAppDatabaseName As Microsoft.Office.Interop.Access.Dao.Database
        CurWhatsAppDatabaseName = de.OpenDatabase(Application.StartupPath & "\wa\" & "WaDB.mdb")

        ' The wa table is emptied first, so after the insert below it holds only this message.
        CurWhatsAppDatabaseName.Execute("delete * from wa")

        Dim CurVatRs As DAO.Recordset

        ' When several template rows have ON2 = 1, each overwrites the last, so the final row read
        ' wins. A null ON2 counts as 0 and is skipped.
        CurVatRs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Sale') And OT2='Whatsapp'")
        While Not CurVatRs.EOF
            If IIf(CurVatRs.Fields("ON2").Value Is NULL, 0, CurVatRs.Fields("ON2").Value) = 1 Then
                GetWhatsAppDefineMsg = CurVatRs.Fields("OM1").Value & ""
            End If
            CurVatRs.MoveNext()
        End While
        CurVatRs.Close()

        ' On No, only the WhatsApp database is closed and nothing is queued.
        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, vbQuestion + vbYesNo) = vbYes Then

            ' Each placeholder is swapped for the matching form value. {Rate} and {Rate Per Ltr.}
            ' both take the milk rate, and {Total Amt} and {TotalAmount} both take the subtotal.
            GetSendMessage = Replace(GetWhatsAppDefineMsg, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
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

            GetSendMessage = Replace(GetSendMessage, "{TotalAmount}", txtSubtotal.Text)

            GetBal = GetTempAccountBal(CInt(Val(txtAccountID.Text)), Format(dtpDate.Value, "dd-MMM-yy"))
            ' A positive balance gets the "d" suffix. Zero or negative balances are negated and
            ' get "c". For example, -250.5 becomes "250.50" followed by GetBalancePrint("c").
            If Val(GetBal) > 0 Then
                GetBalLiter = Format(Val(GetBal), "0.00") & GetBalancePrint("d")
            Else
                GetBalLiter = Format(-Val(GetBal), "0.00") & GetBalancePrint("c")
            End If

            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", GetBalLiter)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)

            ' VB strings have no escapes, so each "\n" below stays as a backslash and an n in the
            ' stored text. The template text reuses this variable.
            GetWhatsAppDefineMsg = "Bill has been Genrated to"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & GetSendMessage
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "From :-"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"

            Dim CurCompRs As DAO.Recordset
            CurCompRs = cnDao.OpenRecordset("Select * From Company")
            ' Only the first Company row is used. With none, the From block is left without
            ' company details.
            If Not CurCompRs.EOF Then
                GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "*" & CurCompRs.Fields("CompanyName").Value & "*"
                GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
                GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & CurCompRs.Fields("Address").Value & ""
                GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"

                GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "Contact : " & "*" & CurCompRs.Fields("City").Value & "*"
            End If
            CurCompRs.Close()

            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"
            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"

            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "Whatsapp Send Through :" & "MilkMan"

            GetWhatsAppDefineMsg = GetWhatsAppDefineMsg & "\n"

            CurWaRs = CurWhatsAppDatabaseName.OpenRecordset("Select * From Wa")
            CurWaRs.AddNew()
            CurWaRs.Fields("T1").Value = "N/A"
            ' The stored number is "91" placed before the party's mobile number.
            CurWaRs.Fields("wanumber").Value = "91" & GetPartyMobileNo
            CurWaRs.Fields("M1").Value = WANumber
            CurWaRs.Fields("msg").Value = GetWhatsAppDefineMsg
            CurWaRs.Update()
            CurWaRs.Close()
            CurWhatsAppDatabaseName.Close()

            ' After the database is closed, the code waits one second and then starts wa.exe from
            ' the wa folder under the startup path.
            System.Threading.Thread.Sleep(1000)

            Process.Start(Application.StartupPath & "\wa\" & "wa.exe")
        Else
            CurWhatsAppDatabaseName.Close()
        End If

    End Function

    Private Sub txtCLRPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCLRPercentage.TextChanged

    End Sub
End Class
