' Lists Receipt vouchers dated between the two pickers, filtered by a party-code pattern and an
' account-name prefix, and totals their amounts into txtBalance. Nothing loads until cmdOK calls
' Lv1Load. Lv1Load fixes the column layout: VoucherID is the item text, then date, code, farmer,
' narration and amount. Printing, totalling, double-click editing and deleting all read rows by
' these positions. Deleting removes the checked vouchers with their Tran rows and then reloads the
' list.
Imports DAO
Public Class frmReceiptRegister

    Private Sub frmReceiptRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Columns are added before GetlblUnicode runs, because translation renames Columns(1) to
    ''' Columns(5) by index. Column 0 has a blank header and shows the VoucherID.
    ''' </summary>
    Private Sub frmPaymentRegister_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(0, 0)
        With Lv1.Columns
            .Add("", 20)
            .Add("Date", 100)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer", 400)
            .Add("Narration", 250)
            .Add("Amount", 150, HorizontalAlignment.Right)

        End With
        datepickaa()
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub
    ''' <summary>
    ''' Walks every LanguagePack row for the current language and matches LabelText against fixed
    ''' English keys. Unmatched rows are ignored, and a repeated key leaves the last row's text. The
    ''' "Code" key renames both lblCodeName and column 2. If an exception occurs, the loop stops and
    ''' the remaining captions stay in English. The returned "End" or "Catch" is not read by Load.
    ''' </summary>
    Private Function GetlblUnicode()
        Dim rs As Recordset
        Try
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & GetLanguageName & "'")
            While Not rs.EOF
                If (rs.Fields!LabelText.Value = "Receipt Book") Then lblHeader.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Code") Then lblCodeName.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "From") Then lblFromDate.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "To") Then lblToDateName.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Total Amount") Then lblTotalAmtName.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Farmer Name") Then lblAccountName.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "OK") Then cmdOK.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Print") Then cmdPrint.Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Close") Then cmdClose.Text = rs.Fields!LanguageText.Value & ""

                If (rs.Fields!LabelText.Value = "Date") Then Lv1.Columns(1).Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Code") Then Lv1.Columns(2).Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Farmer") Then Lv1.Columns(3).Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Narration") Then Lv1.Columns(4).Text = rs.Fields!LanguageText.Value & ""
                If (rs.Fields!LabelText.Value = "Amount") Then Lv1.Columns(5).Text = rs.Fields!LanguageText.Value & ""

                rs.MoveNext()
            End While
            rs.Close()
            GetlblUnicode = "End"
        Catch ex As Exception
            GetlblUnicode = "Catch"
        End Try
    End Function
    ' To  Set date For Earlier Formation
    Public Function datepickaa()
        ' Errors are skipped, so a missing table or a null StartDate leaves the pickers' limits
        ' unchanged.
        On Error Resume Next
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        ' Each row overwrites MinDate, so the row read last sets the limit. For example, if the
        ' 2023-04-01 row comes after the 2022-04-01 row, earlier dates cannot be picked.
        While rs.EOF = False
            dtpFromDate.MinDate = rs.Fields!StartDate.Value
            dtpToDate.MinDate = rs.Fields!StartDate.Value
            rs.MoveNext()
        End While
        rs.Close()
    End Function
    ''' <summary>
    ''' Tests the lowest bit: 6 And 1 = 0 gives True, and 7 And 1 = 1 gives False.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Even indexes get c1 and odd indexes get c2, so row 0 takes the first colour.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Public Function Lv1Load()
        On Error GoTo xError
        Dim i, j As Integer
        Dim Itx As ListViewItem
        Dim strSubItem2 As String = Nothing
        Dim MyCode As DBNull = DBNull.Value
        Dim rs, rs3 As Recordset
        ' With an empty code box, any voucher with a PartyCode passes. Otherwise a null PartyCode
        ' is compared as 0, and the text is used as an Access Like pattern, so "12*" matches 12
        ' and 120. Single quotes are doubled so they stay inside the literal.
        If txtSearch.Text = "" Then strSubItem2 = "(PartyCode Is Not Null)" Else strSubItem2 = "iif(IsNull(PartyCode),0,PartyCode) Like" & " '" & Replace(txtSearch.Text, "'", "''") & "'"
        ' Between includes both end dates. The name box acts as a prefix because of the trailing
        ' *, and an empty box matches every name. Rows are sorted by date, then by voucher number.
        rs = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Receipt') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & strSubItem2 & " And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' Order By Date,VchNo")
        Lv1.Items.Clear()
        While rs.EOF = False
            ' The item text holds the VoucherID, which double-click and delete read back with Val.
            Itx = Lv1.Items.Add(rs.Fields!VoucherID.Value)
            Itx.SubItems.Add(Format(rs.Fields!Date.Value, "dd-MM-yyyy"))
            ' Each voucher opens its own Account and Tran lookups, so N vouchers cost 2N extra
            ' queries. The code is left blank when no account row exists.
            rs3 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & rs.Fields!AccountID.Value & "")
            If Not rs3.EOF = True Then
                Itx.SubItems.Add(rs3.Fields!PartyCode.Value & "")
            Else
                Itx.SubItems.Add("")
            End If
            rs3.Close()
            Itx.SubItems.Add(rs.Fields!AccountName.Value & "")
            rs3 = cnDao.OpenRecordset("Select * From Tran Where VoucherID=" & rs.Fields!VoucherID.Value & "")
            ' Narration and Amount come from the voucher's Tran row, and are left blank when none exists.
            If Not rs3.EOF = True Then

                Itx.SubItems.Add(rs3.Fields!ShortNarration.Value & "")
                ' Only the first Tran row of a voucher is shown. A null amount shows as 0.00, and
                ' 1500 shows as "1500.00".
                Itx.SubItems.Add(Format(IIf(rs3.Fields!Amount.Value Is MyCode, 0, rs3.Fields!Amount.Value), "0.00"))
            Else
                Itx.SubItems.Add("")
                Itx.SubItems.Add("")
            End If
            rs3.Close()
            rs.MoveNext()
        End While
        rs.Close()
        ' The total is summed from the displayed text, and a blank amount adds 0. For example,
        ' "1500.00" and "250.50" give 1750.5.
        txtBalance.Text = 0
        For i = 0 To Lv1.Items.Count - 1
            txtBalance.Text = Val(txtBalance.Text) + Val(Lv1.Items(i).SubItems(5).Text)
        Next i
        ' Rows are striped by index parity: white for even rows and AliceBlue for odd rows.
        For j = 0 To Lv1.Items.Count - 1
            If isEven(j) = True Then
                Lv1.Items(j).BackColor = Color.White
            Else
                Lv1.Items(j).BackColor = Color.AliceBlue
            End If
        Next j
        Exit Function
' Rows added before the failure stay in the list, and the total is not recalculated. GoTo -1
' clears the active error, so Resume Next can apply while closing recordsets that may be unopened
' or already closed.
xError:
        MsgBox("Error " & Err.Number & (Chr(13)) & " " & Err.Description, MsgBoxStyle.Information, "")
        On Error GoTo -1
        On Error Resume Next
        rs3.Close()
        rs.Close()
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub

    ''' <summary>
    ''' Enter moves focus from the start date to the end date and then to OK, so the user can run a
    ''' search from the keyboard.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged

    End Sub

    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub
    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Reads the VoucherID from the first selected row into LyEdit before the shared edit
            ' routine runs.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call modVoucherUpdate.EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' Points the report path at OT7, then empties Printing so only the current list is
        ' printed.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\PaymentRegister.rpt'")
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim RsPay1, rs4 As Recordset
        RsPay1 = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rs4 = cnDao.OpenRecordset("Select * From [Company]")
        ' Writes one Printing row per list row, in display order. N1 gets the zero-based row
        ' index, and a blank amount becomes 0 through Val.
        For i As Integer = 0 To Lv1.Items.Count - 1
            RsPay1.AddNew()
            RsPay1.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
            RsPay1.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
            RsPay1.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
            RsPay1.Fields("T4").Value = Lv1.Items(i).SubItems(4).Text
            RsPay1.Fields("N2").Value = Val(Lv1.Items(i).SubItems(5).Text)
            RsPay1.Fields("N1").Value = Val(i)
            RsPay1.Fields("T15").Value = "RECEIPT REGISTER "
            RsPay1.Fields("T16").Value = "FROM" & " " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " " & "To" & " " & Format(dtpToDate.Value, "dd-MM-yyyy")
            ' Company details come from the first Company row and are repeated on every printed
            ' row.
            RsPay1.Fields("c1").Value = rs4.Fields("CompanyName")
            RsPay1.Fields("c2").Value = rs4.Fields("address")
            RsPay1.Fields("c3").Value = rs4.Fields("Address2")
            RsPay1.Fields("c4").Value = rs4.Fields("city")
            RsPay1.Fields("c5").Value = rs4.Fields("phone")
            RsPay1.Fields("c6").Value = rs4.Fields("mobile")
            RsPay1.Update()
        Next i
        RsPay1.Close()
        rs4.Close()
        ' Waits one second after closing both recordsets, then starts Print.exe from the
        ' application folder.
        System.Threading.Thread.Sleep(1000)
        System.Diagnostics.Process.Start(Application.StartupPath + "\Print.exe")
    End Sub

    ''' <summary>
    ''' Sets every item's checkbox to match the Select All box. Only checked items are deleted.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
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

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure to delete these entries", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            ' Deletion continues only when the typed text is exactly the prompted digits.
            ' Cancelling returns an empty string, which stops it.
            Dim captch As String = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If captch = "123456789" Then
                For i As Integer = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(i).Checked = True Then
                        ' Tran rows are removed before their Voucher row, and both use the
                        ' VoucherID held in the item text.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                    End If
                Next

                ' The success message and the reload run even when no item was checked.
                MsgBox("Selected Entries are Deleted Sucessfully", MsgBoxStyle.Information, "")
                Lv1Load()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the code box to the name box, and from there to OK.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch1.Focus()
        End If
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
    End Sub
    Private Sub txtSearch1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub
End Class
