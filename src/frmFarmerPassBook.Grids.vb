' Fills the passbook screen for one account and date range from the DAO database. Grid1 gets milk
' purchases and Grid2 gets milk sales, with one row per date and milk type, split into morning and
' other-shift columns. Each row comes from an outer query of distinct date/type pairs plus an
' inner per-shift aggregate query, while Qty and Amt carry that row's running totals. The grid
' totals then fill the purchase and sale boxes, and four more sums fill the payment, receipt,
' stock purchase and sale boxes. GetAccountBalance and the average rate come last, and any earlier
' error goes to a handler that shows a message and closes both recordsets.
Imports Microsoft.Office.Interop
Partial Public Class frmFarmerPassBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns no value of its own; its result is the grids, progress bar and text boxes it fills.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo Err1

        Dim AddItems As String
        ' rs walks the date/type pairs, and rsF is reused for each inner aggregate and later for
        ' the four sum queries, so each must be closed before rsF is reopened.
        Dim rsF, rs As DAO.Recordset

        ' Aggregates over null fields come back as DBNull, and every read below compares against
        ' this value to substitute 0.
        Dim NullX As DBNull = DBNull.Value

        ' Qty and Amt total a single grid row across its shifts and are zeroed after each row.
        Dim Qty As Double = 0
        Dim Amt As Double = 0

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0


        ' Grouping by Date and MilkType yields one record per distinct day and type, and the
        ' yyyy-MM-dd form inside # delimiters keeps the date literal independent of the machine's
        ' regional format.
        rs = cnDao.OpenRecordset("Select Date,MilkType From Transaction1 " & _
       "Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Purchase'" & _
       " And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & _
       Format(dtpToDate.Value, "yyyy-MM-dd") _
       & "# Group By Date,MilkType Order By Date")

        Grid1.Rows.Clear()
        ' DAO only knows the full RecordCount after the last record is visited, so the cursor is
        ' moved there and back; an empty set skips this and leaves Maximum at 0.
        If Not rs.EOF Then rs.MoveLast() : rs.MoveFirst()
        ProgressBar1.Maximum = rs.RecordCount
        Do While Not rs.EOF


            ' Rows.Add returns the new row index, held as a String in AddItems and converted back
            ' wherever it is used as a row index (the first row gives "0").
            AddItems = Grid1.Rows.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy") & "")

            ' Only "Cow" maps to CM; any other type is shown as BM.
            If rs.Fields("MilkType").Value = "Cow" Then
                Grid1.Rows(AddItems).Cells(1).Value = "CM"
            Else
                Grid1.Rows(AddItems).Cells(1).Value = "BM"
            End If


            ' Quantity, fat kg and subtotal are summed per shift, while fat %, rate, SNF % and CLR
            ' % are averaged. The milk type is re-quoted with doubled apostrophes so it can sit
            ' inside the string literal.
            rsF = cnDao.OpenRecordset("Select Shift,Sum(Qty)as Qty1,Avg(FatPercentage)as FatP1,Avg(MilkRate) as Rate1,Sum(FATKg)as FatKg1,Avg(SNFPercentage) as SNFP1,Avg(CLRPercentage)as CLRP1,Sum(Subtotal)as Sub1 " & _
             "From Transaction1 Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Purchase'" & _
               " And Date = #" & Format(rs.Fields("Date").Value, "yyyy-MM-dd") & "# And MilkType = '" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "' Group By Shift Order By Shift Desc")
            Do While Not rsF.EOF

                ' Morning fills cells 2-8 and every other shift fills cells 9-15; a second
                ' non-morning shift would overwrite 9-15 while still adding to Qty and Amt.
                If rsF.Fields("Shift").Value = "Morning" Then
                    Grid1.Rows(AddItems).Cells(2).Value = IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Grid1.Rows(AddItems).Cells(3).Value = IIf(rsF.Fields("FatP1").Value Is NullX, 0, rsF.Fields("FatP1").Value)
                    Grid1.Rows(AddItems).Cells(4).Value = IIf(rsF.Fields("Rate1").Value Is NullX, 0, rsF.Fields("Rate1").Value)
                    Grid1.Rows(AddItems).Cells(5).Value = IIf(rsF.Fields("FatKg1").Value Is NullX, 0, rsF.Fields("FatKg1").Value)
                    Grid1.Rows(AddItems).Cells(6).Value = IIf(rsF.Fields("SNFP1").Value Is NullX, 0, rsF.Fields("SNFP1").Value)
                    Grid1.Rows(AddItems).Cells(7).Value = IIf(rsF.Fields("CLRP1").Value Is NullX, 0, rsF.Fields("CLRP1").Value)
                    Grid1.Rows(AddItems).Cells(8).Value = IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                    ' Both shifts add into the same totals, e.g. morning 12.5 and evening 10 with
                    ' subtotals 450 and 360 give 22.50 and 810.00 in cells 16 and 17.
                    Qty = Val(Qty) + IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Amt = Val(Amt) + IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                Else

                    Grid1.Rows(AddItems).Cells(9).Value = IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Grid1.Rows(AddItems).Cells(10).Value = IIf(rsF.Fields("FatP1").Value Is NullX, 0, rsF.Fields("FatP1").Value)
                    Grid1.Rows(AddItems).Cells(11).Value = IIf(rsF.Fields("Rate1").Value Is NullX, 0, rsF.Fields("Rate1").Value)
                    Grid1.Rows(AddItems).Cells(12).Value = IIf(rsF.Fields("FatKg1").Value Is NullX, 0, rsF.Fields("FatKg1").Value)
                    Grid1.Rows(AddItems).Cells(13).Value = IIf(rsF.Fields("SNFP1").Value Is NullX, 0, rsF.Fields("SNFP1").Value)
                    Grid1.Rows(AddItems).Cells(14).Value = IIf(rsF.Fields("CLRP1").Value Is NullX, 0, rsF.Fields("CLRP1").Value)
                    Grid1.Rows(AddItems).Cells(15).Value = IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                    Qty = Val(Qty) + IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Amt = Val(Amt) + IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                End If
                rsF.MoveNext()

            Loop

            rsF.Close()

            ' Cells 16 and 17 hold the row totals that the summing loop below reads back.
            Grid1.Rows(AddItems).Cells(16).Value = Format(Val(Qty), "0.00")
            Grid1.Rows(AddItems).Cells(17).Value = Format(Val(Amt), "0.00")

            ' Zeroing here keeps one row's shifts from leaking into the next row's totals.
            Qty = 0
            Amt = 0

            rs.MoveNext()

            ProgressBar1.Value = ProgressBar1.Value + 1

        Loop
        rs.Close()

        ' The bar is hidden and re-shown so it restarts from zero for the sales pass.
        ProgressBar1.Visible = False

        Qty = 0
        Amt = 0

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0

        ' Same two-level pass as the purchase section, filtered on 'Milk Sale' and written to
        ' Grid2.
        rs = cnDao.OpenRecordset("Select Date,MilkType From Transaction1 " & _
       "Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Sale'" & _
       " And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & _
       Format(dtpToDate.Value, "yyyy-MM-dd") _
       & "# Group By Date,MilkType Order By Date")

        Grid2.Rows.Clear()
        If Not rs.EOF Then rs.MoveLast() : rs.MoveFirst()
        ProgressBar1.Maximum = rs.RecordCount
        Do While Not rs.EOF


            AddItems = Grid2.Rows.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy") & "")

            If rs.Fields("MilkType").Value = "Cow" Then
                Grid2.Rows(AddItems).Cells(1).Value = "CM"
            Else
                Grid2.Rows(AddItems).Cells(1).Value = "BM"
            End If

            ' Without wildcards, Like matches the same rows as equality. The sale layout has no
            ' CLR column, so morning uses cells 2-7, other shifts 8-13 and totals 14-15.
            rsF = cnDao.OpenRecordset("Select Shift,Sum(Qty)as Qty1,Avg(FatPercentage)as FatP1,Avg(MilkRate) as Rate1,Sum(FATKg)as FatKg1,Avg(SNFPercentage) as SNFP1,Avg(CLRPercentage)as CLRP1,Sum(Subtotal)as Sub1 " & _
            "From Transaction1 Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Sale'" & _
              " And Date = #" & Format(rs.Fields("Date").Value, "yyyy-MM-dd") & "# And MilkType Like '" & Replace(rs.Fields("MilkType").Value & "", "'", "''") & "' Group By Shift Order By Shift Desc")
            Do While Not rsF.EOF

                If rsF.Fields("Shift").Value = "Morning" Then
                    Grid2.Rows(AddItems).Cells(2).Value = IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Grid2.Rows(AddItems).Cells(3).Value = IIf(rsF.Fields("FatP1").Value Is NullX, 0, rsF.Fields("FatP1").Value)
                    Grid2.Rows(AddItems).Cells(4).Value = IIf(rsF.Fields("Rate1").Value Is NullX, 0, rsF.Fields("Rate1").Value)
                    Grid2.Rows(AddItems).Cells(5).Value = IIf(rsF.Fields("FatKg1").Value Is NullX, 0, rsF.Fields("FatKg1").Value)
                    Grid2.Rows(AddItems).Cells(6).Value = IIf(rsF.Fields("SNFP1").Value Is NullX, 0, rsF.Fields("SNFP1").Value)
                    Grid2.Rows(AddItems).Cells(7).Value = IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                    Qty = Val(Qty) + IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Amt = Val(Amt) + IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                Else

                    Grid2.Rows(AddItems).Cells(8).Value = IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Grid2.Rows(AddItems).Cells(9).Value = IIf(rsF.Fields("FatP1").Value Is NullX, 0, rsF.Fields("FatP1").Value)
                    Grid2.Rows(AddItems).Cells(10).Value = IIf(rsF.Fields("Rate1").Value Is NullX, 0, rsF.Fields("Rate1").Value)
                    Grid2.Rows(AddItems).Cells(11).Value = IIf(rsF.Fields("FatKg1").Value Is NullX, 0, rsF.Fields("FatKg1").Value)
                    Grid2.Rows(AddItems).Cells(12).Value = IIf(rsF.Fields("SNFP1").Value Is NullX, 0, rsF.Fields("SNFP1").Value)
                    Grid2.Rows(AddItems).Cells(13).Value = IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                    Qty = Val(Qty) + IIf(rsF.Fields("Qty1").Value Is NullX, 0, rsF.Fields("Qty1").Value)
                    Amt = Val(Amt) + IIf(rsF.Fields("Sub1").Value Is NullX, 0, rsF.Fields("Sub1").Value)

                End If
                rsF.MoveNext()

            Loop

            rsF.Close()

            Grid2.Rows(AddItems).Cells(14).Value = Format(Val(Qty), "0.00")
            Grid2.Rows(AddItems).Cells(15).Value = Format(Val(Amt), "0.00")

            Qty = 0
            Amt = 0

            rs.MoveNext()

            ProgressBar1.Value = ProgressBar1.Value + 1

        Loop
        rs.Close()

        ProgressBar1.Visible = False

        ' The boxes are reset so the loops below add onto 0 rather than the previous load's
        ' totals.
        txtTotal6.Text = 0 'Milk Purchase QTy
        txtTotal7.Text = 0 'Milk Purchase Amount
        txtTotal8.Text = 0 'Milk Sale QTy
        txtTotal9.Text = 0 'MilkSale Amount

        Dim j, i As Integer
        ' Each step parses the running "0.00" text with Val, adds the row's total cell and
        ' reformats, e.g. "22.50" plus 10 becomes "32.50".
        For j = 0 To Grid1.Rows.Count - 1
            txtTotal6.Text = Format(Val(txtTotal6.Text) + Val(Grid1.Rows(j).Cells(16).Value), "0.00")
            txtTotal7.Text = Format(Val(txtTotal7.Text) + Val(Grid1.Rows(j).Cells(17).Value), "0.00")
        Next

        For i = 0 To Grid2.Rows.Count - 1
            txtTotal8.Text = Format(Val(txtTotal8.Text) + Val(Grid2.Rows(i).Cells(14).Value), "0.00")
            txtTotal9.Text = Format(Val(txtTotal9.Text) + Val(Grid2.Rows(i).Cells(15).Value), "0.00")
        Next

        ' Payments are debit ('D') Tran entries of either payment type within the same inclusive
        ' date range.
        rsF = cnDao.OpenRecordset("Select Sum(Amount) as a from Tran " & _
          "Where (Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# AND #" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
          "#) AND DC='D' AND TranType IN('Combined Payment', 'Payment')  And AccountID = " & Val(txtAccountID.Text) & "")

        ' A Sum over no matching rows still returns one record holding null, which is shown as 0.
        If Not rsF.EOF Then
            txtTotal2.Text = IIf(rsF.Fields("a").Value Is NullX, 0, rsF.Fields("a").Value)
        End If
        rsF.Close()

        ' Receipts are credit ('C') entries of either receipt type.
        rsF = cnDao.OpenRecordset("Select Sum(Amount) as a from Tran " & _
          "Where (Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# AND #" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
          "#) AND DC='C' AND TranType IN('Combined Receipt', 'Receipt') And   AccountID = " & Val(txtAccountID.Text) & "")

        If Not rsF.EOF Then
            txtTotal3.Text = IIf(rsF.Fields("a").Value Is NullX, 0, rsF.Fields("a").Value)
        End If
        rsF.Close()

        ' Stock purchases come from the Transaction table rather than Transaction1, summing
        ' Subtotal for 'Purchase' entries.
        rsF = cnDao.OpenRecordset("Select Sum(Subtotal) as a from Transaction " & _
          "Where (Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# AND #" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
          "#)  AND TransactionType IN('Purchase') And   AccountID = " & Val(txtAccountID.Text) & "")

        If Not rsF.EOF Then
            txtStockPrch.Text = IIf(rsF.Fields("a").Value Is NullX, 0, rsF.Fields("a").Value)
        End If
        rsF.Close()

        ' Sales from the same table go into txtTotal1.
        rsF = cnDao.OpenRecordset("Select Sum(Subtotal) as a from Transaction " & _
          "Where (Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# AND #" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
          "#)  AND TransactionType IN('Sale') And   AccountID = " & Val(txtAccountID.Text) & "")

        If Not rsF.EOF Then
            txtTotal1.Text = IIf(rsF.Fields("a").Value Is NullX, 0, rsF.Fields("a").Value)
        End If
        rsF.Close()

        GetAccountBalance()

        ' From here errors are ignored, so the average-rate step cannot reach the Err1 handler.
        On Error Resume Next

        ' Average purchase rate is total amount over total quantity, e.g. 810 / 22.5 gives 36.00,
        ' and a zero quantity gives "0.00" instead of dividing.
        If Val(txtTotal6.Text) = 0 Then txtAverageRate.Text = "0.00" Else txtAverageRate.Text = Format(Val(txtTotal7.Text) / Val(txtTotal6.Text), "0.00")

        ' Exiting here keeps the normal path from falling into the handler.
        Err.Clear()
        Exit Function
Err1:
        ' Chr(13) puts the description on its own line in the message box.
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, MsgBoxStyle.Information, "")
        ' GoTo -1 clears the active error so Resume Next can take effect inside the handler,
        ' letting both Close calls run even if a recordset is already closed or never opened.
        On Error GoTo -1
        On Error Resume Next
        rsF.Close()
        rs.Close()
    End Function


End Class
