''' <summary>
''' Lists journal vouchers that have a Tran row with OT20 set to 'Bouns', filtered by a date range,
''' an optional party code pattern and an account name prefix, and lets the user total, print, open
''' or delete them. On load the form builds the list columns, limits both date pickers to the
''' FinancialYear dates, presets them to the latest Milk Purchase voucher date and, for languages
''' other than English, replaces captions from LanguagePack. Lv1Load refills Lv1 and txtBalance, and
''' both OK and delete call it. Printing copies the list as last loaded into the Printing table, not
''' the current filter values.
''' </summary>
Public Class frmBounsRegister

    Private Sub frmBounsRegister_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmBounsRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            ' Column 0 holds the VoucherID as item text and is kept narrow; double-click and
            ' delete read the ID from it, while GetlblUnicode, the total and cmdPrint rely on
            ' columns 1 to 5 keeping this order.
            .Add("", 20)                                        '--0
            .Add("Date", 100)                                   '1
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Farmer", 400)
            .Add("Narration", 250)
            .Add("Amount", 150, HorizontalAlignment.Right)

        End With
        datepickaa()
        maxdaterecord()
        ' English captions are the ones set in the designer and above, so only other languages are
        ' looked up.
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub

    ''' <summary>
    ''' Walks every LanguagePack row for the current language and compares LabelText with fixed
    ''' English keys; a "Code" row sets both lblCodeName and column 2, and keys with no row leave
    ''' their caption unchanged. Any error stops the scan and returns "Catch", otherwise "End"; Load
    ''' ignores the result.
    ''' </summary>
    Private Function GetlblUnicode()

        Try
            Dim Rs1 As DAO.Recordset
            Rs1 = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While Not Rs1.EOF
                ' Appending "" turns a Null LanguageText into an empty caption instead of raising
                ' an error.
                If Rs1.Fields("LabelText").Value = "Bouns Register" Then lblHeader.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Code" Then lblCodeName.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "From" Then lblFromDate.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "To" Then lblToDateName.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Total Amount" Then lblTotalAmtName.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Farmer Name" Then lblAccountName.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "OK" Then cmdOK.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Print" Then cmdPrint.Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Close" Then cmdClose.Text = Rs1.Fields("LanguageText").Value & ""

                If Rs1.Fields("LabelText").Value = "Date" Then Lv1.Columns(1).Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Code" Then Lv1.Columns(2).Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Farmer" Then Lv1.Columns(3).Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Narration" Then Lv1.Columns(4).Text = Rs1.Fields("LanguageText").Value & ""
                If Rs1.Fields("LabelText").Value = "Amount" Then Lv1.Columns(5).Text = Rs1.Fields("LanguageText").Value & ""

                Rs1.MoveNext()
            Loop
            Rs1.Close()
        Catch ex As Exception
            Return "Catch"

        End Try
        Return "End"
    End Function
    ''' <summary>
    ''' Each FinancialYear row overwrites both ranges, so the last row read decides them; under On
    ''' Error Resume Next any assignment the picker rejects, such as a MinDate later than the
    ''' current MaxDate, is skipped and the loop carries on.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rsPrd As DAO.Recordset
        rsPrd = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While Not rsPrd.EOF
            dtpFromDate.MinDate = rsPrd.Fields("StartDate").Value
            dtpFromDate.MaxDate = rsPrd.Fields("EndDate").Value


            dtpToDate.MinDate = rsPrd.Fields("StartDate").Value
            dtpToDate.MaxDate = rsPrd.Fields("EndDate").Value
            rsPrd.MoveNext()
        Loop
        rsPrd.Close()
    End Function
    ''' <summary>
    ''' Max returns Null when there is no Milk Purchase voucher, in which case both pickers fall
    ''' back to Today; otherwise both start on that latest date, making the default range a single
    ''' day.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim nullValue As DBNull = DBNull.Value
        Dim rsFinMax As DAO.Recordset
        rsFinMax = cnDao.OpenRecordset("Select Max(Date) From [Voucher] Where TransactionType In ('Milk Purchase')")
        With rsFinMax
            If rsFinMax.Fields(0).Value Is nullValue Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                dtpFromDate.Value = IIf(rsFinMax.Fields(0).Value Is nullValue, 0, rsFinMax.Fields(0).Value)

                dtpToDate.Value = IIf(rsFinMax.Fields(0).Value Is nullValue, 0, rsFinMax.Fields(0).Value)

            End If
        End With
        rsFinMax.Close()
    End Function
    ''' <summary>
    ''' Tests the lowest bit: 6 And 1 is 0, so True; 7 And 1 is 1, so False. Lv1Load uses it to
    ''' stripe rows.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function

    ''' <summary>
    ''' Same striping by Mod 2: row 0 gets c1, row 1 gets c2, row 2 gets c1 again.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color,
   ByVal c2 As Color)
        'This procedure sets c1 as the backcolor for 
        'even rows, and c2 as the backcolor for odd rows.
        Dim intCount As Integer
        For intCount = 0 To lv.Items.Count - 1
            If intCount Mod 2 = 0 Then
                lv.Items(intCount).BackColor = c1
            Else
                lv.Items(intCount).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Function Lv1Load()
        On Error GoTo Err
        Dim Lsn As ListViewItem
        Dim nullValue As DBNull = DBNull.Value
        Dim Rs1, Rs2 As DAO.Recordset
        Dim Filt As String
        ' With no code typed, only vouchers that have a PartyCode are kept; with a code, Access
        ' Like wildcards work (for example "12*" matches codes starting with 12) and a Null
        ' PartyCode is compared as 0.
        If txtSearch.Text = "" Then
            Filt = "(PartyCode Is Not Null)"
        Else
            Filt = "iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(txtSearch.Text, "'", "''") & "'"
        End If

        ' Dates go in as yyyy-MM-dd between # marks so Access reads them the same in any locale,
        ' and Between includes both ends. The "*" after txtSearch1 makes the name a prefix match,
        ' so an empty box matches every name; quotes are doubled so typed apostrophes stay inside
        ' the literal.
        Rs1 = cnDao.OpenRecordset("Select * From Voucher Where TransactionType In ('Journal') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & Filt & " And AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*' And VoucherID In (Select VoucherID From Tran Where OT20='Bouns') Order By Date,VchNo")
        Lv1.Items.Clear()
        Do While Not Rs1.EOF
            'VoucherID
            Lsn = Lv1.Items.Add(Rs1.Fields("VoucherID").Value)                 '0
            Lsn.SubItems.Add(Format(Rs1.Fields("Date").Value, "dd-MM-yyyy"))
            ' One Account lookup per voucher fetches the party code; when the account is missing
            ' an empty cell is still added so every row keeps six columns and SubItems(5) stays
            ' valid for the total and printing.
            Rs2 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Rs1.Fields("AccountID").Value & "")
            If Rs2.EOF = False Then
                Lsn.SubItems.Add(Rs2.Fields("PartyCode").Value & "")
            Else
                Lsn.SubItems.Add("")
            End If
            Rs2.Close()
            Lsn.SubItems.Add(Rs1.Fields("AccountName").Value & "")
            Lsn.SubItems.Add(Rs1.Fields("LongNarration").Value & "")
            ' A Null TotalAmount shows as 0.00, so the total below never meets an empty cell.
            Lsn.SubItems.Add(Format(IIf(Rs1.Fields("TotalAmount").Value Is nullValue, 0, Rs1.Fields("TotalAmount").Value), "0.00"))

            Rs1.MoveNext()
        Loop
        Rs1.Close()
        ' The total is rebuilt from the displayed column 5 text with Val, for example "100.50" and
        ' "20.00" give 120.5; an empty list leaves 0.
        txtBalance.Text = 0
        For i = 0 To Lv1.Items.Count - 1
            txtBalance.Text = Val(txtBalance.Text) + Val(Lv1.Items(i).SubItems(5).Text)
        Next i
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) Then
                Me.Lv1.Items(i).BackColor = Color.White
            Else
                Me.Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next i
        Exit Function
' Shows the error, then On Error GoTo -1 clears the active error so Resume Next can take effect,
' letting both Close calls fail quietly when a recordset was never opened or is already closed.
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation + vbOKOnly, "")
        On Error GoTo -1
        On Error Resume Next
        Rs1.Close()
        Rs2.Close()
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub

    ''' <summary>
    ''' Enter moves focus from the From date to the To date and then to OK, as the search boxes do
    ''' below.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Return Then
            dtpToDate.Focus()
        End If
    End Sub

   
    Private Sub dtpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged

    End Sub

    

    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdOK.Focus()
        End If
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Sets LyEdit to the VoucherID held in the first selected row's item text before
            ' calling EditModifyVoucher.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            Call EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim Rs1, Rs2 As DAO.Recordset

        ' The Printing table is emptied and refilled with one row per list item, so it always
        ' matches what Lv1 currently shows.
        cnDAOPrinting.Execute("Delete * From Printing")
        Rs1 = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs2 = cnDao.OpenRecordset("Select * From [Company]")

        For i = 0 To Lv1.Items.Count - 1
            Rs1.AddNew()

            Rs1.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text  'date
            Rs1.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text  'Code
            Rs1.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text  'name
            Rs1.Fields("T4").Value = Lv1.Items(i).SubItems(4).Text  'narration
            Rs1.Fields("N2").Value = Val(Lv1.Items(i).SubItems(5).Text)
            ' N1 stores the zero-based row index so the list order is kept.
            Rs1.Fields("N1").Value = Val(i)
            Rs1.Fields("T15").Value = "BOUNS REGISTER "  'title
            Rs1.Fields("T16").Value = "FROM " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")

            ' Only the first Company row is read, and its fields are repeated on every printed
            ' row.
            Rs1.Fields("c1").Value = Rs2.Fields("CompanyName")
            Rs1.Fields("c2").Value = Rs2.Fields("address")
            Rs1.Fields("c3").Value = Rs2.Fields("Address2")
            Rs1.Fields("c4").Value = Rs2.Fields("city")
            Rs1.Fields("c5").Value = Rs2.Fields("phone")
            Rs1.Fields("c6").Value = Rs2.Fields("mobile")
            Rs1.Update()
        Next i
        Rs1.Close()
        Rs2.Close()
        ' Path.OT7 is set to the report file name before Print.exe is started from the application
        ' folder, after a 400 ms pause on the UI thread.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\PaymentRegister.rpt'")
        System.Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    ''' <summary>
    ''' Copies the check box state to every item, either checking all or clearing all.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        If chkSelectAll.Checked = True Then
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next
        End If
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSearch1.Focus()
        End If
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub txtSearch1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Needs a Yes answer and then the exact text the prompt asks for; any other input, including
    ''' Cancel, which returns an empty string, deletes nothing. Only checked items are removed,
    ''' whether or not they are selected.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim strInp As String
        If MsgBox("Are you sure to delete these entries", vbQuestion + vbYesNo, "") = vbYes Then
            strInp = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm", "")
            If strInp = "123456789" Then
                For i = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(i).Checked = True Then
                        ' Tran rows for the voucher are deleted before the Voucher row itself,
                        ' both keyed by the numeric VoucherID read from the item text.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items(i).Text) & "")
                    End If
                Next i
                MsgBox("Selected Entries are Deleted Sucessfully", vbInformation, "")
                ' Reloading drops the deleted rows from the list and recomputes txtBalance.
                Lv1Load()
            End If
        End If
    End Sub
End Class
