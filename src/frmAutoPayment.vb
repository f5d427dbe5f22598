''' <summary>
''' Lists party accounts whose balance on a chosen date is non-zero and lets the user tick some of
''' them and post a payment or receipt for each. Load lays out the grid and limits the date picker
''' to the financial year. cmdOK then fills the grid through Lv1Load, and the optCr/optDr choice
''' decides which balances appear. cmdAutoPost opens the fraAuto panel, and cmdPost writes one
''' Voucher row and one Tran row for every ticked grid row. Posting reads the same grid columns and
''' option buttons, so the grid must be filled with the option unchanged before posting.
''' </summary>
Public Class frmAutoPayment

    Private Sub frmAutoPayment_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape works in two stages: the first press hides the posting panel if it is open, and
        ' only a press with the panel hidden closes the form.
        If e.KeyCode = Keys.Escape Then
            If fraAuto.Visible = True Then
                fraAuto.Visible = False
            Else
                Me.Close()
            End If
        End If
    End Sub


    Private Sub frmAutoPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The check box column is added first so it takes index 0. Setting ColumnCount to 6 then
        ' adds text columns 1 to 5, and the rest of the form reads cells by these indexes.
        Dim cbox As New DataGridViewCheckBoxColumn()
        Grid.Columns.Add(cbox) '' adding the check box
        cbox.HeaderText = "Tick" '' setting its header
        cbox.Name = "chk" '' setting the name
        cbox.Width = 50
        cbox.FillWeight = 50.0F
        cbox.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        With Grid
            .ColumnCount = 6
            .Columns(1).HeaderText = "ID"
            ' Column 1 holds the AccountID that cmdPost uses to look up the account again, so it
            ' stays hidden but must not be removed.
            .Columns(1).Visible = False

            .Columns(2).HeaderText = "Code"
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).Width = 60
            .Columns(2).ReadOnly = True

            .Columns(3).HeaderText = "Party Name"
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).Width = 380
            .Columns(3).ReadOnly = True

            .Columns(4).HeaderText = "Balance"
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).Width = 230
            .Columns(4).ReadOnly = True

            ' Pay is the only editable data column; it starts equal to Balance, and cmdPost posts
            ' whatever amount the user leaves here.
            .Columns(5).HeaderText = "Pay"
            .Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).Width = 100

        End With
        ' The range is set before today's date is assigned, because a value outside the picker's
        ' MinDate to MaxDate range would be rejected.
        datepickaa()
        maxdaterecord()

    End Sub
    Public Function datepickaa()
        Dim rs As DAO.Recordset
        On Error Resume Next
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        ' Every FinancialYear row overwrites the range, so with several rows the last one read
        ' wins. Errors are ignored under On Error Resume Next.
        Do While Not rs.EOF
            dtpDate.MinDate = CDate(rs.Fields("StartDate").Value)
            dtpDate.MaxDate = CDate(rs.Fields("EndDate").Value)
            rs.MoveNext()
        Loop
        rs.Close()

    End Function
    Public Function maxdaterecord()
        On Error Resume Next
        ' If today lies outside the financial year, the assignment fails silently and the picker
        ' keeps its earlier value.
        dtpDate.Value = Today
    End Function

    ''' <summary>
    ''' Enter moves focus through the entry fields in turn: date, option, then OK.
    ''' </summary>
    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            optDr.Focus()
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub optCr_CheckedChanged(sender As Object, e As EventArgs) Handles optCr.CheckedChanged

    End Sub

    Private Sub optCr_KeyDown(sender As Object, e As KeyEventArgs) Handles optCr.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    Private Sub optDr_CheckedChanged(sender As Object, e As EventArgs) Handles optDr.CheckedChanged

    End Sub

    Private Sub optDr_KeyDown(sender As Object, e As KeyEventArgs) Handles optDr.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Call Lv1Load()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every account in numeric PartyCode order and keeps only balances
    ''' whose sign matches the selected option.
    ''' </summary>
    Private Function Lv1Load()
        Dim rsLvw As DAO.Recordset

        Dim CrAmount As Double, MyRow As String


        rsLvw = cnDao.OpenRecordset("Select * From Account Order By val(PartyCode)")
        Grid.Rows.Clear()
        Do While Not rsLvw.EOF
            ' A null AccountID is passed as 0. Formatting the date and converting it back drops
            ' the time of day before the balance lookup.
            CrAmount = GetTempAccountBal(CInt(IIf(rsLvw.Fields("AccountID").Value Is DBNull.Value, 0, rsLvw.Fields("AccountID").Value)), CDate(Format(dtpDate.Value, "dd-MMM-yy")))

            ' Balances that round to zero are skipped; for example 0.004 formats as "0.00".
            If Format(Val(CrAmount), "0.00") = "0.00" Then
            Else

                ' The credit option keeps negative balances and shows them as positive, so -1250.5
                ' appears as "1250.50" in both Balance and Pay.
                If optCr.Checked = True Then
                    ''--For Credit---\
                    If Val(CrAmount) < 0 Then
                        MyRow = Grid.Rows.Add()
                        Grid.Rows(MyRow).Cells(1).Value = rsLvw.Fields("AccountID").Value
                        Grid.Rows(MyRow).Cells(2).Value = rsLvw.Fields("PartyCode").Value & ""
                        Grid.Rows(MyRow).Cells(3).Value = rsLvw.Fields("AccountName").Value & ""
                        Grid.Rows(MyRow).Cells(4).Value = Format(-Val(CrAmount), "0.00")
                        Grid.Rows(MyRow).Cells(5).Value = Format(-Val(CrAmount), "0.00")
                    End If
                Else
                    ' The debit option keeps positive balances unchanged.
                    If Val(CrAmount) > 0 Then
                        MyRow = Grid.Rows.Add()
                        Grid.Rows(MyRow).Cells(1).Value = rsLvw.Fields("AccountID").Value
                        Grid.Rows(MyRow).Cells(2).Value = rsLvw.Fields("PartyCode").Value & ""
                        Grid.Rows(MyRow).Cells(3).Value = rsLvw.Fields("AccountName").Value & ""
                        Grid.Rows(MyRow).Cells(4).Value = Format(Val(CrAmount), "0.00")
                        Grid.Rows(MyRow).Cells(5).Value = Format(Val(CrAmount), "0.00")
                    End If

                End If
            End If
            rsLvw.MoveNext()
        Loop
        rsLvw.Close()

    End Function

    Private Sub lblClose_Click(sender As Object, e As EventArgs) Handles lblClose.Click
        fraAuto.Visible = False
    End Sub

    Private Sub cmdAutoPost_Click(sender As Object, e As EventArgs) Handles cmdAutoPost.Click
        ' The panel only collects the entry date; the rows to post must already be ticked in the
        ' grid.
        fraAuto.Visible = True
        dtpEntryDate.Focus()
    End Sub

    Private Sub dtpEntryDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpEntryDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdPost.Focus()
        End If
    End Sub

    Private Sub dtpEntryDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEntryDate.ValueChanged

    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes one Voucher and one Tran record for each ticked row, numbering each record from the
    ''' current table maximum.
    ''' </summary>
    Private Sub cmdPost_Click(sender As Object, e As EventArgs) Handles cmdPost.Click
        Dim VchNo As String, VoucherID As String
        Dim i As Integer
        Dim rsVch As DAO.Recordset ''---Voucher Recordset For Insert Value
        Dim rsTra As DAO.Recordset ''---Transaction Recordset For Insert Value
        Dim rsTemp As DAO.Recordset

        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value = True Then
                ''---Voucher Insert
                rsVch = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
                rsVch.AddNew()

                ' AddNew has not been saved yet, so the maximum excludes the pending record.
                ' Because each row's Update runs before the next row is read, consecutive ticked
                ' rows get consecutive VoucherIDs.
                rsTemp = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
                If Not rsTemp.EOF Then VoucherID = IIf(rsTemp.Fields(0).Value Is NULL, 0, rsTemp.Fields(0).Value) + 1
                rsTemp.Close()
                rsVch.Fields("VoucherID").Value = Val(VoucherID)


                ''-Trantype
                If optCr.Checked = True Then
                    rsVch.Fields("TransactionType").Value = "Payment"
                Else
                    rsVch.Fields("TransactionType").Value = "Receipt"
                End If

                ''-vchno
                If optCr.Checked = True Then
                    ' VchNo is numbered separately for Payment and Receipt, so the two types each
                    ' keep their own sequence.
                    rsTemp = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Payment')")
                Else
                    rsTemp = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Receipt')")
                End If

                If Not rsTemp.EOF Then VchNo = IIf(rsTemp.Fields(0).Value Is NULL, 0, rsTemp.Fields(0).Value) + 1
                rsTemp.Close()

                rsVch.Fields("VchNo").Value = Val(VchNo)
                rsVch.Fields("Date").Value = Format(dtpEntryDate.Value, "dd-MMM-yy")

                ' Account details are re-read using the hidden ID in column 1. If no account
                ' matches, these fields are left unset on the voucher.
                rsTemp = cnDao.OpenRecordset("select * From [Account] Where AccountID=" & Val(Grid.Rows(i).Cells(1).Value) & "")

                If Not rsTemp.EOF Then
                    rsVch.Fields("AccountID").Value = rsTemp.Fields("AccountID").Value
                    rsVch.Fields("AccountName").Value = rsTemp.Fields("AccountName").Value
                    rsVch.Fields("PartyCode").Value = rsTemp.Fields("PartyCode").Value
                End If
                rsTemp.Close()
                ' The amount comes from the editable Pay column; text that Val cannot read posts
                ' as 0.
                rsVch.Fields("TotalAmount").Value = Val(Grid.Rows(i).Cells(5).Value)
                rsVch.Fields("LongNarration").Value = "Auto Post"
                rsVch.Update()
                rsVch.Close()
                ''---Transaction Insert
                rsTra = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
                rsTra.AddNew()
                ' The transaction shares the voucher's VoucherID, and ON6 below stores the voucher
                ' number.
                rsTra.Fields("VoucherID").Value = Val(VoucherID)
                ''-Trantype
                If optCr.Checked = True Then
                    rsTra.Fields("TranType").Value = "Payment"
                    rsTra.Fields("OT20").Value = "Payment"
                Else
                    rsTra.Fields("TranType").Value = "Receipt"
                    rsTra.Fields("OT20").Value = "Receipt"
                End If

                rsTemp = cnDao.OpenRecordset("select * From [Account] Where AccountID=" & Val(Grid.Rows(i).Cells(1).Value) & "")
                If Not rsTemp.EOF Then
                    rsTra.Fields("AccountID").Value = rsTemp.Fields("AccountID").Value
                    rsTra.Fields("AccountName").Value = rsTemp.Fields("AccountName").Value
                    rsTra.Fields("PartyCode").Value = rsTemp.Fields("PartyCode").Value
                End If
                rsTemp.Close()

                rsTra.Fields("Date").Value = Format(dtpEntryDate.Value, "dd-MMM-yy")
                rsTra.Fields("Amount").Value = Val(Grid.Rows(i).Cells(5).Value)
                ' Amount1 carries the sign. A payment of 500 gives Amount1 500 with DC "D", while
                ' a receipt of 500 gives Amount1 -500 with DC "C". Amount stays 500 in both cases.
                If optCr.Checked = True Then
                    rsTra.Fields("Amount1").Value = Val(Grid.Rows(i).Cells(5).Value)
                    rsTra.Fields("DC").Value = "D"
                Else
                    rsTra.Fields("Amount1").Value = -Val(Grid.Rows(i).Cells(5).Value)
                    rsTra.Fields("DC").Value = "C"
                End If
                rsTra.Fields("ShortNarration").Value = "Auto Post"
                ''-Voucherno
                rsTra.Fields("ON6").Value = Val(VchNo)
                rsTra.Update()
                rsTra.Close()

            End If
        Next i
        ' The message is shown even when no row was ticked.
        MsgBox("All Selected Post Entries Sucessfully", MsgBoxStyle.Information, "")
        fraAuto.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the same value into every row's check box, overriding any row ticked or cleared by
    ''' hand.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer
        For i = 0 To Grid.RowCount - 1

            If chkSelectAll.Checked = True Then
                Grid.Rows(i).Cells(0).Value = "True"
            Else
                Grid.Rows(i).Cells(0).Value = "False"
            End If


        Next i
    End Sub
End Class
