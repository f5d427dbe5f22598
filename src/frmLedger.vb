' Shows one account's ledger between two dates. The user types a party code, name or mobile
' prefix, picks an account, and OK rebuilds a running-balance list from the account's opening
' balance plus its earlier Tran rows. The chosen account is held only in txtAccountID, which
' loading, deleting and printing all read. Printing copies the rows and totals already on screen
' into the Printing table, so the ledger must be loaded first. Deleting a row removes its
' VoucherID from three tables and reloads the list.
Imports CRAXDRT.Application
Imports CRAXDDRT.Application

Public Class frmLedger
    ''' <summary>
    ''' Both are assigned only in GetPrintDirectRecord, where Report is opened from the Ledger.rpt
    ''' file and printed.
    ''' </summary>
    Private Crystal As CRAXDDRT.Application, Report As CRAXDRT.Report

    Private Sub frmLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Any non-empty text shows the list frame, while empty text leaves its visibility as it was.
    ''' The list is reloaded in both cases.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text = "" Then
        Else
            fraLv.Visible = True
        End If
        LvAccountLoad()
    End Sub
    Function LvAccountLoad()
        Dim rs As DAO.Recordset
        ' Each Like is a prefix match: typing "AB" builds 'AB*', which matches a code, name or
        ' mobile starting with AB. Single quotes are doubled so a name such as O'Neil stays inside
        ' the literal. Unlike GetPickAccountName, there is no ON7 test, so every matching account
        ' is listed.
        rs = cnDao.OpenRecordset("Select * From Account Where PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' or AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' or Mobile Like '" & Replace(txtPartyCode.Text, "'", "''") & "*'")
        Dim lvi As ListViewItem
        LvAccount.Items.Clear()
        Do While Not rs.EOF
            ' Column 0 holds AccountID, which LvAccount_KeyDown reads back through Val. Appending
            ' "" turns a Null text field into an empty string before it is added.
            lvi = LvAccount.Items.Add(rs.Fields("AccountID").Value)
            lvi.SubItems.Add(rs.Fields("AccountName").Value & "")
            lvi.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lvi.SubItems.Add(rs.Fields("mobile").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    Private Sub frmLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            ' The zero-width column still carries the VoucherID that double-click, Delete and
            ' printing read. The Debit, Credit and Balance positions (4, 5, 6) are hard-wired in
            ' TotAmt, GetlblUnicode and both print routines, so the column order must not change.
            .Add("ID", 0)
            .Add("Date", 100)
            .Add("Type", 120)
            .Add("Name", 400)
            .Add("Debit", 120, HorizontalAlignment.Right)
            .Add("Credit", 120, HorizontalAlignment.Right)
            .Add("Balance", 120, HorizontalAlignment.Right)
        End With
        lblBackColor()
        SetListViewAlternateColors(Lv1, Color.White, Color.AliceBlue, 44)
        ' Labels are translated only when the language is not English; otherwise the designer
        ' captions stay.
        If Not GetLanguageName = "English" Then GetlblUnicode()
        ' The date ranges are set before maxdaterecord assigns the To date. A DateTimePicker
        ' rejects a Value outside MinDate and MaxDate, and that error would be skipped there,
        ' leaving the old value.
        datepickaa()
        maxdaterecord()
    End Sub

    Function datepickaa()
        ' Any failed step is skipped and the next one runs. For example, if a StartDate lies
        ' beyond the picker's current MaxDate, setting MinDate fails and the form still opens.
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        ' Each FinancialYear row overwrites the previous one, so the last row read sets the
        ' pickers' range. The From date starts at that year's StartDate.
        Do While Not rs.EOF
            Me.dtpFromDate.MinDate = rs.Fields("StartDate").Value
            Me.dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpFromDate.Value = rs.Fields("StartDate").Value
            Me.dtpToDate.MinDate = rs.Fields("StartDate").Value
            Me.dtpToDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()

        rs = cnDao.OpenRecordset("Select * From Options")
        Do While Not rs.EOF
            ' A Null footer becomes 0, so the Val calls in GetPrintRecord that copy txtON1 and
            ' txtON2 into ON1 and ON2 give 0.
            txtON1.Text = IIf(IsDBNull(rs.Fields("BillFooter4").Value), 0, rs.Fields("BillFooter4").Value)
            txtON2.Text = IIf(IsDBNull(rs.Fields("BillFooter2").Value), 0, rs.Fields("BillFooter2").Value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Function

    ''' <summary>
    ''' To date becomes today when there is no transaction date; otherwise it takes the latest
    ''' transaction date.
    ''' </summary>
    Function maxdaterecord()
        ' If the latest Tran date falls outside the picker's range, the assignment error is
        ' skipped and the To date keeps its previous value.
        On Error Resume Next
        Dim dbNullValue As DBNull = DBNull.Value
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select Max(Date) From [Tran]")
        With rs
            If .Fields(0).Value Is dbNullValue Then
                dtpToDate.Value = Today
            Else
                Me.dtpToDate.Value = IIf(.Fields(0).Value Is dbNullValue, 0, .Fields(0).Value)
            End If
        End With
        rs.Close()
    End Function

    Private Function lblBackColor()
        lblFarmerName.BackColor = Color.White
        lblMobile.BackColor = Color.White
        lblPrintName.BackColor = Color.White
    End Function

    ''' <summary>
    ''' The pattern has no wildcard, so it matches the whole party code exactly. Only the first
    ''' matching row is used. Assigning txtPartyCode.Text can raise TextChanged, which shows the
    ''' list frame, and nothing here hides it again.
    ''' </summary>
    Function GetPickAccountID()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "')")
        If Not rs.EOF Then
            lblFarmerName.Text = rs.Fields("AccountName").Value
            txtAccountID.Text = rs.Fields("AccountID").Value
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            txtPartyCode.Text = rs.Fields("PartyCode").Value
            dtpFromDate.Focus()
        End If
        rs.Close()
    End Function

    Private Sub txtPartyCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
        ' Enter on an empty box opens and fills the account list. Otherwise GetPickAccountName
        ' tries a direct match, and a True result means nothing matched, so the user is prompted.
        If e.KeyCode = Keys.Enter Then
            If txtPartyCode.Text = "" Then
                If fraLv.Visible = False Then
                    Me.fraLv.Visible = True
                    LvAccountLoad()
                End If
                txtPartyCode.Focus()
            Else
                If GetPickAccountName() = True Then
                    MsgBox("Enter Party Code", MsgBoxStyle.Information, "")
                    txtPartyCode.Focus()
                End If
            End If
        End If
        ' Down arrow moves into the list and selects the first item, because LvAccount_KeyDown
        ' acts only when an item is selected.
        If e.KeyCode = Keys.Down Then
            If Me.fraLv.Visible = True Then
                If Me.LvAccount.Items.Count > 0 Then
                    LvAccount.Focus()
                    Me.LvAccount.Items(0).Selected = True
                    LvAccount.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub LvAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If LvAccount.SelectedItems.Count > 0 Then
                ' Only the ID is taken from the list row. GetAccountID then reloads the whole
                ' account from the database, which also fills PrintName, a field the list does not
                ' carry.
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The account is looked up by numeric ID. Val turns empty or non-numeric text into 0.
    ''' </summary>
    Function GetAccountID()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If Not rs.EOF Then
            lblFarmerName.Text = rs.Fields("AccountName").Value & ""
            txtAccountID.Text = rs.Fields("AccountID").Value & ""
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            ' The party code is written before the frame is hidden. The TextChanged handler raised
            ' here makes the frame visible, and the next line then hides it, so this order keeps
            ' the list closed.
            txtPartyCode.Text = rs.Fields("PartyCode").Value & ""
            fraLv.Visible = False
            dtpFromDate.Focus()
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Returns True only when no account matches; a match fills the labels and returns the default
    ''' False. The ON7 test limits both the exact party-code and the name-prefix match, so an
    ''' inactive account is not picked.
    ''' </summary>
    Private Function GetPickAccountName() As Boolean
        Dim rs As DAO.Recordset
        ' The party code must match exactly, while the name only needs to start with the typed
        ' text. The query has no Order By, so when several accounts match, the first row returned
        ' is taken.
        rs = cnDao.OpenRecordset("Select * From Account Where ((AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' OR PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "') And (ON7 Is Null Or ON7=0))")
        If Not rs.EOF Then
            lblFarmerName.Text = rs.Fields("AccountName").Value
            txtAccountID.Text = rs.Fields("AccountID").Value
            lblPrintName.Text = rs.Fields("PrintName").Value & ""
            lblMobile.Text = rs.Fields("mobile").Value & ""
            ' As in GetAccountID, the frame is hidden after this assignment, so the TextChanged
            ' handler cannot leave the list open.
            txtPartyCode.Text = rs.Fields("PartyCode").Value
            fraLv.Visible = False
            dtpFromDate.Focus()
            rs.Close()
        Else
            rs.Close()
            Return True
        End If
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus From date, then To date, then OK, so a ledger can be run from the keyboard
    ''' alone.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged

    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The balance is kept as debit minus credit, starting from the account's OpBal. Example: OpBal
    ''' 500, then earlier rows D 200 and C 100 give 600, so the opening shows "600.00" followed by
    ''' GetBalancePrint("d"). A later in-range C 800 brings the balance to -200, shown as "200.00"
    ''' with GetBalancePrint("c").
    ''' </summary>
    Function GetLedgerLoad()
        Dim dbNullValue As DBNull = DBNull.Value, TotAm As Double
        Dim rs As DAO.Recordset
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0

        rs = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
        If Not rs.EOF Then
            ' Only the first Account row is read. If no account matches, TotAm stays 0.
            TotAm = Val(IIf(rs.Fields("OpBal").Value Is dbNullValue, 0, rs.Fields("OpBal").Value))
        End If
        rs.Close()
        ' Strictly earlier dates build the opening balance, so a row dated on the From date is
        ' counted only in the listed range. The #yyyy-MM-dd# literal keeps the day and month order
        ' unambiguous. Any DC value other than "D" is subtracted as a credit.
        rs = cnDao.OpenRecordset("Select * From Tran  Where AccountID=" & Val(txtAccountID.Text) & " And Date <#" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#")
        Do While Not rs.EOF
            If rs.Fields("DC").Value = "D" Then
                TotAm = Val(TotAm) + Val(IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value))
            Else
                TotAm = Val(TotAm) - Val(IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value))
            End If
            rs.MoveNext()
        Loop
        rs.Close()

        ' A balance of exactly zero takes the credit branch and shows "0.00" with the "c" suffix.
        ' A negative balance is negated so the amount is always shown as positive.
        If Val(TotAm) > 0 Then
            txtOpBal.Text = Format(Val(TotAm), "0.00") & GetBalancePrint("d")
        Else
            txtOpBal.Text = Format(-Val(TotAm), "0.00") & GetBalancePrint("c")
        End If

        ' BETWEEN includes both end dates. Format drops the pickers' time of day, so whole days
        ' are compared. Ordering by Date and then VoucherID fixes the order in which the running
        ' balance accumulates within a day.
        rs = cnDao.OpenRecordset("Select * From Tran Where AccountID=" & Val(txtAccountID.Text) & " And Date BETWEEN #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & " # AND # " & Format(dtpToDate.Value, "yyyy-MM-dd") & "#  Order By Date,VoucherID;")
        Lv1.Items.Clear()
        If Not rs.EOF Then
            ' DAO's RecordCount counts only the rows visited so far. Moving to the last row and
            ' back gives the full count for the progress bar. An empty set skips this step and
            ' gives a maximum of 0.
            rs.MoveLast()
            rs.MoveFirst()
        End If
        ProgressBar1.Maximum = rs.RecordCount
        Do While Not rs.EOF
            Dim lvi As ListViewItem = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            lvi.SubItems.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy"))
            lvi.SubItems.Add(rs.Fields("TranType").Value)
            lvi.SubItems.Add(rs.Fields("ShortNarration").Value & "")
            If rs.Fields("DC").Value = "D" Then
                lvi.SubItems.Add(Format(Val(IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value)), "0.00"))
                TotAm = Val(TotAm) + IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value)
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add("")
                lvi.SubItems.Add(Format(Val(IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value)), "0.00"))
                TotAm = Val(TotAm) - IIf(rs.Fields("Amount").Value Is dbNullValue, 0, rs.Fields("Amount").Value)
            End If
            ' Each row shows the balance after its own amount is applied, using the same sign rule
            ' as the opening balance.
            If TotAm > 0 Then
                lvi.SubItems.Add(Format(Val(TotAm), "0.00") & GetBalancePrint("d"))
            Else
                lvi.SubItems.Add(Format(Val(-TotAm), "0.00") & GetBalancePrint("c"))
            End If
            rs.MoveNext()
            ' The bar advances once per row, so it reaches Maximum exactly when the loop ends.
            ProgressBar1.Value = ProgressBar1.Value + 1
        Loop
        rs.Close()
        ' The closing balance equals the last row's running balance. With no rows in range, it
        ' equals the opening balance.
        If TotAm > 0 Then
            txtBalance.Text = Format(Val(TotAm), "0.00") & GetBalancePrint("d")
        Else
            txtBalance.Text = Format(Val(-TotAm), "0.00") & GetBalancePrint("c")
        End If
        ProgressBar1.Visible = False
        ' TotAmt reads the text just placed in Lv1, so it must run after the list is filled.
        TotAmt()
    End Function

    ''' <summary>
    ''' Sums the Debit and Credit cells through Val, and a blank cell counts as 0. Example: one row
    ''' with debit 200.00 and one with credit 50.00 give Dr 200 and Cr 50. The opening balance is
    ''' not included, and the totals are stored unformatted.
    ''' </summary>
    Function TotAmt()
        txtTotalCr.Text = 0
        txtTotalDr.Text = 0
        For I As Integer = 0 To Lv1.Items.Count - 1
            txtTotalDr.Text = Val(txtTotalDr.Text) + Val(Lv1.Items(I).SubItems(4).Text)
            txtTotalCr.Text = Val(txtTotalCr.Text) + Val(Lv1.Items(I).SubItems(5).Text)
        Next
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        GetLedgerLoad()
    End Sub

    Private Function GetlblUnicode()
        Try
            Dim rs As DAO.Recordset
            ' Only rows for the current language are read. Each LabelText is compared with a fixed
            ' English key, and any control without a matching row keeps its designer caption.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While Not rs.EOF
                If rs.Fields("LabelText").Value = "Ledger" Then lblHeader.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Code" Then lblPartyCode.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "From" Then lblFromDate.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "To" Then lblToDate.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Total Dr." Then lblToDr.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Total Cr." Then lblToCr.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Balance" Then
                    lblBalance.Text = rs.Fields("LanguageText").Value & ""
                    ' The column indices must match the order set in frmLedger_Load.
                    Lv1.Columns(6).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Op. Balance" Then lblOpBalName.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Date" Then Lv1.Columns(1).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Type" Then Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Name" Then Lv1.Columns(3).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Debit" Then Lv1.Columns(4).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Credit" Then Lv1.Columns(5).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "OK" Then cmdOK.Text = rs.Fields("LanguageText").Value
                If rs.Fields("LabelText").Value = "Print" Then cmdPrint.Text = rs.Fields("LanguageText").Value
                If rs.Fields("LabelText").Value = "Close" Then cmdClose.Text = rs.Fields("LanguageText").Value
                rs.MoveNext()
            Loop
            rs.Close()
        Catch ex As Exception
            ' An exception stops translation partway, leaving earlier labels translated and later
            ' ones in English. frmLedger_Load ignores the returned string.
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function

    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Column 0 carries the VoucherID, which is put into LyEdit before EditModifyVoucher is
            ' called.
            LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text)
            EditModifyVoucher()
        End If
    End Sub

    Private Sub Lv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lv1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Lv1.SelectedItems.Count > 0 Then
                If MsgBox("Are you sure to delete this entry", vbQuestion + vbYesNo, "Confirm Delete") = vbYes Then
                    ' The same VoucherID is removed from Tran, Transaction1 and Voucher, one
                    ' statement after another. Reloading afterwards recomputes every later running
                    ' balance and the totals.
                    cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.SelectedItems(0).SubItems(0).Text) & "")
                    MsgBox("Entry has been deleted sucessfully", MsgBoxStyle.Information, "")
                    GetLedgerLoad()
                End If
            End If
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        GetPrintRecord()
    End Sub

    Function GetPrintRecord()
        On Error GoTo er
        ' Every Path row is updated with the report path and this account's mobile, and Printing
        ' is then emptied, before the new rows are written.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\Ledger.rpt',OT11='" & Replace(lblMobile.Text, "'", "''") & "'")
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rsP As DAO.Recordset, rsC As DAO.Recordset
        rsP = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsC = cnDao.OpenRecordset("Select * From [Company]")
        ' One Printing row is written per ledger row. The column captions, totals, party, date
        ' range and company fields repeat on every row, and N1 records the row's position in the
        ' list.
        For i As Integer = 0 To Lv1.Items.Count - 1
            rsP.AddNew()
            rsP.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
            rsP.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
            rsP.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
            rsP.Fields("T4").Value = Lv1.Items(i).SubItems(4).Text
            rsP.Fields("T5").Value = Lv1.Items(i).SubItems(5).Text
            rsP.Fields("T7").Value = Lv1.Items(i).SubItems(6).Text
            rsP.Fields("T23").Value = "Date"
            rsP.Fields("T24").Value = "Type"
            rsP.Fields("T25").Value = "Particulars"
            rsP.Fields("T26").Value = "Debit"
            rsP.Fields("T27").Value = "Credit"
            rsP.Fields("T28").Value = "Balance"

            rsP.Fields("T8").Value = "Op. Bal. = " & txtOpBal.Text
            rsP.Fields("T9").Value = txtTotalDr.Text
            rsP.Fields("T10").Value = txtTotalCr.Text
            rsP.Fields("T11").Value = txtBalance.Text
            rsP.Fields("T15").Value = txtPartyCode.Text
            rsP.Fields("T18").Value = lblFarmerName.Text

            rsP.Fields("N1").Value = Val(i)
            rsP.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            ' Company fields come from the first Company row only.
            rsP.Fields("c1").Value = rsC.Fields("CompanyName")
            rsP.Fields("c2").Value = rsC.Fields("address")
            rsP.Fields("c3").Value = rsC.Fields("Address2")
            rsP.Fields("c4").Value = rsC.Fields("city")
            rsP.Fields("c5").Value = rsC.Fields("phone")
            rsP.Fields("c6").Value = rsC.Fields("mobile")
            rsP.Fields("ON1").Value = Val(txtON1.Text)
            rsP.Fields("ON2").Value = Val(txtON2.Text)
            ' Each new row is saved before the next AddNew, so rows written before a failure stay
            ' in Printing.
            rsP.Update(1, False)
        Next
        rsP.Close()
        rsC.Close()
        ' The table is written first and Print.exe is started only after a short pause.
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
        Exit Function
er:
        ' Any error jumps here, shows its number and description, and abandons the rest of the
        ' routine.
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function

    ''' <summary>
    ''' Fills Printing the same way as GetPrintRecord, but does not touch Path or the ON1 and ON2
    ''' fields. It then prints Ledger.rpt through the Crystal runtime instead of starting Print.exe.
    ''' </summary>
    Function GetPrintDirectRecord()
        On Error GoTo er
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rs As DAO.Recordset, rsP As DAO.Recordset, rsC As DAO.Recordset
        rsP = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsC = cnDao.OpenRecordset("Select * From [Company]")
        For T As Integer = 0 To Lv1.Items.Count - 1
            rsP.AddNew()
            rsP.Fields("T1").Value = Lv1.Items(T).SubItems(1).Text
            rsP.Fields("T2").Value = Lv1.Items(T).SubItems(2).Text
            rsP.Fields("T3").Value = Lv1.Items(T).SubItems(3).Text
            rsP.Fields("T4").Value = Lv1.Items(T).SubItems(4).Text
            rsP.Fields("T5").Value = Lv1.Items(T).SubItems(5).Text
            rsP.Fields("T7").Value = Lv1.Items(T).SubItems(6).Text
            rsP.Fields("T23").Value = "Date"
            rsP.Fields("T24").Value = "Type"
            rsP.Fields("T25").Value = "Particulars"
            rsP.Fields("T26").Value = "Debit"
            rsP.Fields("T27").Value = "Credit"
            rsP.Fields("T28").Value = "Balance"

            rsP.Fields("T8").Value = "Op. Bal. = " & txtOpBal.Text
            rsP.Fields("T9").Value = txtTotalDr.Text
            rsP.Fields("T10").Value = txtTotalCr.Text
            rsP.Fields("T11").Value = txtBalance.Text
            rsP.Fields("T15").Value = txtPartyCode.Text
            rsP.Fields("T18").Value = Me.lblFarmerName.Text

            rsP.Fields("N1").Value = Val(T)
            rsP.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            rsP.Fields("c1").Value = rsC.Fields("CompanyName").Value
            rsP.Fields("c2").Value = rsC.Fields("address").Value
            rsP.Fields("c3").Value = rsC.Fields("Address2").Value
            rsP.Fields("c4").Value = rsC.Fields("city").Value
            rsP.Fields("c5").Value = rsC.Fields("phone").Value
            rsP.Fields("c6").Value = rsC.Fields("mobile").Value
            rsP.Update(1, False)
        Next
        rsP.Close()
        rsC.Close()


        rs = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
        Crystal = New CRAXDRT.Application
        Report = Crystal.OpenReport(Application.StartupPath & "\Reports\Ledger.rpt")
        ' DiscardSavedData makes the report read the freshly written Printing rows instead of any
        ' data saved inside the .rpt file.
        Report.DiscardSavedData()
        ' PrintOut is called with no user prompt, for one copy.
        Report.PrintOut(False, 1)
        rs.Close()
        Exit Function
er:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
End Class
