''' <summary>
''' Builds a profitability summary for a chosen date range and can hand it to an external print
''' program. When the form loads, it lays out four grids, limits both date pickers to the
''' FinancialYear range and sets them to today. Clicking OK runs four loaders in turn. Each loader
''' clears its own grid, reads dtpFromDate and dtpToDate, and fills rows from aggregate DAO queries
''' on the cnDao connection. Print copies the main grid row by row into the Printing table on
''' cnDAOPrinting, adds the three two-column grids and company details to every record, writes the
''' report file name into the Path table, then starts Print.exe.
''' </summary>
Public Class frmProfitability
    ''' <summary>
    ''' Keeps DBNull.Value so the `Is NULL` tests compare fields against the single DBNull instance.
    ''' Sum over no matching rows returns Null, and those tests turn it into 0.
    ''' </summary>
    Dim NULL As DBNull = DBNull.Value
    ''' <summary>
    ''' Fills the main grid with a Buffalo block and then a Cow block. Each block has Morning,
    ''' Evening, a dash separator, Total and a closing separator. In every data row, purchase litres
    ''' and value go to cells 2–3, sale litres and value to cells 4–5, and profit or loss to cell 6.
    ''' </summary>
    Function Lv1Load()
        Grid.Rows.Clear()
        Dim sn As String
        ' Rows.Add("Buffalo") puts the text in column 0 and returns the new row's index. sn holds
        ' that index as a String, and it is converted back whenever Rows(sn) is used. Only the
        ' first row of a block carries the milk type.
        sn = Grid.Rows.Add("Buffalo")
        Grid.Rows(sn).Cells(1).Value = "Morning"

        Dim Rs As DAO.Recordset
        ' An aggregate query without Group By always yields one row, so the loop body runs once.
        ' Dates are written as yyyy-MM-dd between # marks as Jet date literals. Between includes
        ' both end dates, so picking the same day for both covers that day.
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Morning' And MilkType='Buffalo'")
        Do While Not Rs.EOF
            ' A Null sum shows as "0.00", and a value such as 125.5 is written as "125.50". Cells
            ' hold formatted strings, not numbers.
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        ' Uses the same date, shift and milk-type filters as the purchase query above, so sale and
        ' purchase figures in one row cover the same transactions.
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Morning' And MilkType='Buffalo'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' Val parses the formatted strings back into numbers. For example, sale "5400.00" minus
        ' purchase "4800.00" gives "600.00", and a loss shows as a negative such as "-150.00". A
        ' cell left empty reads as 0.
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")


        ' Rows.Add() with no values leaves the Milk Type cell blank, so this row reads as part of
        ' the block above it.
        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = "Evening"
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Evening' And MilkType='Buffalo'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Evening' And MilkType='Buffalo'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")

        ' Separator rows contain only dash text. Print copies them into Printing like any other
        ' row.
        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = ""
        Grid.Rows(sn).Cells(2).Value = "-------"
        Grid.Rows(sn).Cells(3).Value = "-------"
        Grid.Rows(sn).Cells(4).Value = "-------"
        Grid.Rows(sn).Cells(5).Value = "-------"
        Grid.Rows(sn).Cells(6).Value = "-------"

        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = "Total"
        ' The Total query has no Shift filter, so it sums every shift in the range. If other Shift
        ' values exist, it can differ from Morning plus Evening.
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And MilkType='Buffalo'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And MilkType='Buffalo'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' The Total profit is again sale value minus purchase value, taken from this row's own
        ' cells rather than by adding the two shift rows.
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")

        ' This separator ends the Buffalo block before the Cow block starts.
        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = ""
        Grid.Rows(sn).Cells(2).Value = "-------"
        Grid.Rows(sn).Cells(3).Value = "-------"
        Grid.Rows(sn).Cells(4).Value = "-------"
        Grid.Rows(sn).Cells(5).Value = "-------"
        Grid.Rows(sn).Cells(6).Value = "-------"

        '==================****======================

        sn = Grid.Rows.Add("Cow")
        Grid.Rows(sn).Cells(1).Value = "Morning"

        ' The Cow block repeats the Buffalo queries with MilkType='Cow'. The row added just above
        ' carries "Cow" in column 0.
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Morning' And MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Morning' And MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")


        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = "Evening"
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Evening' And MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And Shift='Evening' And MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")

        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = ""
        Grid.Rows(sn).Cells(2).Value = "-------"
        Grid.Rows(sn).Cells(3).Value = "-------"
        Grid.Rows(sn).Cells(4).Value = "-------"
        Grid.Rows(sn).Cells(5).Value = "-------"
        Grid.Rows(sn).Cells(6).Value = "-------"

        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = "Total"
        ' Like the Buffalo total, this sums every shift for Cow milk in the range.
        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#" & " And  MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(2).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(3).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        Rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(SubTotal)as b from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#" & " And MilkType='Cow'")
        Do While Not Rs.EOF
            Grid.Rows(sn).Cells(4).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Grid.Rows(sn).Cells(5).Value = Format(IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        Grid.Rows(sn).Cells(6).Value = Format(Val(Grid.Rows(sn).Cells(5).Value) - Val(Grid.Rows(sn).Cells(3).Value), "0.00")

        ' A row of "=======" closes the grid. It is the last row Print writes for the main grid.
        sn = Grid.Rows.Add()
        Grid.Rows(sn).Cells(1).Value = ""
        Grid.Rows(sn).Cells(2).Value = "======="
        Grid.Rows(sn).Cells(3).Value = "======="
        Grid.Rows(sn).Cells(4).Value = "======="
        Grid.Rows(sn).Cells(5).Value = "======="
        Grid.Rows(sn).Cells(6).Value = "======="

    End Function
    ''' <summary>
    ''' Each loader clears and refills only its own grid, so the call order does not change any
    ''' figures. Clicking OK again rebuilds the grids rather than adding to them.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Lv1Load()
        Lv2Load()
        Lv3Load()
        Lv4Load()
    End Sub
    ''' <summary>
    ''' Escape closes the form. A form's KeyDown sees keys pressed inside child controls only when
    ''' KeyPreview is set on the form.
    ''' </summary>
    Private Sub frmProfitability_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Column layouts must exist before any loader runs, because the loaders write cells by column
    ''' index. Date limits are set before the dates themselves so that today is checked against the
    ''' financial-year range.
    ''' </summary>
    Private Sub frmProfitability_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        With Grid
            ' ColumnCount = 7 creates text columns 0–6: milk type, shift, purchase litres,
            ' purchase value, sale litres, sale value, and profit or loss.
            .ColumnCount = 7
            .Columns.Item(0).HeaderText = "Milk Type"
            .Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).Width = 150

            .Columns.Item(1).HeaderText = "Shift"
            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(1).Width = 140

            .Columns.Item(2).HeaderText = "Prch Ltrs."
            .Columns.Item(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(2).Width = 140

            .Columns.Item(3).HeaderText = "Prch Value."
            .Columns.Item(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(3).Width = 140

            .Columns.Item(4).HeaderText = "Sale Ltrs."
            .Columns.Item(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(4).Width = 140

            .Columns.Item(5).HeaderText = "Sale Value."
            .Columns.Item(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(5).Width = 140

            .Columns.Item(6).HeaderText = "Profit / Loss"
            .Columns.Item(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(6).Width = 140

        End With
        ' Grid1, Grid2 and Grid3 share one two-column Particulars/Value layout. Lv2Load, Lv3Load
        ' and Lv4Load fill them by label in column 0 and value in column 1.
        With Grid1
            .ColumnCount = 2
            .Columns.Item(0).HeaderText = "Particulars"
            .Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).Width = 200

            .Columns.Item(1).HeaderText = "Value"
            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).Width = 110

        End With
        With Grid2
            .ColumnCount = 2
            .Columns.Item(0).HeaderText = "Particulars"
            .Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).Width = 200

            .Columns.Item(1).HeaderText = "Value"
            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).Width = 110

        End With
        With Grid3
            .ColumnCount = 2
            .Columns.Item(0).HeaderText = "Particulars"
            .Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item(0).Width = 200

            .Columns.Item(1).HeaderText = "Value"
            .Columns.Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item(1).Width = 110

        End With
        ' If today falls outside the limits, the assignment in maxdaterecord fails quietly. The
        ' pickers then keep the value that the MinDate/MaxDate limits forced on them.
        datepickaa()
        maxdaterecord()
    End Sub

    ''' <summary>
    ''' Fills Grid1 with milk counts and averages over all milk types and shifts in the range.
    ''' Count(VoucherID) counts transaction rows with a non-null VoucherID, not distinct parties, so
    ''' one supplier with three purchases adds three. Counts also use "0.00", so 12 shows as
    ''' "12.00".
    ''' </summary>
    Function Lv2Load()
        Grid1.Rows.Clear()
        Dim sn As String
        sn = Grid1.Rows.Add("No. of Suppliers")
        Dim Rs As DAO.Recordset
        ' Count never returns Null, so an empty range shows "0.00" rather than a blank cell.
        Rs = cnDao.OpenRecordset("Select Count(VoucherID)as a from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid1.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        sn = Grid1.Rows.Add("No. of Customers")
        Rs = cnDao.OpenRecordset("Select Count(VoucherID)as a from Transaction1 Where  TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid1.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' Rows.Add with a dash label and a dash value draws a separator line within the two-column
        ' grid.
        sn = Grid1.Rows.Add("----------------")
        Grid1.Rows(sn).Cells(1).Value = "----------"
        sn = Grid1.Rows.Add("FAT % (Average)")
        ' FAT % is weighted by quantity: total FatKg divided by total Qty, times 100. For example,
        ' 42 kg of fat in 1000 litres gives "4.20".
        Rs = cnDao.OpenRecordset("Select Sum(FatKg)as a,Sum(Qty)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            ' Division happens only when total quantity is non-zero. With no purchases the cell
            ' stays blank.
            If IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value) <> 0 Then Grid1.Rows(sn).Cells(1).Value = Format(((IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)) / (IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value))) * 100, "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        sn = Grid1.Rows.Add("Total FAT Kg.")
        ' Sums the same FatKg column that the average above divides, so this row and FAT % always
        ' describe the same purchases.
        Rs = cnDao.OpenRecordset("Select Sum(FatKg)as a from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid1.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        sn = Grid1.Rows.Add("----------------")
        Grid1.Rows(sn).Cells(1).Value = "----------"
        ' The average price is total purchase value over total quantity. For example, 48000 for
        ' 1000 litres gives "48.00" per litre.
        sn = Grid1.Rows.Add("Average Purchase Price")
        Rs = cnDao.OpenRecordset("Select Sum(SubTotal)as a,Sum(Qty)as b from Transaction1 Where  TransactionType ='Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            ' The empty Then branch writes nothing when quantity is zero, so the cell stays blank
            ' instead of dividing by zero.
            If IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value) = 0 Then
            Else
                Grid1.Rows(sn).Cells(1).Value = Format(((IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)) / (IIf(Rs.Fields("b").Value Is NULL, 0, Rs.Fields("b").Value))), "0.00")

            End If
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function

    ''' <summary>
    ''' Fills Grid2. The two receivables rows get labels only; their value cells are never set. Of
    ''' the two dash rows, only the second has a dash in the value column, because sn keeps just the
    ''' last index added. Collections and payments come from the Tran table over the picked range,
    ''' which may be more than one day.
    ''' </summary>
    Function Lv3Load()
        Grid2.Rows.Clear()
        Dim sn As String
        sn = Grid2.Rows.Add("Op. Receivables")
        sn = Grid2.Rows.Add("Cl. Receivables")
        sn = Grid2.Rows.Add("----------------")
        sn = Grid2.Rows.Add("----------------")
        Grid2.Rows(sn).Cells(1).Value = "----------"
        sn = Grid2.Rows.Add("Today's Collection")
        Dim Rs As DAO.Recordset
        ' Receipt and Combined Receipt rows count only when DC is 'C'. Any receipt row marked
        ' otherwise is left out of the sum.
        Rs = cnDao.OpenRecordset("Select Sum(Amount) as a From Tran Where TranType IN('Receipt','Combined Receipt') AND (DC = 'C') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid2.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        sn = Grid2.Rows.Add("Today's Payments")
        ' Payments mirror collections: Payment and Combined Payment rows with DC 'D' are summed.
        Rs = cnDao.OpenRecordset("Select Sum(Amount) as a From Tran Where TranType IN('Payment','Combined Payment') AND (DC = 'D') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid2.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        sn = Grid2.Rows.Add("----------------")
        Grid2.Rows(sn).Cells(1).Value = "----------"
    End Function


    ''' <summary>
    ''' Fills Grid3 with stock and milk sales and purchases. Stock figures come from the Transaction
    ''' table and milk figures from Transaction1. The final Profit Loss uses only the stock figures:
    ''' B is stock sales and A is stock purchases. Both start at 0 and are set inside their loops.
    ''' </summary>
    Function Lv4Load()
        Grid3.Rows.Clear()
        Dim sn As String
        Dim A As Double
        Dim B As Double
        sn = Grid3.Rows.Add("Stock Sales")
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select Sum(Subtotal) as a From Transaction Where TransactionType IN('Sale') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid3.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            ' Assigning the "0.00" string to a Double converts it back, so B holds the sum rounded
            ' to two places. For example, 1234.567 becomes "1234.57" and then 1234.57.
            B = Format((IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        sn = Grid3.Rows.Add("Milk Sales")
        Rs = cnDao.OpenRecordset("Select Sum(Subtotal) as a From Transaction1 Where TransactionType IN('Milk Sale') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid3.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()
        sn = Grid3.Rows.Add("----------------")
        Grid3.Rows(sn).Cells(1).Value = "----------"

        sn = Grid3.Rows.Add("Stock Purchase")
        Rs = cnDao.OpenRecordset("Select Sum(Subtotal) as a From Transaction Where TransactionType IN('Purchase') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid3.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            ' A is taken the same way from stock purchases. A Null sum leaves A at 0.
            A = Format((IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value)), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        sn = Grid3.Rows.Add("Milk Purchase")
        ' Milk purchase appears for display only. Neither A nor B takes this value.
        Rs = cnDao.OpenRecordset("Select Sum(Subtotal) as a From Transaction1 Where TransactionType IN('Milk Purchase') And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And #" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
        Do While Not Rs.EOF
            Grid3.Rows(sn).Cells(1).Value = Format(IIf(Rs.Fields("a").Value Is NULL, 0, Rs.Fields("a").Value), "0.00")
            Rs.MoveNext()
        Loop
        Rs.Close()

        sn = Grid3.Rows.Add("----------------")
        Grid3.Rows(sn).Cells(1).Value = "----------"
        sn = Grid3.Rows.Add("Profit Loss")
        ' The result is stock sales minus stock purchases. For example, B = 10000 and A = 7500
        ' gives "2500.00". The milk rows above do not affect it.
        Grid3.Rows(sn).Cells(1).Value = Format((Val(B) - Val(A)), "0.00")
    End Function

    ''' <summary>
    ''' Copies StartDate and EndDate from FinancialYear into both pickers' MinDate and MaxDate. Each
    ''' row read overwrites the limits, so with several rows the last one read wins.
    ''' </summary>
    Function datepickaa()
        ' Setting MinDate past the current MaxDate raises an error. Resume Next skips that
        ' assignment and carries on, so the limit keeps its older value.
        On Error Resume Next
        Dim RsCal1 As DAO.Recordset
        RsCal1 = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While Not RsCal1.EOF
            dtpFromDate.MinDate = CDate(RsCal1.Fields("StartDate").Value)
            dtpFromDate.MaxDate = CDate(RsCal1.Fields("EndDate").Value)
            dtpToDate.MinDate = CDate(RsCal1.Fields("StartDate").Value)
            dtpToDate.MaxDate = CDate(RsCal1.Fields("EndDate").Value)
            RsCal1.MoveNext()
        Loop
        RsCal1.Close()
    End Function

    ''' <summary>
    ''' Sets both pickers to today so the report opens on a single day. If today lies outside
    ''' MinDate–MaxDate, the assignment throws, the empty Catch ignores it, and the dates stay where
    ''' the limits placed them.
    ''' </summary>
    Function maxdaterecord()
        Try
            ' Taking the date part drops the time of day, leaving midnight today.
            dtpFromDate.Value = Now.Date
            dtpToDate.Value = Now.Date
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enter moves focus from the start date to the end date, giving a keyboard path through the
    ''' form.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.dtpToDate.Focus()
        End If

    End Sub

    ''' <summary>
    ''' From the end date, Enter moves to OK. A focused button treats the next Enter as a click,
    ''' which runs the loaders.
    ''' </summary>
    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cmdOK.Focus()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties Printing, then adds one record per main-grid row, separators included. T1–T7 get
    ''' that row's seven cells and N1 its position. Every record also gets the same copy of the
    ''' three small grids, the title, the date range and company details.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        cnDAOPrinting.Execute("Delete * From Printing")

        Dim RsPrinting As DAO.Recordset
        ' Opening the whole table as a recordset allows AddNew and Update for each row written
        ' below.
        RsPrinting = cnDAOPrinting.OpenRecordset("Select * From [Printing]")

        Dim RsCompany As DAO.Recordset
        RsCompany = cnDao.OpenRecordset("Select * From [Company]")

        For I As Integer = 0 To Grid.Rows.Count - 1
            RsPrinting.AddNew()
            RsPrinting.Fields("T1").Value = Grid.Rows(I).Cells(0).Value
            RsPrinting.Fields("T2").Value = Grid.Rows(I).Cells(1).Value
            RsPrinting.Fields("T3").Value = Grid.Rows(I).Cells(2).Value
            RsPrinting.Fields("T4").Value = Grid.Rows(I).Cells(3).Value
            RsPrinting.Fields("T5").Value = Grid.Rows(I).Cells(4).Value
            RsPrinting.Fields("T6").Value = Grid.Rows(I).Cells(5).Value
            RsPrinting.Fields("T7").Value = Grid.Rows(I).Cells(6).Value

            ' N1 stores the zero-based row position, so the first row gets 0. Sorting on it
            ' restores the grid's row order.
            RsPrinting.Fields("N1").Value = Val(I)

            For x As Integer = 0 To Grid1.Rows.Count - 1
                ' Each small grid is flattened into two memo fields. Particulars are joined into
                ' one and values into the other, each line preceded by ChrW(13), a carriage
                ' return. Line n of M1 therefore pairs with line n of M2.
                RsPrinting.Fields("M1").Value = RsPrinting.Fields("M1").Value & ChrW(13) & Grid1.Rows(x).Cells(0).Value
                RsPrinting.Fields("M2").Value = RsPrinting.Fields("M2").Value & ChrW(13) & Grid1.Rows(x).Cells(1).Value


            Next

            ' Grid2 goes into M3 and M4 using the same line-by-line pairing.
            For x As Integer = 0 To Grid2.Rows.Count - 1
                RsPrinting.Fields("M3").Value = RsPrinting.Fields("M3").Value & ChrW(13) & Grid2.Rows(x).Cells(0).Value
                RsPrinting.Fields("M4").Value = RsPrinting.Fields("M4").Value & ChrW(13) & Grid2.Rows(x).Cells(1).Value


            Next
            ' Grid3 goes into M5 and M6 the same way, including the Profit Loss line at the end.
            For x As Integer = 0 To Grid3.Rows.Count - 1
                RsPrinting.Fields("M5").Value = RsPrinting.Fields("M5").Value & ChrW(13) & Grid3.Rows(x).Cells(0).Value
                RsPrinting.Fields("M6").Value = RsPrinting.Fields("M6").Value & ChrW(13) & Grid3.Rows(x).Cells(1).Value


            Next
            RsPrinting.Fields("T16").Value = "PROFITABILITY REPORT"
            ' The range is printed as dd-MM-yyyy, unlike the yyyy-MM-dd used in queries. For
            ' example, "FROM 01-04-2024 To 30-04-2024".
            RsPrinting.Fields("T17").Value = "FROM " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")

            ' RsCompany never moves, so every record takes its company details from the first
            ' Company row.
            RsPrinting.Fields("c1").Value = RsCompany.Fields("CompanyName")
            RsPrinting.Fields("c2").Value = RsCompany.Fields("address")
            RsPrinting.Fields("c3").Value = RsCompany.Fields("Address2")
            RsPrinting.Fields("c4").Value = RsCompany.Fields("city")
            RsPrinting.Fields("c5").Value = RsCompany.Fields("phone")
            RsPrinting.Fields("c6").Value = RsCompany.Fields("mobile")
            RsPrinting.Update()
        Next
        RsPrinting.Close()
        RsCompany.Close()
        ' All Printing rows and this report file name are written before Print.exe starts.
        ' Print.exe is launched from the application's folder after a 400 ms pause.
        cnDAOPrinting.Execute("Update Path Set OT7='\Profitability.rpt'")
        Threading.Thread.Sleep(400)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")


    End Sub

End Class
