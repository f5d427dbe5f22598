' Builds a WhatsApp message for the current milk purchase entry and queues it in a local Access
' database, then starts an external program. The message template comes from the VatJournal table.
' Its placeholders are filled from the form's controls, the account's balance and company details.
' The queue table is emptied before the message is built, so after a confirmed send it holds only
' the new row. The database is closed on both the Yes and the No paths.
Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

    Public Function GetSendDirectWhatsApp()
        Dim GetCopyDAOFrom As String
        Dim GetCopyDAOTo As String
        Dim AccPreBal As Double
        Dim dbWhatsapp As Microsoft.Office.Interop.Access.Dao.Database
        Dim Current As String
        Dim TotalMsg As Object
        dbWhatsapp = de.OpenDatabase(Application.StartupPath & "\wa\WaDB.mdb")
        ' Clears every queued row at the start, so a declined send still leaves the table empty.
        dbWhatsapp.Execute("delete * from wa")
        Dim vrs As DAO.Recordset
        ' Only journal rows for milk purchase with WhatsApp as the channel are scanned.
        vrs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Purchase') And OT2='Whatsapp'")
        While vrs.EOF = False
            ' A null flag counts as 0. When several rows have the flag set to 1, the last one read
            ' supplies the template, because each match overwrites the previous one.
            If IIf(vrs.Fields("ON2").Value Is NULL, 0, vrs.Fields("ON2").Value) = 1 Then
                GetCopyDAOFrom = vrs.Fields("OM1").Value & ""
            End If
            vrs.MoveNext()
        End While
        vrs.Close()
        ' If the user answers No, nothing is written and only the database is closed.
        If MsgBox("Do you want to send Whatsapp this Number : " & GetPartyMobileNo, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then
            GetSendMessage = Replace(GetCopyDAOFrom, "{Date}", Format(dtpDate.Value, "dd-MM-yyyy"))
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
            ' "{Rate}" and "{Rate Per Ltr.}" both take the milk rate. Each must end at its own
            ' closing brace, so replacing one does not alter the other.
            GetSendMessage = Replace(GetSendMessage, "{Rate Per Ltr.}", txtMilkRate.Text)
            GetSendMessage = Replace(GetSendMessage, "{Milk Type}", cboMilkType.Text)
            GetSendMessage = Replace(GetSendMessage, "{FAT Kg}", txtFATKg.Text)
            GetSendMessage = Replace(GetSendMessage, "{SNF Kg}", txtSNFKg.Text)
            GetSendMessage = Replace(GetSendMessage, "{Fat Rate}", txtFatRate.Text)
            GetSendMessage = Replace(GetSendMessage, "{SNF Rate}", txtSNFRate.Text)
            GetSendMessage = Replace(GetSendMessage, "{FAT Amt}", txtFatAmt.Text)
            GetSendMessage = Replace(GetSendMessage, "{SNF Amt}", txtSNFAmt.Text)
            GetSendMessage = Replace(GetSendMessage, "{Total Amt}", txtSubtotal.Text)
            ' Both total tokens map to the same subtotal, so templates using either spelling work.
            GetSendMessage = Replace(GetSendMessage, "{TotalAmount}", txtSubtotal.Text)
            ' The average rate is subtotal divided by quantity. For example, 450 and 10 give
            ' "45.00".
            GetSendMessage = Replace(GetSendMessage, "{Avg. Rate}", Format(Val(txtSubtotal.Text) / Val(txtQty.Text), "0.00"))
            AccPreBal = GetTempAccountBal(CInt(Val(txtAccountID.Text)), CDate(Format(dtpDate.Value, "dd-MMM-yy")))
            ' A positive balance is shown as is with the "d" suffix. Zero or a negative balance is
            ' negated and gets the "c" suffix, so -250.5 becomes "250.50" plus the "c" text.
            If Val(AccPreBal) > 0 Then
                Current = Format(Val(AccPreBal), "0.00") & GetBalancePrint("d")
            Else
                Current = Format(-Val(AccPreBal), "0.00") & GetBalancePrint("c")
            End If
            GetSendMessage = Replace(GetSendMessage, "{Current Ledger Balance}", Current)
            GetSendMessage = Replace(GetSendMessage, "{Name of Company}", GetCompanyName)
            GetSendMessage = Replace(GetSendMessage, "{User Name}", GetLoginUserName)
            TotalMsg = "Bill has been Genrated to"
            TotalMsg = TotalMsg & "\n" & "\n"
            TotalMsg = TotalMsg & GetSendMessage
            TotalMsg = TotalMsg & "\n" & "\n"
            TotalMsg = TotalMsg & "From :-"
            TotalMsg = TotalMsg & "\n"
            Dim rsCompany As DAO.Recordset
            rsCompany = cnDao.OpenRecordset("Select * From Company")
            ' Only the first Company row is used. With no rows, the footer skips the name, address
            ' and contact lines.
            If rsCompany.EOF = False Then
                TotalMsg = TotalMsg & "*" & rsCompany.Fields("CompanyName").Value & "*"
                TotalMsg = TotalMsg & "\n"
                TotalMsg = TotalMsg & rsCompany.Fields("Address").Value & ""
                TotalMsg = TotalMsg & "\n"
                TotalMsg = TotalMsg & "Contact : " & "*" & rsCompany.Fields("City").Value & "*"
            End If
            rsCompany.Close()
            TotalMsg = TotalMsg & "\n" & "\n" & "\n"
            TotalMsg = TotalMsg & "Whatsapp Send Through :" & "MilkMan"
            TotalMsg = TotalMsg & "\n"
            Dim rswa As DAO.Recordset
            rswa = dbWhatsapp.OpenRecordset("Select * From Wa")
            rswa.AddNew()
            rswa.Fields("T1").Value = "N/A"
            ' The country prefix 91 is prepended to the party's mobile number.
            rswa.Fields("wanumber").Value = "91" & GetPartyMobileNo
            rswa.Fields("M1").Value = GetCopyDAOTo
            rswa.Fields("msg").Value = TotalMsg
            rswa.Update()
            rswa.Close()
            dbWhatsapp.Close()
            ' The row and the database are both closed before the one-second pause and the launch
            ' of wa.exe.
            System.Threading.Thread.Sleep(1000)
            Process.Start(Application.StartupPath & "\wa\wa.exe")
        Else
            dbWhatsapp.Close()
        End If
    End Function

    Private Sub txtCLRPercentage_TextChanged(sender As Object, e As EventArgs) Handles txtCLRPercentage.TextChanged

    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
