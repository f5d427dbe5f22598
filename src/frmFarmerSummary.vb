''' <summary>
''' Shows a per-party milk summary over a date range, for parties with either "Milk Purchase" or
''' "Milk Sale" transactions, and can print that summary or push it to other forms and an SMS
''' gateway. Load builds the list columns, limits the date pickers to the financial year, presets
''' both dates to the latest voucher date and, for a non-English language, replaces captions. OK
''' calls Lv1Load, which rebuilds the rows, filters them by balance sign, restripes them and fills
''' the total boxes txtV1–txtV6. The print handlers and the ledger, passbook, slip and SMS handlers
''' all read the list's subitems by fixed index, so they depend on the column order set in Load.
''' </summary>
Public Class frmFarmerSummary
    Private Sub frmFarmerSummary_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The steps run in this order for a reason. The columns must exist before GetlblUnicode
    ''' renames them by index. The financial-year limits from datepickaa must be in place before
    ''' maxdaterecord assigns dates.
    ''' </summary>
    Private Sub frmFarmerSummary_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        ' Subitem positions 0–12 follow this order and are hard-coded in Lv1Load, in the totals
        ' and in every print handler. "ID" (1) and "A.Fat@" (7) have zero width, so they hold data
        ' but are hidden.
        With Lv1.Columns
            .Add("Code", 60)
            .Add("ID", 0)
            .Add("Name", 220)
            .Add("Mobile", 80)
            .Add("Op. Bal.", 80, HorizontalAlignment.Right)
            .Add("Milk Ltr.", 80, HorizontalAlignment.Right)
            .Add("A.Fat%", 50, HorizontalAlignment.Right)
            .Add("A.Fat@", 0, HorizontalAlignment.Right)
            .Add("Avg Snf%", 50, HorizontalAlignment.Right)
            .Add("Milk Amt.", 100, HorizontalAlignment.Right)
            .Add("Advance", 80, HorizontalAlignment.Right)
            .Add("Commission", 80, HorizontalAlignment.Right)
            .Add("Balance Amt", 110, HorizontalAlignment.Right)
        End With
        Dim i As Integer
        ' Rows are striped by even or odd index. Lv1Load does the same striping again after each
        ' reload.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next
        datepickaa()
        maxdaterecord()
        ' Captions from the designer and the column headers above stay as they are when the
        ' language is English.
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub
    ''' <summary>
    ''' Reads every LanguagePack row for the current language and matches its LabelText against
    ''' fixed keys. Some keys fill two controls. "Summary" sets both the header and the summary
    ''' print button, and "Milk Ltrs", "Milk Amt", "Advance", "Commission" and "Balance Amt" set
    ''' both a label and a list column. If a key appears more than once, the last row read wins.
    ''' Keys that match nothing are ignored. The returned string ("Catch" or "End") is not used by
    ''' Load.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim Rs As DAO.Recordset
            ' Each apostrophe in the language name is doubled so that it stays inside the SQL
            ' string literal.
            Rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While Rs.EOF = False
                If Rs.Fields("LabelText").Value = "Summary" Then
                    Me.lblHeader.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Purchase" Then
                    Me.optPurchase.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Sale" Then
                    Me.optSale.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "From" Then
                    Me.lblFromDate.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "To" Then
                    Me.lblToDate.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Dr. Balance" Then
                    Me.chkDr.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Cr. Balance" Then
                    Me.chkCr.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Zero Balance" Then
                    Me.chkZero.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Milk Ltrs" Then
                    Me.lblMilkLtr.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Milk Amt" Then
                    Me.lblMilkAmtName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Advance" Then
                    Me.lblAdvanceName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Commission" Then
                    Me.lblCommissionName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Balance Amt" Then
                    Me.lblBalanceAmtName.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Details" Then
                    Me.cmdPrintDetail.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Summary" Then
                    Me.cmdPrintSummary.Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "SMS" Then
                    Me.cmdSMS.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "OK" Then
                    Me.cmdOK.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Print" Then
                    Me.cmdPrint.Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Close" Then
                    Me.cmdClose.Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Name" Then
                    Me.Lv1.Columns(2).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Code" Then
                    Me.Lv1.Columns(0).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Mobile" Then
                    Me.Lv1.Columns(3).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Op. Balance" Then
                    Me.Lv1.Columns(4).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Milk Ltrs" Then
                    Me.Lv1.Columns(5).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "A.Fat%" Then
                    Me.Lv1.Columns(6).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "A.Fat@" Then
                    Me.Lv1.Columns(7).Text = Rs.Fields("LanguageText").Value & ""
                End If
                If Rs.Fields("LabelText").Value = "Avg Snf%" Then
                    Me.Lv1.Columns(8).Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Milk Amt" Then
                    Me.Lv1.Columns(9).Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Advance" Then
                    Me.Lv1.Columns(10).Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Commission" Then
                    Me.Lv1.Columns(11).Text = Rs.Fields("LanguageText").Value & ""
                End If

                If Rs.Fields("LabelText").Value = "Balance Amt" Then
                    Me.Lv1.Columns(12).Text = Rs.Fields("LanguageText").Value & ""
                End If

                Rs.MoveNext()
            End While
            Rs.Close()
        Catch ex As Exception
            Return "Catch"
        End Try
        Return "End"
    End Function

    ''' <summary>
    ''' Applies each FinancialYear row in turn, so the row read last sets the final limits. Under On
    ''' Error Resume Next, any assignment that fails is skipped and the next one still runs. One
    ''' example is a MinDate above the picker's current MaxDate, which the picker rejects.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While rs.EOF = False
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        End While
        rs.Close()
    End Function

    ''' <summary>
    ''' Sets both pickers to the latest voucher date, or to today when there is none. A picker
    ''' throws when given a value outside its MinDate–MaxDate range. The empty Catch then leaves
    ''' both pickers at their earlier values, which happens when the last voucher falls outside the
    ''' financial year.
    ''' </summary>
    Function maxdaterecord()
        Try
            Dim nulval As DBNull = DBNull.Value
            Dim rsLastDate As DAO.Recordset
            rsLastDate = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
            ' An aggregate query without GROUP BY returns one row even when Voucher is empty; its
            ' Max is then Null, and both pickers start at today.
            If rsLastDate.EOF = True OrElse rsLastDate.Fields(0).Value Is nulval Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                ' The Null case has already gone to the branch above, so the 0 fallback in these
                ' IIf calls is never chosen.
                dtpFromDate.Value = IIf(rsLastDate.Fields(0).Value Is nulval, 0, rsLastDate.Fields(0).Value)
                dtpToDate.Value = IIf(rsLastDate.Fields(0).Value Is nulval, 0, rsLastDate.Fields(0).Value)
            End If
            rsLastDate.Close()
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Tests the lowest bit. For example, 6 And 1 = 0 gives True, and 7 And 1 = 1 gives False. The
    ''' test also holds for negative numbers.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Gives c1 to rows at even indexes (0, 2, …) and c2 to rows at odd indexes.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)

        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If

        Next
    End Sub
    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves from the From date to the To date and then, in the next handler, on to OK, so
    ''' the range can be entered from the keyboard.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If
    End Sub
    Private Sub dtpToDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list. Each account row is built by appending subitems in order: code, ID, name,
    ''' mobile, opening balance, four milk figures, milk amount, advance, commission and closing
    ''' balance. Each query below must add exactly one subitem (four for the milk figures), or every
    ''' later index shifts. Any runtime error jumps to ErrHandler.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo ErrHandler
        Dim I As Integer
        Dim NewObject As ListViewItem
        Dim nulval As DBNull = DBNull.Value
        Dim dblBalance As Double
        Dim rsAccount As DAO.Recordset
        Dim rsFat As DAO.Recordset
        Dim dblOpeningBal As Double
        dblBalance = 0
        ' With chkOverAll checked, an account is listed if it has any transaction of the chosen
        ' type at any date. Otherwise it needs one inside the picked range. Dates are written as
        ' yyyy-MM-dd inside #…# so the Jet date literal does not depend on the machine's regional
        ' settings.
        If chkOverAll.Checked = True Then
            If optPurchase.Checked = True Then
                rsAccount = cnDao.OpenRecordset("Select * From Account Where AccountID In (Select AccountID From Transaction1 Where TransactionType ='Milk Purchase') Order BY Val(PartyCode)")
            ElseIf optSale.Checked = True Then
                rsAccount = cnDao.OpenRecordset("Select * From Account Where AccountID In (Select AccountID From Transaction1 Where TransactionType ='Milk Sale') Order BY Val(PartyCode)")
            End If
        Else
            If optPurchase.Checked = True Then
                rsAccount = cnDao.OpenRecordset("Select * From Account Where AccountID In (Select AccountID From Transaction1 Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And TransactionType ='Milk Purchase') Order BY Val(PartyCode)")
            ElseIf optSale.Checked = True Then
                rsAccount = cnDao.OpenRecordset("Select * From Account Where AccountID In (Select AccountID From Transaction1 Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And TransactionType ='Milk Sale') Order BY Val(PartyCode)")
            End If
        End If
        ' If neither option button is checked, rsAccount remains Nothing. The EOF test below then
        ' raises an error, which ErrHandler reports.
        Lv1.Items.Clear()
        While rsAccount.EOF = False
            NewObject = Lv1.Items.Add(rsAccount.Fields("PartyCode").Value & "")
            NewObject.SubItems.Add(rsAccount.Fields("AccountID").Value)
            NewObject.SubItems.Add(rsAccount.Fields("AccountName").Value & "")
            NewObject.SubItems.Add(rsAccount.Fields("mobile").Value & "")
            NewObject.Checked = True
            ' The balance at the From date becomes the Op. Bal. column (4). It is also added to
            ' dblBalance before the balance filters below run, so txtV1 counts every account read,
            ' including rows that are later removed.
            dblOpeningBal = GetTempAccBalFromDate(rsAccount.Fields("AccountID").Value, Format(dtpFromDate.Value, "dd-MMM-yy"))
            dblBalance = Val(dblBalance) + Val(dblOpeningBal)
            NewObject.SubItems.Add(Format(Val(dblOpeningBal), "0.00"))

            ' An aggregate query with no GROUP BY returns exactly one row even when no
            ' transactions match, so this loop adds exactly four subitems (5–8). A Null Sum or Avg
            ' becomes 0, so a party with no milk in the range shows "0.00" in all four. Column e
            ' is selected but not placed in the list.
            If optPurchase.Checked = True Then
                rsFat = cnDao.OpenRecordset("Select Sum(Qty)as a,Avg(FatPercentage)as b,Avg(FatRate)as c,Avg(SNFPercentage)as d,Sum(SubTotal)as e From Transaction1 Where TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rsAccount.Fields("AccountID").Value & "")
                Do While rsFat.EOF = False
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("a").Value Is nulval, 0, rsFat.Fields("a").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("b").Value Is nulval, 0, rsFat.Fields("b").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("c").Value Is nulval, 0, rsFat.Fields("c").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("d").Value Is nulval, 0, rsFat.Fields("d").Value), "0.00"))
                    rsFat.MoveNext()
                Loop
                rsFat.Close()
            ElseIf optSale.Checked = True Then
                rsFat = cnDao.OpenRecordset("Select Sum(Qty)as a,Avg(FatPercentage)as b,Avg(FatRate)as c,Avg(SNFPercentage)as d,Sum(SubTotal)as e From Transaction1 Where TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rsAccount.Fields("AccountID").Value & "")
                Do While rsFat.EOF = False
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("a").Value Is nulval, 0, rsFat.Fields("a").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("b").Value Is nulval, 0, rsFat.Fields("b").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("c").Value Is nulval, 0, rsFat.Fields("c").Value), "0.00"))
                    NewObject.SubItems.Add(Format(IIf(rsFat.Fields("d").Value Is nulval, 0, rsFat.Fields("d").Value), "0.00"))
                    rsFat.MoveNext()
                Loop
                rsFat.Close()
            End If

            ' Credit amounts other than those with OT20 = 'Bouns' go to Milk Amt (9). The explicit
            ' "is null" test is needed because OT20 <> 'Bouns' is not true for a Null OT20, and
            ' such rows would otherwise drop out.
            rsFat = cnDao.OpenRecordset("Select Sum(Amount)as a From Tran Where DC ='C' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rsAccount.Fields("AccountID").Value & " And (OT20 is null or OT20<>'Bouns')")
            Do While rsFat.EOF = False
                NewObject.SubItems.Add(Format(IIf(rsFat.Fields("a").Value Is nulval, 0, rsFat.Fields("a").Value), "0.00"))
                rsFat.MoveNext()
            Loop
            rsFat.Close()
            ' All debit amounts in the range go to Advance (10). As with the milk query, the
            ' single aggregate row means exactly one subitem is added.
            rsFat = cnDao.OpenRecordset("Select Sum(Amount)as a From Tran Where DC ='D' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rsAccount.Fields("AccountID").Value & "")
            Do While rsFat.EOF = False
                NewObject.SubItems.Add(Format(IIf(rsFat.Fields("a").Value Is nulval, 0, rsFat.Fields("a").Value), "0.00"))
                rsFat.MoveNext()
            Loop
            rsFat.Close()
            ' Credit amounts with OT20 = 'Bouns' go to Commission (11), so every credit in the
            ' range lands in either column 9 or column 11.
            rsFat = cnDao.OpenRecordset("Select Sum(Amount)as a From Tran Where DC ='C' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rsAccount.Fields("AccountID").Value & " And OT20='Bouns'")
            Do While rsFat.EOF = False
                NewObject.SubItems.Add(Format(IIf(rsFat.Fields("a").Value Is nulval, 0, rsFat.Fields("a").Value), "0.00"))
                rsFat.MoveNext()
            Loop
            rsFat.Close()

            ' dblOpeningBal is reused to hold the balance at the To date. This value fills Balance
            ' Amt (12) and decides the filters below.
            dblOpeningBal = GetTempAccountBal(rsAccount.Fields("AccountID").Value, Format(dtpToDate.Value, "dd-MMM-yy"))
            NewObject.SubItems.Add(Format(Val(dblOpeningBal), "0.00"))

            ' A row is kept only if every box that applies to it is checked: chkZero for a zero
            ' balance, chkCr for a negative one and chkDr for a positive one. The zero test
            ' compares the rounded text but the sign tests use the raw value. So with chkZero
            ' checked and chkCr unchecked, −0.004 is removed as negative.
            If chkZero.Checked = False Then
                If Format(Val(dblOpeningBal), "0.00") = "0.00" Then
                    Lv1.Items.Remove(NewObject)
                End If
            End If
            If chkCr.Checked = False Then
                If Val(dblOpeningBal) < 0 Then
                    Lv1.Items.Remove(NewObject)
                End If
            End If
            If chkDr.Checked = False Then
                If Val(dblOpeningBal) > 0 Then
                    Lv1.Items.Remove(NewObject)
                End If
            End If

            rsAccount.MoveNext()
        End While
        rsAccount.Close()

        ' Rows are restriped here because removals during the loop leave the earlier striping out
        ' of step.
        For I = 0 To Lv1.Items.Count - 1
            If isEven(I) Then
                Lv1.Items(I).BackColor = Color.White
            Else
                Lv1.Items(I).BackColor = Color.AliceBlue
            End If
        Next
        ' Totals come from the rows that remain after filtering: litres (5) into txtV2, milk
        ' amount (9) into txtV3, advance (10) into txtV4, commission (11) into txtV5 and balance
        ' (12) into txtV6. Running sums are written back as plain numbers without the 0.00 format.
        txtV1.Text = 0
        txtV2.Text = 0
        txtV3.Text = 0
        txtV4.Text = 0
        txtV5.Text = 0
        txtV6.Text = 0
        For I = 0 To Lv1.Items.Count - 1
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(I).SubItems.Item(5).Text)
            txtV3.Text = Val(txtV3.Text) + Val(Lv1.Items(I).SubItems.Item(9).Text)
            txtV4.Text = Val(txtV4.Text) + Val(Lv1.Items(I).SubItems.Item(10).Text)
            txtV5.Text = Val(txtV5.Text) + Val(Lv1.Items(I).SubItems.Item(11).Text)
            txtV6.Text = Val(txtV6.Text) + Val(Lv1.Items(I).SubItems.Item(12).Text)
        Next
        txtV1.Text = Format(Val(dblBalance), "0.00")
        Exit Function
' Reports the error, then uses On Error GoTo -1 to clear the active error so that Resume Next can
' take effect. The Close calls can then fail on a Nothing or already-closed recordset without
' raising again.
ErrHandler:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, vbInformation, "")
        On Error GoTo -1
        On Error Resume Next
        rsFat.Close()
        rsAccount.Close()
    End Function
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub
    Private Sub LineShape2_Click(sender As System.Object, e As System.EventArgs) Handles LineShape2.Click

    End Sub
    ''' <summary>
    ''' Opens the ledger for the selected row. The party code from column 0 goes to frmLedger, which
    ''' looks up the account and loads the ledger itself, then shows as a child of MDIParent1.
    ''' </summary>
    Private Sub Lv1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            frmLedger.txtPartyCode.Text = Lv1.SelectedItems(0).SubItems(0).Text
            frmLedger.GetPickAccountID()
            frmLedger.GetLedgerLoad()
            frmLedger.MdiParent = MDIParent1
            frmLedger.Show()
        End If
    End Sub
    ''' <summary>
    ''' Empties the Printing table and writes one row for each checked item. The list's totals are
    ''' repeated on every row, and N1 holds the list index. Company fields come from the first
    ''' Company row, because rsCom is never moved. Update(1) is the regular DAO update. After the
    ''' rows are written, Path.OT7 is set to the report file and, after a 400 ms pause, Print.exe is
    ''' started from the application folder.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rs As DAO.Recordset
        Dim rsCom As DAO.Recordset
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsCom = cnDao.OpenRecordset("Select * From [Company]")
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked = True Then
                rs.AddNew()
                rs.Fields("T1").Value = Lv1.Items(I).SubItems(0).Text
                rs.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
                rs.Fields("T3").Value = Lv1.Items(I).SubItems(3).Text
                rs.Fields("T4").Value = Lv1.Items(I).SubItems(4).Text
                rs.Fields("T5").Value = Lv1.Items(I).SubItems(5).Text
                rs.Fields("T6").Value = Lv1.Items(I).SubItems(9).Text
                rs.Fields("T7").Value = Lv1.Items(I).SubItems(10).Text
                rs.Fields("T8").Value = Lv1.Items(I).SubItems(11).Text
                rs.Fields("T9").Value = Lv1.Items(I).SubItems(12).Text
                rs.Fields("T11").Value = txtV1.Text
                rs.Fields("T12").Value = txtV2.Text
                rs.Fields("T13").Value = txtV3.Text
                rs.Fields("T14").Value = txtV4.Text
                rs.Fields("T21").Value = txtV5.Text
                rs.Fields("T22").Value = txtV6.Text
                ' N5 stores litres as a number, alongside the text copy in T5.
                rs.Fields("N5").Value = Val(Lv1.Items(I).SubItems(5).Text)
                rs.Fields("N1").Value = Val(I)
                rs.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
                rs.Fields("c1").Value = rsCom.Fields("CompanyName")
                rs.Fields("c2").Value = rsCom.Fields("address")
                rs.Fields("c3").Value = rsCom.Fields("Address2")
                rs.Fields("c4").Value = rsCom.Fields("city")
                rs.Fields("c5").Value = rsCom.Fields("phone")
                rs.Fields("c6").Value = rsCom.Fields("mobile")
                rs.Update(1)
            End If
        Next
        rs.Close()
        rsCom.Close()
        cnDAOPrinting.Execute("Update Path Set OT7='\FarmerSummary.rpt'")
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath + "\Print.exe")
    End Sub

    ''' <summary>
    ''' Writes the same Printing rows as cmdPrint, plus the fat and SNF columns (6, 7, 8) in
    ''' T31–T33, and points OT7 at the details report.
    ''' </summary>
    Private Sub cmdPrintDetail_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintDetail.Click
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rs As DAO.Recordset
        Dim rsCom As DAO.Recordset
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsCom = cnDao.OpenRecordset("Select * From [Company]")
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked = True Then
                rs.AddNew()
                rs.Fields("T1").Value = Lv1.Items(I).SubItems(0).Text
                rs.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
                rs.Fields("T3").Value = Lv1.Items(I).SubItems(3).Text
                rs.Fields("T4").Value = Lv1.Items(I).SubItems(4).Text
                rs.Fields("T5").Value = Lv1.Items(I).SubItems(5).Text
                rs.Fields("T6").Value = Lv1.Items(I).SubItems(9).Text
                rs.Fields("T7").Value = Lv1.Items(I).SubItems(10).Text
                rs.Fields("T8").Value = Lv1.Items(I).SubItems(11).Text
                rs.Fields("T9").Value = Lv1.Items(I).SubItems(12).Text

                rs.Fields("T31").Value = Lv1.Items(I).SubItems(6).Text
                rs.Fields("T32").Value = Lv1.Items(I).SubItems(7).Text
                rs.Fields("T33").Value = Lv1.Items(I).SubItems(8).Text

                rs.Fields("T11").Value = txtV1.Text
                rs.Fields("T12").Value = txtV2.Text
                rs.Fields("T13").Value = txtV3.Text
                rs.Fields("T14").Value = txtV4.Text
                rs.Fields("T21").Value = txtV5.Text
                rs.Fields("T22").Value = txtV6.Text
                rs.Fields("N1").Value = Val(I)
                rs.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
                rs.Fields("c1").Value = rsCom.Fields("CompanyName")
                rs.Fields("c2").Value = rsCom.Fields("address")
                rs.Fields("c3").Value = rsCom.Fields("Address2")
                rs.Fields("c4").Value = rsCom.Fields("city")
                rs.Fields("c5").Value = rsCom.Fields("phone")
                rs.Fields("c6").Value = rsCom.Fields("mobile")
                rs.Update(1)
            End If
        Next
        rs.Close()
        rsCom.Close()
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\FarmerDetails.rpt'")
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath + "\Print.exe")
    End Sub

    ''' <summary>
    ''' Writes a short Printing row for each checked item (code, name, milk amount as the number N6
    ''' and its total in T13) and points OT7 at the summary report.
    ''' </summary>
    Private Sub cmdPrintSummary_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintSummary.Click
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim rs As DAO.Recordset
        Dim rsCom As DAO.Recordset
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        rsCom = cnDao.OpenRecordset("Select * From [Company]")
        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked = True Then
                rs.AddNew()
                rs.Fields("T1").Value = Lv1.Items(I).SubItems(0).Text
                rs.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
                rs.Fields("N6").Value = Val(Lv1.Items(I).SubItems(9).Text)
                rs.Fields("T13").Value = txtV3.Text
                rs.Fields("N1").Value = Val(I)
                rs.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
                rs.Fields("c1").Value = rsCom.Fields("CompanyName").Value
                rs.Fields("c2").Value = rsCom.Fields("address").Value
                rs.Fields("c3").Value = rsCom.Fields("Address2").Value
                rs.Fields("c4").Value = rsCom.Fields("city").Value
                rs.Fields("c5").Value = rsCom.Fields("phone").Value
                rs.Fields("c6").Value = rsCom.Fields("mobile").Value
                rs.Update(1)
            End If
        Next
        rs.Close()
        rsCom.Close()
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\Summary.rpt'")
        Threading.Thread.Sleep(400)
        Process.Start(Application.StartupPath + "\Print.exe")
    End Sub

    ''' <summary>
    ''' Shows or hides the SMS panel on each click.
    ''' </summary>
    Private Sub cmdSMS_Click(sender As System.Object, e As System.EventArgs) Handles cmdSMS.Click
        If fraSMS.Visible = True Then
            fraSMS.Visible = False
        Else
            fraSMS.Visible = True
        End If
    End Sub

    Private Sub lblClose_Click(sender As System.Object, e As System.EventArgs) Handles lblClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each checked row, passes its code (the item's Text is column 0) to frmLedger, which
    ''' looks up the account, loads and prints directly. This is done one row at a time on the same
    ''' form.
    ''' </summary>
    Private Sub cmdPrintLedger_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintLedger.Click
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                frmLedger.txtPartyCode.Text = Lv1.Items(i).Text
                frmLedger.GetPickAccountID()
                frmLedger.GetLedgerLoad()
                frmLedger.GetPrintDirectRecord()

            End If
        Next
    End Sub

    ''' <summary>
    ''' For each checked row, shows the passbook form and then sets code and dates. Showing first
    ''' means that form's own Load runs before these values overwrite it. .Date removes the time
    ''' part. After printing, the form is closed, so the next checked row gets a new default
    ''' instance.
    ''' </summary>
    Private Sub cmdPrintPassBook_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintPassBook.Click
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                frmFarmerPassBook.MdiParent = MDIParent1
                frmFarmerPassBook.Dock = DockStyle.Fill
                frmFarmerPassBook.Show()
                frmFarmerPassBook.txtPartyCode.Text = Lv1.Items(i).Text
                frmFarmerPassBook.dtpFromDate.Value = dtpFromDate.Value.Date
                frmFarmerPassBook.dtpToDate.Value = dtpToDate.Value.Date
                frmFarmerPassBook.GetPickAccountID()
                frmFarmerPassBook.Lv1Load()
                frmFarmerPassBook.chkDirectPrint.Checked = True
                frmFarmerPassBook.GetPrintRecord()
                frmFarmerPassBook.Close()
            End If
        Next
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged

    End Sub

    ''' <summary>
    ''' This uses Click rather than CheckedChanged. A CheckBox click toggles Checked before Click is
    ''' raised, so the new state is read here, and changing chkSelectAll from code does not tick or
    ''' untick the rows.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        Dim i As Integer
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

    ''' <summary>
    ''' Same sequence as the passbook printout for each checked row, except that GetPrintRecordSlip
    ''' prints a slip instead.
    ''' </summary>
    Private Sub cmdPrintSlips_Click(sender As Object, e As EventArgs) Handles cmdPrintSlips.Click
        Dim i As Integer
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                frmFarmerPassBook.MdiParent = MDIParent1
                frmFarmerPassBook.Dock = DockStyle.Fill
                frmFarmerPassBook.Show()
                frmFarmerPassBook.txtPartyCode.Text = Lv1.Items(i).Text
                frmFarmerPassBook.dtpFromDate.Value = dtpFromDate.Value.Date
                frmFarmerPassBook.dtpToDate.Value = dtpToDate.Value.Date
                frmFarmerPassBook.GetPickAccountID()
                frmFarmerPassBook.Lv1Load()
                frmFarmerPassBook.chkDirectPrint.Checked = True
                frmFarmerPassBook.GetPrintRecordSlip()
                frmFarmerPassBook.Close()
            End If
        Next
    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' Str puts a leading space before a non-negative number, so 12 characters show as " 12".
        lblLength.Text = Str(Len(txtMessage.Text))
        ' The part count is length \ 160 + 1, capped at 10. For example, 0 or 159 characters give
        ' 1, 160 gives 2, 320 gives 3, and 2000 is capped at 10.
        lblSMS.Text = Math.Min(Len(txtMessage.Text) \ 160 + 1, 10)
    End Sub

    ''' <summary>
    ''' Sends to each checked row that has a mobile number (column 3). The URL is SMSAPIPart1 &amp;
    ''' SMSAPIPart2, then the number, then SMSAPIPart3, then the message percent-encoded by
    ''' Uri.EscapeDataString so that spaces and symbols survive in the query. Rows with a blank
    ''' mobile are skipped.
    ''' </summary>
    Private Sub cmdSendSMS_Click(sender As Object, e As EventArgs) Handles cmdSendSMS.Click
        For i As Integer = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked And Lv1.Items(i).SubItems(3).Text <> "" Then postdata(SMSAPIPart1 & SMSAPIPart2 & Lv1.Items(i).SubItems(3).Text & SMSAPIPart3 & Uri.EscapeDataString(txtMessage.Text), "")
        Next
    End Sub
End Class
