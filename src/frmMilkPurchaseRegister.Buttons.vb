Partial Public Class frmMilkPurchaseRegister
    Inherits System.Windows.Forms.Form

#Region "CONTROL EVENTS..."

    ''' <summary>
    ''' Shows an Excel file picker and copies the chosen path into txtPath, which the import reads
    ''' later.
    ''' </summary>
    Private Sub cmdSelectExcelFile_Click(sender As Object, e As EventArgs) Handles cmdSelectExcelFile.Click
        ' Cleared first so a cancelled dialog leaves FileName empty, and the text box keeps its
        ' previous path.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Filter = "Excel files |*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            txtPath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Wired to the OK button and to TextChanged of all three search boxes, so the list reloads on
    ''' every keystroke as well as on click.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, txtSearch.TextChanged, txtSearch1.TextChanged, txtSearch2.TextChanged
        Lv1Load()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown, txtSearch1.KeyDown, txtSearch2.KeyDown
        If e.KeyCode <> Keys.Return Then Exit Sub
        ' Enter moves focus along txtSearch, txtSearch1, txtSearch2 and then to cmdOK. Focusing
        ' the button does not click it; the typing has already reloaded the list.
        If sender Is txtSearch Then txtSearch1.Focus() Else If sender Is txtSearch1 Then txtSearch2.Focus() Else cmdOK.Focus()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Label1 works as the close control for the summary panel.
        fraSummary.Visible = False
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        ' The import panel stays hidden until this button is pressed and is hidden again by
        ' lblClose.
        fraImport.Visible = True
    End Sub

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraImport.Visible = False
    End Sub

    Private Sub cmdSMS_Click(sender As Object, e As EventArgs) Handles cmdSMS.Click
        fraSMS.Visible = True
    End Sub

    Private Sub lblClose1_Click(sender As Object, e As EventArgs) Handles lblClose1.Click
        fraSMS.Visible = False
    End Sub

    Private Sub lblMobile_Click(sender As Object, e As EventArgs) Handles lblMobile.Click

    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' One SMS per 160 characters, at most 10.
        lblLength.Text = Str(Len(txtMessage.Text))
        ' For example, 350 characters gives 350 \ 160 = 2, plus 1, so 3 SMS.
        lblSMS.Text = Math.Min(10, Len(txtMessage.Text) \ 160 + 1)
    End Sub

    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        ' Copies the state of the select-all box to every row, whether or not the row is currently
        ' selected.
        For Each lvItem As ListViewItem In Lv1.Items
            lvItem.Checked = chkSelectAll.Checked
        Next
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Lv1.SelectedItems.Count > 0 Then
            ' The first column's number is stored in LyEdit before LvEditmMilkPurchase runs. Val
            ' turns non-numeric text into 0.
            LyEdit = Val(Lv1.SelectedItems(0).Text)
            LvEditmMilkPurchase()
        End If
    End Sub

    Private Sub cmdImportData_Click(sender As Object, e As EventArgs) Handles cmdImportData.Click
        ' Imports first, then reloads so the new entries appear in the list.
        GetImportEntries()
        Lv1Load()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Qd As DAO.QueryDef, i As Integer
        If MsgBox("Are you sure to delete these entries", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") <> MsgBoxResult.Yes Then Exit Sub
        ' The typed text must equal "123456789" exactly. A cancelled box returns an empty string,
        ' so nothing is deleted.
        If InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm") <> "123456789" Then Exit Sub
        ' Each table gets its own parameterised delete, run once for each checked row. Rows are
        ' removed from Tran, then Transaction1, then Voucher, all matched on VoucherID.
        For Each t In {"Tran", "Transaction1", "Voucher"}
            Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Long; Delete * From [" & t & "] Where [VoucherID]=[pID]")
            For i = 0 To Lv1.Items.Count - 1
                ' The row's first column holds the VoucherID. Unchecked rows are skipped.
                If Lv1.Items(i).Checked Then Qd.Parameters("pID").Value = Val(Lv1.Items(i).Text) : Qd.Execute()
            Next
        Next
        MsgBox("Selected Entries are Deleted Sucessfully", MsgBoxStyle.Information, "")
        Lv1Load()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim Rs, Rs1 As DAO.Recordset, j, k As Integer
        ' Printing is emptied first, so only the rows written here are in the table when Print.exe
        ' starts.
        cnDAOPrinting.Execute("Delete * From Printing")
        Rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs1 = cnDao.OpenRecordset("Select * From [Company]")
        ' Sub-items 1 to 6 go to T1 to T6, 7 to 16 to N2 to N11; N1 is the row number.
        For j = 0 To Lv1.Items.Count - 1
            Rs.AddNew()
            For k = 1 To 6 : Rs.Fields("T" & k).Value = Lv1.Items(j).SubItems(k).Text : Next
            ' Val stores these columns as numbers, so "12.5" becomes 12.5 and non-numeric text
            ' becomes 0.
            For k = 7 To 16 : Rs.Fields("N" & (k - 5)).Value = Val(Lv1.Items(j).SubItems(k).Text) : Next
            ' The row number is zero-based, so the first list row gets N1 = 0.
            Rs.Fields("N1").Value = j
            ' Rs1 is never moved, so every print row gets the first Company record.
            PutCompany(Rs, Rs1)
            Rs.Update()
        Next
        Rs.Close()
        Rs1.Close()
        ' Stores the report path in Path.OT7, then waits 400 ms before starting Print.exe.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\MilkPurchaseRegisterDetail.rpt'")
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    ''' <summary>
    ''' Copies six company fields into C1 to C6 of the row being edited. The caller must call AddNew
    ''' before this and Update after it.
    ''' </summary>
    Private Sub PutCompany(Rs As DAO.Recordset, Rs1 As DAO.Recordset)
        Rs.Fields("C1").Value = Rs1.Fields("CompanyName").Value
        Rs.Fields("C2").Value = Rs1.Fields("address").Value
        Rs.Fields("C3").Value = Rs1.Fields("Address2").Value
        Rs.Fields("C4").Value = Rs1.Fields("city").Value
        Rs.Fields("C5").Value = Rs1.Fields("phone").Value
        Rs.Fields("C6").Value = Rs1.Fields("mobile").Value
    End Sub

    ' One milk slip (the fields frmMilkPurchase prints) per checked entry.
    Private Sub cmdPrintSlips_Click(sender As Object, e As EventArgs) Handles cmdPrintSlips.Click
        Dim Rs, Rs1, Rs2 As DAO.Recordset, Qd As DAO.QueryDef, j As Integer
        cnDAOPrinting.Execute("Delete * From Printing")
        Rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs1 = cnDao.OpenRecordset("Select * From [Company]")
        ' One parameterised account query is reused for each checked entry. Sub-item 17 holds the
        ' AccountID.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Long; Select * From Account Where AccountID=[pID]")
        For j = 0 To Lv1.Items.Count - 1
            If Lv1.Items(j).Checked Then
                With Lv1.Items(j)
                    Rs.AddNew()
                    Qd.Parameters("pID").Value = Val(.SubItems(17).Text)
                    Rs2 = Qd.OpenRecordset()
                    ' When no account matches, T2 to T5 stay empty and the slip still prints the
                    ' entry fields.
                    If Not Rs2.EOF Then
                        Rs.Fields("T2").Value = Rs2.Fields("PrintName").Value & ""
                        Rs.Fields("T3").Value = Rs2.Fields("mobile").Value & ""
                        Rs.Fields("T4").Value = Rs2.Fields("address").Value & ""
                        Rs.Fields("T5").Value = Rs2.Fields("city").Value & ""
                    End If
                    Rs2.Close()
                    Rs.Fields("T1").Value = .SubItems(6).Text
                    Rs.Fields("T9").Value = .SubItems(1).Text
                    ' Only "BM" prints as Buffalo and any other code prints as Cow. Likewise only
                    ' "M" prints as Morning and anything else prints as Evening.
                    Rs.Fields("T10").Value = IIf(.SubItems(4).Text = "BM", "Buffalo", "Cow")
                    Rs.Fields("T11").Value = IIf(.SubItems(3).Text = "M", "Morning", "Evening")
                    Rs.Fields("T12").Value = .SubItems(2).Text
                    Rs.Fields("T15").Value = .SubItems(5).Text
                    Rs.Fields("T16").Value = .SubItems(7).Text
                    Rs.Fields("T17").Value = .SubItems(8).Text
                    Rs.Fields("T18").Value = .SubItems(11).Text
                    Rs.Fields("T19").Value = .SubItems(13).Text
                    Rs.Fields("T20").Value = .SubItems(14).Text
                    Rs.Fields("T21").Value = .SubItems(15).Text
                    Rs.Fields("T27").Value = .SubItems(16).Text
                    Rs.Fields("T34").Value = .SubItems(10).Text
                    ' The amount in words is written only when column 16 is non-zero, so a zero
                    ' amount leaves M7 empty.
                    If Val(.SubItems(16).Text) <> 0 Then Rs.Fields("M7").Value = NumberToText(Val(.SubItems(16).Text))
                    PutCompany(Rs, Rs1)
                    Rs.Update()
                End With
            End If
        Next
        Rs.Close()
        Rs1.Close()
        ' Same hand-off as the register print, but pointing Path.OT7 at the slip report.
        cnDAOPrinting.Execute("Update Path Set OT7='\MilkSlip.rpt'")
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    ' Row 1 holds the headers; the columns are those GetImportEntries reads back (12 and 13, the fat and SNF rates, are not in the list).
    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Dim oApp As New Microsoft.Office.Interop.Excel.Application, oBk As Microsoft.Office.Interop.Excel.Workbook, oSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Cols(k) is the list column for sheet column k + 1. For example, k = 3 writes list column
        ' 2 into sheet column 4. A 0 entry takes its header from list column 0 but writes no data
        ' cells.
        Dim Cols() As Integer = {1, 3, 4, 2, 5, 6, 7, 8, 10, 11, 13, 0, 0, 9, 12, 14, 15, 16}, i, k As Integer
        oBk = oApp.Workbooks.Add
        ' The sheet is looked up by the name "sheet1" in the newly added workbook.
        oSheet = oBk.Sheets("sheet1")
        For k = 0 To 17
            ' Data starts at sheet row 2, so list row i goes to row i + 2.
            oSheet.Cells(1, k + 1) = Lv1.Columns(Cols(k)).Text
            For i = 0 To Lv1.Items.Count - 1
                If Cols(k) > 0 Then oSheet.Cells(i + 2, k + 1) = Lv1.Items(i).SubItems(Cols(k)).Text
            Next
        Next
        ' The workbook is shown unsaved; saving it is left to the user.
        oApp.Visible = True
    End Sub

    ' Sends the message to the mobile of each checked entry's farmer, once per number.
    Private Sub cmdSendSMS_Click(sender As Object, e As EventArgs) Handles cmdSendSMS.Click
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset, Sent As New List(Of String), i As Integer
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Long; Select * From Account Where AccountID=[pID]")
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked Then
                Qd.Parameters("pID").Value = Val(Lv1.Items(i).SubItems(17).Text)
                rs = Qd.OpenRecordset()
                ' Skips entries whose account is missing or has no mobile, and numbers already in
                ' Sent. Numbers are compared as exact strings.
                If Not rs.EOF AndAlso rs.Fields("mobile").Value & "" <> "" AndAlso Not Sent.Contains(rs.Fields("mobile").Value & "") Then
                    Sent.Add(rs.Fields("mobile").Value & "")
                    ' The message text is URL-escaped. The mobile is placed unescaped between the
                    ' second and third parts of the SMS API text.
                    postdata(SMSAPIPart1 & SMSAPIPart2 & rs.Fields("mobile").Value & SMSAPIPart3 & Uri.EscapeDataString(txtMessage.Text), "")
                End If
                rs.Close()
            End If
        Next
    End Sub

#End Region

End Class
