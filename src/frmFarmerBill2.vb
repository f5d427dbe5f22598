''' <summary>
''' Summarises milk purchases per farmer and milk type over a chosen date range, then prints the
''' checked rows or posts them as bills. Load builds the list columns, limits both date pickers to
''' the financial year, and then sets them to the latest voucher date. The OK button runs Lv1Load,
''' which groups Voucher rows and then queries Transaction1 for each group's quantities and fat,
''' works out the amount from the rate boxes, and fills the grand totals in txtV1 to txtV5. Print
''' and Post both read the list rows by subitem position, so the column order set in Load must stay
''' in step with them.
''' </summary>
Public Class frmFarmerBill2
    Private Sub frmFarmerBill2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frmFarmerBill2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        ' Subitem positions used throughout are 0 party code, 1 account ID (width 0, so hidden), 2
        ' name, 3 mobile, 4 BM/CM, 5 morning qty, 6 evening qty, 7 total qty, 8 average fat, 9
        ' amount.
        With Lv1.Columns
            .Add("Code", 60)
            .Add("ID", 0)
            .Add("Name", 250)
            .Add("Mobile", 100)
            .Add("Milk", 80, HorizontalAlignment.Center)
            .Add("M.Qty", 100, HorizontalAlignment.Right)
            .Add("E.Qty", 90, HorizontalAlignment.Right)
            .Add("Total Qty", 90, HorizontalAlignment.Right)
            .Add("Avg Fat", 80, HorizontalAlignment.Right)
            .Add("Milk Amt.", 120, HorizontalAlignment.Right)
        End With
        SetListViewAlternateColors(Lv1, Color.White, Color.AliceBlue, 44)
        ' Bounds are set before the default dates, so maxdaterecord assigns its dates inside the
        ' financial year's range.
        datepickaa()
        maxdaterecord()
    End Sub

    Function datepickaa()
        ' Errors are ignored here, so a missing or unreadable FinancialYear table leaves the
        ' pickers unbounded.
        On Error Resume Next
        Dim SQL As String
        Dim rs As DAO.Recordset

        SQL = "Select * From [FinancialYear]"
        rs = cnDao.OpenRecordset(SQL)
        ' Each row overwrites the bounds, so with several financial years the last row read
        ' decides the range.
        Do While rs.EOF = False
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value
            rs.MoveNext()
        Loop
        rs.Close()

    End Function

    Public Function maxdaterecord()
        ' Any failure is swallowed by the empty Catch, leaving the pickers at whatever values they
        ' already had.
        Try
            Dim DBNull As System.DBNull
            Dim rs As DAO.Recordset
            DBNull = System.DBNull.Value

            ' Max() returns a row even when Voucher is empty, so a Null maximum also sets both
            ' pickers to today.
            rs = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
            If rs.EOF = True OrElse rs.Fields(0).Value Is DBNull Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                ' Both pickers get the same latest voucher date, so the default range covers a
                ' single day.
                dtpFromDate.Value = IIf(rs.Fields(0).Value Is DBNull, 0, rs.Fields(0).Value)
                dtpToDate.Value = IIf(rs.Fields(0).Value Is DBNull, 0, rs.Fields(0).Value)
            End If

            rs.Close()
        Catch ex As Exception

        End Try
    End Function

    Private Function isEven(ByVal numToCheck As Integer) As Boolean

        ' Tests the lowest bit, e.g. 6 And 1 is 0, so 6 is even, while 7 And 1 is 1.
        Return (numToCheck And 1) = 0

    End Function
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim CC As Integer

        For CC = 0 To lv.Items.Count - 1

            ' Even indexes get c1 and odd ones c2, so row 0 takes the first colour.
            If CC Mod 2 = 0 Then
                lv.Items.Item(CC).BackColor = c1
            Else
                lv.Items.Item(CC).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        ' Enter moves focus from the From date to the To date, then to OK, so a range can be
        ' entered from the keyboard alone.
        If e.KeyCode = Keys.Return Then
            dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdOK.Focus()
        End If
    End Sub

    Public Function Lv1Load()

        On Error GoTo Err_
        Dim AvgFat As String
        Dim AvgFatVal As Double
        Dim TotalMilkQty As Double
        Dim DBNull As System.DBNull
        DBNull = System.DBNull.Value

        TotalMilkQty = 0
        AvgFatVal = 0

        Dim rs As DAO.Recordset, rs1 As DAO.Recordset
        ' Dates are written as yyyy-MM-dd inside # delimiters as Jet/Access date literals, and
        ' Between includes both ends. Grouping by account and milk type gives one row per pair, so
        ' a farmer supplying both buffalo and cow milk appears twice.
        rs = cnDao.OpenRecordset("Select AccountID,AccountName,PartyCode,MilkType From Voucher Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And TransactionType ='Milk Purchase' Group By AccountID,AccountName,PartyCode,MilkType Order BY AccountName")
        Lv1.Items.Clear()
        Do While rs.EOF = False
            Dim ls As ListViewItem
            ls = Lv1.Items.Add(rs.Fields("PartyCode").Value & "")
            ' New rows start checked, so Print and Post act on every row unless the user unticks
            ' some.
            ls.Checked = True
            ls.SubItems.Add(rs.Fields("AccountID").Value)
            ls.SubItems.Add(rs.Fields("AccountName").Value & "")
            ' The mobile column is left blank so the later subitems keep their positions.
            ls.SubItems.Add("")
            If rs.Fields("MilkType").Value = "Buffalo" Then
                ls.SubItems.Add("BM")
            Else
                ls.SubItems.Add("CM")
            End If
            ' Quotes in the milk type are doubled so the value stays a valid SQL string literal.
            ' This query adds only the Morning shift, and the next one adds only the Evening
            ' shift.
            rs1 = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction1 Where TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rs.Fields("AccountID").Value & " And Shift='Morning' And MilkType='" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "'")
            If rs1.EOF = False Then
                ls.SubItems.Add(Format(IIf(rs1.Fields("a").Value Is DBNull, 0, rs1.Fields("a").Value), "0.00"))
            End If
            rs1.Close()
            rs1 = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction1 Where TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rs.Fields("AccountID").Value & " And Shift='Evening' And MilkType='" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "'")
            If rs1.EOF = False Then
                ls.SubItems.Add(Format(IIf(rs1.Fields("a").Value Is DBNull, 0, rs1.Fields("a").Value), "0.00"))
            End If
            rs1.Close()

            rs1 = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction1 Where TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rs.Fields("AccountID").Value & " And MilkType='" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "'")

            If rs1.EOF = False Then
                ls.SubItems.Add(Format(IIf(rs1.Fields("a").Value Is DBNull, 0, rs1.Fields("a").Value), "0.00"))
                ' The total quantity is kept as a number for the amount worked out at the end of
                ' this row.
                TotalMilkQty = Format(IIf(rs1.Fields("a").Value Is DBNull, 0, rs1.Fields("a").Value), "0.00")
            End If
            rs1.Close()

            ' Only entries with a non-zero fat are counted, so blank readings do not lower the
            ' average. For example, fats 4.0, 5.0 and 0 give 9 over 2, which is 4.50.
            rs1 = cnDao.OpenRecordset("Select Sum(FatPercentage)as A,Count(VoucherID)as b From Transaction1 Where TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID =" & rs.Fields("AccountID").Value & " And FatPercentage<>0 And MilkType='" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "'")
            If rs1.EOF = False Then
                ' A zero count sets the average to 0.00 directly, so there is no division by zero.
                If IIf(rs1.Fields("b").Value Is DBNull, 0, rs1.Fields("b").Value) = 0 Then
                    AvgFat = "0.00"
                Else
                    AvgFat = Format(IIf(rs1.Fields("a").Value Is DBNull, 0, rs1.Fields("a").Value) / IIf(rs1.Fields("b").Value Is DBNull, 0, rs1.Fields("b").Value), "0.00")
                End If
                ' Dropping the last character keeps one decimal by truncation, not rounding. For
                ' example, "4.56" becomes 4.5, and "0.00" becomes 0.0.
                AvgFatVal = AvgFat.Remove(AvgFat.Length - 1)
                ls.SubItems.Add(Val(AvgFatVal))
            End If
            rs1.Close()

            If rs.Fields("MilkType").Value = "Buffalo" Then
                ' Amount is total qty times average fat times the rate box for that milk type,
                ' rounded to a whole number. For example, 120 litres at fat 4.5 and a rate of 8
                ' gives 4320.00.
                ls.SubItems.Add(Format(Math.Round(Val(TotalMilkQty) * Val((Val(AvgFatVal) * Val(txtBMRate.Text))), 0), "0.00"))
            Else
                ls.SubItems.Add(Format(Math.Round(Val(TotalMilkQty) * Val((Val(AvgFatVal) * Val(txtCMRate.Text))), 0), "0.00"))
            End If
            rs.MoveNext()
        Loop
        rs.Close()

        Dim I As Integer
        ' Rows are recoloured here by index parity so the stripes match the rows just loaded.
        For I = 0 To Lv1.Items.Count - 1
            If isEven(I) Then
                Lv1.Items(I).BackColor = Color.White
            Else
                Lv1.Items(I).BackColor = Color.AliceBlue
            End If
        Next
        txtV1.Text = 0
        txtV2.Text = 0
        txtV3.Text = 0
        txtV4.Text = 0
        txtV5.Text = 0

        ' txtV1 holds the row count. The loop adds morning qty, evening qty, total qty and amount
        ' into txtV2 to txtV5 from subitems 5, 6, 7 and 9, over every row whether checked or not.
        txtV1.Text = Val(Lv1.Items.Count)
        Dim J As Integer
        For J = 0 To Lv1.Items.Count - 1
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(J).SubItems(5).Text)
            txtV3.Text = Val(txtV3.Text) + Val(Lv1.Items(J).SubItems(6).Text)
            txtV4.Text = Val(txtV4.Text) + Val(Lv1.Items(J).SubItems(7).Text)
            txtV5.Text = Val(txtV5.Text) + Val(Lv1.Items(J).SubItems(9).Text)
        Next
        Exit Function
Err_:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation + vbOKOnly, "")
        ' Error handling is reset and then set to resume, so closing recordsets that are already
        ' closed or were never opened cannot raise a second error.
        On Error GoTo -1
        On Error Resume Next
        rs.Close()
        rs1.Close()
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' The party code in column 0 is handed to the ledger form before its two load calls
            ' run, and that order is what those calls rely on.
            frmLedger.txtPartyCode.Text = Lv1.SelectedItems(0).SubItems(0).Text
            frmLedger.GetPickAccountID()
            frmLedger.GetLedgerLoad()

            ' The ledger opens as a child window of MDIParent1.
            frmLedger.MdiParent = MDIParent1
            frmLedger.Show()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim rs As DAO.Recordset
        Dim rsrs As DAO.Recordset

        ' The Printing table is emptied first, so it holds only the rows from this run.
        cnDAOPrinting.Execute("Delete * From Printing")
        rsrs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")

        rs = cnDao.OpenRecordset("Select * From [Company]")

        Dim I As Integer
        For I = 0 To Lv1.Items.Count - 1
            If Lv1.Items(I).Checked = True Then
                rsrs.AddNew()
                rsrs.Fields("T1").Value = Lv1.Items(I).SubItems(0).Text
                rsrs.Fields("T2").Value = Lv1.Items(I).SubItems(2).Text
                rsrs.Fields("T3").Value = Lv1.Items(I).SubItems(3).Text
                rsrs.Fields("T4").Value = Lv1.Items(I).SubItems(4).Text
                rsrs.Fields("T5").Value = Lv1.Items(I).SubItems(5).Text
                rsrs.Fields("T6").Value = Lv1.Items(I).SubItems(9).Text
                ' The grand totals and the date-range caption are repeated on every printed row,
                ' and the totals cover all listed rows, not just the checked ones.
                rsrs.Fields("T11").Value = txtV1.Text
                rsrs.Fields("T12").Value = txtV2.Text
                rsrs.Fields("T13").Value = txtV3.Text
                rsrs.Fields("T14").Value = txtV4.Text
                rsrs.Fields("T21").Value = txtV5.Text

                rsrs.Fields("N5").Value = Val(Lv1.Items(I).SubItems(5).Text)
                ' N1 stores the list index of each row written.
                rsrs.Fields("N1").Value = Val(I)
                rsrs.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
                ' The Company recordset is never moved, so every row takes its header from the
                ' first company record.
                rsrs.Fields("c1").Value = rs.Fields("CompanyName")
                rsrs.Fields("c2").Value = rs.Fields("address")
                rsrs.Fields("c3").Value = rs.Fields("Address2")
                rsrs.Fields("c4").Value = rs.Fields("city")
                rsrs.Fields("c5").Value = rs.Fields("phone")
                rsrs.Fields("c6").Value = rs.Fields("mobile")

                rsrs.Update(1, 0)
            End If
        Next I
        rsrs.Close()
        rs.Close()

        ' OT7 in the Path table names the report file, and Print.exe is then started from the
        ' application folder after a 400 ms pause.
        cnDAOPrinting.Execute("Update Path Set OT7='\FarmerSummary.rpt'")
        System.Threading.Thread.Sleep(400)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged

    End Sub

    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        Dim chk As Integer
        Dim unchk As Integer
        ' Every row's check mark is set to match the Select All box.
        If chkSelectAll.Checked = True Then
            For chk = 0 To Lv1.Items.Count - 1
                Lv1.Items(chk).Checked = True
            Next
        Else
            For unchk = 0 To Lv1.Items.Count - 1
                Lv1.Items(unchk).Checked = False
            Next
        End If
    End Sub

    Private Sub cmdPOST_Click(sender As Object, e As EventArgs) Handles cmdPOST.Click
        ' An error shows a message and ends the loop, and rows posted before the error stay
        ' written.
        On Error GoTo Err_
        Dim I As Integer
        Dim rs As DAO.Recordset, rs1 As DAO.Recordset
        Dim VoucherID As String
        Dim VCHNO As String

        For I = 0 To Lv1.Items.Count - 1

            If Lv1.Items(I).Checked = True Then

                rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
                rs.AddNew()

                ' The new VoucherID is the current highest plus one. For example, a highest of 57
                ' gives 58, and the same ID links the Voucher row to its Tran row below.
                rs1 = cnDao.OpenRecordset("select Top 1 VoucherID From [Voucher] Order By VoucherID Desc")
                If rs1.EOF = False Then
                    VoucherID = (IIf(rs1.Fields(0).Value Is NULL, 0, rs1.Fields(0).Value) + 1)
                End If
                rs1.Close()
                rs.Fields("VoucherID").Value = Val(VoucherID)
                rs.Fields("TransactionType").Value = "Farmer Bill"

                ' The number comes from the highest VchNo among Journal vouchers plus one, and it
                ' is stored both here and in ON6 of the Tran row.
                rs1 = cnDao.OpenRecordset("select Top 1 VchNo From [Voucher] Where TransactionType = 'Journal' Order By VchNo Desc")
                If rs1.EOF = False Then
                    VCHNO = (IIf(rs1.Fields(0).Value Is NULL, 0, rs1.Fields(0).Value) + 1)
                End If
                rs1.Close()
                rs.Fields("VchNo").Value = Val(VCHNO)

                ' The bill is dated on the To date of the range.
                rs.Fields("Date").Value = Format(dtpToDate.Value, "dd-MMM-yy")

                ' Account ID, name and party code come from the Account table, not from the list
                ' text, and they are left unset if the account is not found.
                rs1 = cnDao.OpenRecordset("select * From [Account] Where AccountID=" & Val(Lv1.Items(I).SubItems(1).Text) & "")
                If rs1.EOF = False Then
                    rs.Fields("AccountID").Value = rs1.Fields("AccountID").Value
                    rs.Fields("AccountName").Value = rs1.Fields("AccountName").Value
                    rs.Fields("PartyCode").Value = rs1.Fields("PartyCode").Value
                End If
                rs1.Close()

                rs.Fields("MilkType").Value = Lv1.Items(I).SubItems(4).Text
                ' ON1 to ON4 hold morning qty, evening qty, total qty and average fat, and
                ' TotalAmount holds the amount from column 9.
                rs.Fields("ON1").Value = Val(Lv1.Items(I).SubItems(5).Text)
                rs.Fields("ON2").Value = Val(Lv1.Items(I).SubItems(6).Text)
                rs.Fields("ON3").Value = Val(Lv1.Items(I).SubItems(7).Text)
                rs.Fields("ON4").Value = Val(Lv1.Items(I).SubItems(8).Text)
                rs.Fields("TotalAmount").Value = Val(Lv1.Items(I).SubItems(9).Text)
                rs.Fields("LongNarration").Value = Lv1.Items(I).SubItems(4).Text & " Qty : " & Val(Lv1.Items(I).SubItems(7).Text) & ", Avg Fat : " & Val(Lv1.Items(I).SubItems(8).Text)
                rs.Update(1, 0)
                rs.Close()

                rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
                rs.AddNew()
                rs.Fields("VoucherID").Value = Val(VoucherID)
                rs.Fields("TranType").Value = "Farmer Bill"
                rs1 = cnDao.OpenRecordset("select * From [Account] Where AccountID=" & Val(Lv1.Items(I).SubItems(1).Text) & "")
                If rs1.EOF = False Then
                    rs.Fields("AccountID").Value = rs1.Fields("AccountID").Value
                    rs.Fields("AccountName").Value = rs1.Fields("AccountName").Value
                    rs.Fields("PartyCode").Value = rs1.Fields("PartyCode").Value
                End If
                rs1.Close()
                rs.Fields("Date").Value = Format(dtpToDate.Value, "dd-MMM-yy")
                rs.Fields("Amount").Value = Val(Lv1.Items(I).SubItems(9).Text)
                ' Amount1 is the negative of Amount, which matches the credit marker "C" set next.
                rs.Fields("Amount1").Value = -(Val(Lv1.Items(I).SubItems(9).Text))
                rs.Fields("DC").Value = "C"
                rs.Fields("ShortNarration").Value = Lv1.Items(I).SubItems(4).Text & " Qty : " & Val(Lv1.Items(I).SubItems(7).Text) & ", Avg Fat : " & Val(Lv1.Items(I).SubItems(8).Text)
                rs.Fields("ON6").Value = Val(VCHNO)
                ' OT11 marks the Tran row as "Auto".
                rs.Fields("OT11").Value = "Auto"

                rs.Update(1, 0)
                rs.Close()
            End If
        Next
        MsgBox("All Selected Post Entries Sucessfully", vbInformation + vbOKOnly, "")
        Exit Sub
Err_:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation + vbOKOnly, "")
    End Sub
End Class
