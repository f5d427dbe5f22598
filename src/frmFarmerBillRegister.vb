' Lists bill vouchers from the Voucher table for a date range, filtered by party code, account
' name and voucher number, totals them, and lets the user open, print or delete them. On load the
' form builds the list columns and limits both date pickers to the FinancialYear bounds. It then
' presets the pickers to the latest voucher date, and OK fills the list through Lv1Load. The
' list's column order is shared state: totals, printing and deletion read subitems by fixed index,
' and the item text holds the VoucherID. Printing copies the listed rows into the Printing table
' and starts Print.exe, while bulk delete and per-bill printing act only on checked rows.
Imports System.IO
Imports DAO
Public Class frmFarmerBillRegister

    Private Sub frmFarmerBillRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmFarmerBillRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        Dim ref As ListView.ColumnHeaderCollection
        ref = Lv1.Columns
        ' Column 0 is a narrow unlabeled column whose item text is the VoucherID; subitems 1 to 10
        ' follow in this order, and later code reads Qty, Fat Kg and Amount at indices 8, 9 and
        ' 10.
        ref.Add("", 20)
        ref.Add("Date", 90)
        ref.Add("Bill No.", 80, HorizontalAlignment.Center)
        ref.Add("Code", 70, HorizontalAlignment.Center)
        ref.Add("Farmer", 200)
        ref.Add("Mobile", 80)
        ref.Add("From", 100, HorizontalAlignment.Center)
        ref.Add("To", 100, HorizontalAlignment.Center)
        ref.Add("Qty", 80, HorizontalAlignment.Right)
        ref.Add("Fat Kg", 80, HorizontalAlignment.Right)
        ref.Add("Amount", 100, HorizontalAlignment.Right)
        ref = Nothing
        ' Same banding as in Lv1Load: even rows are white and odd rows AliceBlue, so row 0 is
        ' white and row 1 is tinted.
        For i As Integer = 0 To Lv1.Items.Count - 1
            If (isEven(i) = True) Then
                Lv1.Items(i).BackColor = System.Drawing.Color.White
            Else
                Lv1.Items(i).BackColor = System.Drawing.Color.AliceBlue
            End If
        Next
        ' The pickers' Min/Max range is set before maxdaterecord assigns values, so a latest
        ' voucher date outside that range fails the assignment; On Error Resume Next then skips it
        ' and the picker keeps its current value.
        datepickaa()
        maxdaterecord()
        ' Labels are replaced only when the chosen language is not English; otherwise the texts
        ' set here and on the form stay as they are.
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub

    ''' <summary>
    ''' Reads every LanguagePack row for the current language and, for each row, sets whichever
    ''' label, button or column header matches its LabelText key. One key can set two controls:
    ''' 'From' sets both lblFromDate and column 6. The returned string is only a status, 'Catch' on
    ''' any exception and 'End' otherwise, and Load ignores it.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rsLanguage As DAO.Recordset
            ' Apostrophes in the language name are doubled so the name stays inside the quoted SQL
            ' literal.
            rsLanguage = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While rsLanguage.EOF = False
                If rsLanguage.Fields("LabelText").Value = "Bill Book" Then
                    lblHeader.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "From" Then
                    lblFromDate.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "To" Then
                    lblToDate.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Bill No." Then
                    lblBillNoName.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "OK" Then
                    cmdOK.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Print" Then
                    cmdPrint.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Total Qty" Then
                    lblTotalQty.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Total Fat Kg" Then
                    lblFatKg.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Total Amount" Then
                    lblTotalAmt.Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                ' Header indices follow the column order built in Load, with Date at column 1 and
                ' Amount at column 10; column 0 gets no translated text.
                If rsLanguage.Fields("LabelText").Value = "Date" Then
                    Lv1.Columns(1).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Bill No." Then
                    Lv1.Columns(2).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(3).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Farmer" Then
                    Lv1.Columns(4).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Mobile" Then
                    Lv1.Columns(5).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "From" Then
                    Lv1.Columns(6).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "To" Then
                    Lv1.Columns(7).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns(8).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Fat Kg" Then
                    Lv1.Columns(9).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                If rsLanguage.Fields("LabelText").Value = "Amount" Then
                    Lv1.Columns(10).Text = (rsLanguage.Fields("LanguageText").Value)
                End If
                rsLanguage.MoveNext()
            End While
            rsLanguage.Close()
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' Each FinancialYear row overwrites all four bounds, so with several rows the last one read
    ''' wins, and with none the pickers keep their existing range. Any error, such as a MinDate
    ''' later than the current MaxDate, is skipped and the next line runs.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim aa As Recordset
        aa = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While aa.EOF = False
            dtpFromDate.MinDate = aa.Fields("StartDate").Value
            dtpFromDate.MaxDate = aa.Fields("EndDate").Value
            dtpToDate.MinDate = aa.Fields("StartDate").Value
            dtpToDate.MaxDate = aa.Fields("EndDate").Value
            aa.MoveNext()
        End While
        aa.Close()
    End Function
    ''' <summary>
    ''' Presets both pickers to the single latest voucher date, so pressing OK straight away lists
    ''' that day's bills. An empty Voucher table gives a Null maximum, which is compared against
    ''' DBNull.Value, and both pickers then fall back to today.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next
        Dim aa As Recordset
        Dim d As System.DBNull = System.DBNull.Value
        aa = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
        With aa
            If .Fields(0).Value Is d Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                dtpFromDate.Value = (IIf(.Fields(0).Value Is d, 0, .Fields(0).Value))
                dtpToDate.Value = (IIf(.Fields(0).Value Is d, 0, .Fields(0).Value))
            End If
        End With
        aa.Close()
    End Function
    ''' <summary>
    ''' Tests the lowest bit: 4 And 1 is 0, giving True, while 5 And 1 is 1, giving False.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Shades rows alternately, using c1 on even indices and c2 on odd ones, the same pattern that
    ''' Load and Lv1Load write inline.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next i
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds Lv1 from bill vouchers in the picked date range, then recomputes the three totals
    ''' from the list itself, so the totals follow what is shown. Any error jumps to err, which
    ''' reports it and closes the recordset if one was opened.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo err
        Dim lvItem As ListViewItem
        Dim d As System.DBNull = System.DBNull.Value
        Dim str As String
        ' An empty code box keeps every voucher that has a party code. Otherwise the code is
        ' matched with Like, reading a missing code as 0, so '12' matches code 12 exactly and '1*'
        ' matches any code starting with 1.
        If txtSearch.Text = "" Then
            str = "PartyCode Is Not Null"
        Else
            str = "iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(Me.txtSearch.Text, "'", "''") & "'"
        End If
        Dim rs As Recordset
        ' Between includes both dates, which are written as yyyy-MM-dd literals inside # marks.
        ' The name and number boxes are prefix searches: 'AB' becomes Like 'AB*', and an empty box
        ' becomes Like '*'.
        rs = cnDao.OpenRecordset("Select * from Voucher Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And TransactionType ='Bill' And " & str & " And AccountName like '" & Replace(txtSearch1.Text, "'", "''") & "*' And VchNo Like '" & Replace(txtSearch2.Text, "'", "''") & "*' Order By Date, VchNo")
        Lv1.Items.Clear()
        Do Until rs.EOF = True
            ' The VoucherID goes in the item text; the double-click, bulk delete and per-bill
            ' print handlers read it back from here.
            lvItem = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            lvItem.SubItems.Add(Format((rs.Fields("Date").Value), "dd-MM-yyyy") + "")
            lvItem.SubItems.Add(rs.Fields("VchNo").Value)
            lvItem.SubItems.Add((rs.Fields("PartyCode").Value) & "")
            lvItem.SubItems.Add((rs.Fields("AccountName").Value) & "")
            ' The Mobile column is filled with an empty string so the later subitems keep the
            ' indices the header list expects.
            lvItem.SubItems.Add("")
            lvItem.SubItems.Add((rs.Fields("OT1").Value) & "")
            lvItem.SubItems.Add((rs.Fields("OT2").Value) & "")
            ' Qty, Fat Kg and Amount come from ItemsAmount, BillSundryAmount and TotalAmount, with
            ' Null shown as zero; Fat Kg is formatted to three decimals and the others to two.
            lvItem.SubItems.Add(Format((IIf(rs.Fields("ItemsAmount").Value Is d, 0, rs.Fields("ItemsAmount").Value)), "0.00"))
            lvItem.SubItems.Add(Format((IIf(rs.Fields("BillSundryAmount").Value Is d, 0, rs.Fields("BillSundryAmount").Value)), "0.000"))
            lvItem.SubItems.Add(Format((IIf(rs.Fields("TotalAmount").Value Is d, 0, rs.Fields("TotalAmount").Value)), "0.00"))
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        For i As Integer = 0 To Lv1.Items.Count - 1
            If (isEven(i) = True) Then
                Lv1.Items(i).BackColor = System.Drawing.Color.White
            Else
                Lv1.Items(i).BackColor = System.Drawing.Color.AliceBlue
            End If
        Next
        txtQty.Text = 0
        txtFatKg.Text = 0
        txtAmount.Text = 0
        ' Totals are summed from the displayed text with Val, so rows of 10.50 and 4.25 give a Qty
        ' total of 14.75; Val reads only the leading number in each cell.
        For i As Integer = 0 To Lv1.Items.Count - 1

            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items(i).SubItems(8).Text)
            txtFatKg.Text = Val(txtFatKg.Text) + Val(Lv1.Items(i).SubItems(9).Text)
            txtAmount.Text = Val(txtAmount.Text) + Val(Lv1.Items(i).SubItems(10).Text)
        Next
        Exit Function
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        If Not rs Is Nothing Then rs.Close()
    End Function
    ''' <summary>
    ''' Enter moves focus from the From date to the To date and then to OK, so a range can be keyed
    ''' in without the mouse.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Lv1_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DockChanged

    End Sub

    ''' <summary>
    ''' Puts the VoucherID of the first selected row into LyEdit before calling EditModifyVoucher.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Empties the Printing table, then writes one row per listed bill in display order, stamping
    ''' each with the report title, date range and company details. It then sets the Path row's OT7
    ''' to the BillBook report and starts Print.exe from the program folder.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        On Error GoTo err
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rsPrinting As Recordset
        rsPrinting = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Dim rsc As Recordset
        rsc = cnDao.OpenRecordset("Select * From [Company]")
        ' Whatever is currently listed is printed. N1 keeps the zero-based row position, so the
        ' first row gets 0.
        For j As Int32 = 0 To Lv1.Items.Count - 1
            rsPrinting.AddNew()
            rsPrinting.Fields("T1").Value = Lv1.Items(j).SubItems(1).Text
            rsPrinting.Fields("T2").Value = Lv1.Items(j).SubItems(2).Text
            rsPrinting.Fields("T3").Value = Lv1.Items(j).SubItems(3).Text
            rsPrinting.Fields("T4").Value = Lv1.Items(j).SubItems(4).Text
            rsPrinting.Fields("T5").Value = Lv1.Items(j).SubItems(6).Text
            rsPrinting.Fields("T6").Value = Lv1.Items(j).SubItems(7).Text
            rsPrinting.Fields("N2").Value = Val(Lv1.Items(j).SubItems(8).Text)
            rsPrinting.Fields("N3").Value = Val(Lv1.Items(j).SubItems(9).Text)
            rsPrinting.Fields("N4").Value = Val(Lv1.Items(j).SubItems(10).Text)
            rsPrinting.Fields("N1").Value = Val(j)
            rsPrinting.Fields("T16").Value = "BILL BOOK"
            rsPrinting.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            ' rsc is never advanced, so each printed row carries the fields of the first Company
            ' record read.
            rsPrinting.Fields("C1").Value = rsc.Fields("CompanyName").Value
            rsPrinting.Fields("C2").Value = rsc.Fields("address").Value
            rsPrinting.Fields("C3").Value = rsc.Fields("Address2").Value
            rsPrinting.Fields("C4").Value = rsc.Fields("city").Value
            rsPrinting.Fields("C5").Value = rsc.Fields("phone").Value
            rsPrinting.Fields("C6").Value = rsc.Fields("mobile").Value
            rsPrinting.Update(1, False)
        Next
        rsPrinting.Close()
        rsPrinting = Nothing
        rsc.Close()
        rsc = Nothing
        cnDAOPrinting.Execute("Update Path Set OT7='" & "\Reports\BillBook.rpt" & "'")
        System.Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
        Exit Sub
err:
        ' Reports the error and closes whichever recordsets were opened before it occurred.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        If Not rsPrinting Is Nothing Then rsPrinting.Close()
        If Not rsc Is Nothing Then rsc.Close()
    End Sub

    ''' <summary>
    ''' Enter moves through the code, name and number boxes and then to OK.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch1.Focus()
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub txtSearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch2.Focus()
        End If
    End Sub

    Private Sub txtSearch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch2.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletion needs two confirmations: Yes to the prompt, then typing exactly 123456789. Any
    ''' other input, including Cancel, leaves the data untouched.
    ''' </summary>
    Private Sub cmdBulkDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBulkDelete.Click
        Dim Chartcode As String
        If MsgBox("Are you sure to delete these voucher", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            Chartcode = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm", "")
            If Chartcode = "123456789" Then

                For i As Integer = 0 To Lv1.Items.Count - 1

                    If Lv1.Items(i).Checked = True Then
                        ' These two updates reset OT16 and ON16 on records whose VoucherID appears
                        ' under ON1 in this bill's Transaction rows. They must run before those
                        ' Transaction rows are deleted below, because the subquery reads them.
                        cnDao.Execute("Update Transaction1 Set OT16 = 'N' Where VoucherID In (Select ON1 From Transaction Where VoucherID=" & Val(Lv1.Items(i).SubItems(0).Text) & ")")
                        cnDao.Execute("Update Voucher Set OT16 = 'N',ON16=0 Where VoucherID In (Select ON1 From Transaction Where VoucherID=" & Val(Lv1.Items(i).SubItems(0).Text) & ")")
                        ' The row's VoucherID is then removed from Tran, Voucher and Transaction;
                        ' SubItems(0).Text above and Items(i).Text here hold the same text.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                        cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                    End If
                Next i
                MsgBox("Selected voucher are Deleted Sucessfully", MsgBoxStyle.Information, "")
                ' The list and totals are rebuilt with the current filters, so deleted bills drop
                ' out of view.
                Call Lv1Load()

            Else
                Exit Sub


            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Sets each row's check box to match the Select All box.
    ''' </summary>
    Private Sub chkSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.Click
        If chkSelectAll.Checked = True Then
            For i As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next i
        Else
            For i As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next i
        End If
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        If chkSelectAll.Checked = True Then
            For i As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next i
        Else
            For i As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next i
        End If
    End Sub

    ''' <summary>
    ''' For each checked row in list order, LyEdit is set to its VoucherID, LvEditBill runs,
    ''' frmBill's GetDirectPrint1 is called, and frmBill is closed, one bill at a time.
    ''' </summary>
    Private Sub cmdPrint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint1.Click
        For i As Integer = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                LyEdit = Val(Lv1.Items(i).Text)
                Call LvEditBill()
                frmBill.GetDirectPrint1()
                frmBill.Close()
            End If
        Next i

    End Sub

End Class
