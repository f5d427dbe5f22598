' Builds a temporary Printing table for the farmer passbook report and then prints it. Data comes
' from the form's two grids, from transaction queries for the selected account and date range, and
' from the Company table. GetPrintRecord empties Printing and adds one row per Grid1 row (milk
' purchase), then one row per Grid2 row (milk sale). Each row repeats the header text, the form
' totals and the company details. Each row also gets a multi-line sales and purchase listing
' spread across the memo columns M2 to M7. After the report path and mobile number are stored in
' the Path table, the rows either go straight to a Crystal report or Print.exe is started.
' GetPrintRecordSlip runs the same path with a different report file.
Imports System.Management
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office
Imports System.Runtime.InteropServices


Partial Public Class frmFarmerPassBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rpt is appended directly to the application's startup folder, so it must begin with a
    ''' backslash. It is also written unescaped into an SQL string later, so it must not contain a
    ''' single quote. The function always ends by returning Nothing, so callers get no status from
    ''' it.
    ''' </summary>
    Function GetPrintRecord(Optional Rpt As String = "\FarmerPassBook.rpt")

        ' Clearing the staging table first means the report shows only rows written by this call,
        ' and rows from any earlier print are discarded.
        cnDAOPrinting.Execute("Delete * From Printing")

        ' This runs before any query below. Every query filters on Val(txtAccountID.Text), and Val
        ' turns empty or non-numeric text into 0.
        GetAccountID()

        Dim rsPrint As DAO.Recordset
        Dim rs As DAO.Recordset
        Dim rs1 As DAO.Recordset
        Dim rs2 As DAO.Recordset

        Dim i, j As Integer


        ' This single recordset receives every added row for both grids and stays open until both
        ' loops finish.
        rsPrint = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        ' Only the current record of Company is read, and the cursor is never moved. Every printed
        ' row therefore carries the same company details, and the code assumes at least one
        ' Company row exists.
        rs1 = cnDao.OpenRecordset("Select * From [Company]")

        Dim n As Integer = 0
        Dim dTotal, dGrandTotal As Double
        ' Because n is 0, the loop covers every row of Grid1, including row 0.
        For j = n To Grid1.RowCount - 1
            rsPrint.AddNew()
            ' Grid1 columns do not map in order: cells 2 to 6 go to N2 to N6, cells 8 to 12 go to
            ' N7 to N11, cell 7 goes to N12 and cell 14 goes to N13. So Grid1 needs at least 16
            ' cells per row. Val turns empty cells into 0.
            rsPrint.Fields("T1").Value = Grid1.Rows(j).Cells(0).Value
            rsPrint.Fields("T2").Value = Grid1.Rows(j).Cells(1).Value
            rsPrint.Fields("T5").Value = "MILK PURCHASE DETAILS"
            rsPrint.Fields("N2").Value = Val(Grid1.Rows(j).Cells(2).Value)
            rsPrint.Fields("N3").Value = Val(Grid1.Rows(j).Cells(3).Value)
            rsPrint.Fields("N4").Value = Val(Grid1.Rows(j).Cells(4).Value)
            rsPrint.Fields("N5").Value = Val(Grid1.Rows(j).Cells(5).Value)
            rsPrint.Fields("N6").Value = Val(Grid1.Rows(j).Cells(6).Value)
            rsPrint.Fields("N7").Value = Val(Grid1.Rows(j).Cells(8).Value)
            rsPrint.Fields("N8").Value = Val(Grid1.Rows(j).Cells(9).Value)
            rsPrint.Fields("N9").Value = Val(Grid1.Rows(j).Cells(10).Value)
            rsPrint.Fields("N10").Value = Val(Grid1.Rows(j).Cells(11).Value)
            rsPrint.Fields("N11").Value = Val(Grid1.Rows(j).Cells(12).Value)
            ' T3 and T4 receive Val results, so a cell holding "12.50" is stored as 12.5 rather
            ' than as the original text.
            rsPrint.Fields("T3").Value = Val(Grid1.Rows(j).Cells(13).Value)
            rsPrint.Fields("T4").Value = Val(Grid1.Rows(j).Cells(15).Value)
            rsPrint.Fields("N12").Value = Val(Grid1.Rows(j).Cells(7).Value)
            rsPrint.Fields("N13").Value = Val(Grid1.Rows(j).Cells(14).Value)
            ' N1 holds the zero-based grid row index. Grid2 restarts it at 0, so only T5 tells
            ' purchase rows from sale rows.
            rsPrint.Fields("N1").Value = Val(j)
            ' The header and totals are repeated on every row, so any single row carries
            ' everything the report header needs.
            rsPrint.Fields("T16").Value = "Statement of (" & txtPartyCode.Text & ") " & lblFarmerName.Text
            rsPrint.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            rsPrint.Fields("T18").Value = txtPartyCode.Text
            rsPrint.Fields("T19").Value = lblFarmerName.Text
            rsPrint.Fields("T20").Value = lblMobile.Text
            ' Totals are copied as text from the form boxes, in a non-sequential order (T22 from
            ' Total7, T23 from Total1, T28 from Total2). T31 and T34 both receive txtTotal9.
            rsPrint.Fields("T22").Value = txtTotal7.Text
            rsPrint.Fields("T23").Value = txtTotal1.Text
            rsPrint.Fields("T24").Value = txtTotal3.Text
            rsPrint.Fields("T25").Value = txtTotal4.Text
            rsPrint.Fields("T26").Value = txtTotal5.Text
            rsPrint.Fields("T27").Value = txtTotal6.Text
            rsPrint.Fields("T28").Value = txtTotal2.Text
            rsPrint.Fields("T29").Value = txtTotal8.Text
            rsPrint.Fields("T30").Value = txtAverageRate.Text
            rsPrint.Fields("T31").Value = txtTotal9.Text
            rsPrint.Fields("T34").Value = txtTotal9.Text
            rsPrint.Fields("T35").Value = txtStockPrch.Text
            ' This first Sale query only tests whether any sale exists in the range, to decide
            ' whether to add the section heading. The ordered query below reads the actual lines.
            ' Dates are sent as #yyyy-MM-dd# literals, and Between includes both end dates.
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Sale') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                ' M2 to M7 work as parallel columns. Every step appends Chr(13) to all six, so the
                ' nth line of each memo describes the same transaction. The header shows as a
                ' blank line in every column except M4, which gets the label.
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "-------SALES------"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13)
            End If
            rs.Close()
            ' The total is reset before each section, so the sales total never includes purchase
            ' amounts.
            dTotal = 0
            ' Ordering by VchNo and then ItemName groups each voucher's lines together in the
            ' listing.
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Sale') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "# Order By VchNo,ItemName")
            While rs.EOF = False
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13) & Format(rs.Fields("Date").Value, "dd-MM-yyyy")
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13) & rs.Fields("VchNo").Value
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & rs.Fields("ItemName").Value
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13) & rs.Fields("Qty").Value
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13) & rs.Fields("Price").Value
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & rs.Fields("SubTotal").Value
                ' This adds the sale subtotals for the Total Sale line. For example, subtotals of
                ' 120.5 and 80 make the total line show 200.5.
                dTotal = Val(dTotal) + rs.Fields("SubTotal").Value
                rs.MoveNext()
            End While
            rs.Close()
            ' The closing block is added only when the sum is non-zero. If sales exist but their
            ' subtotals add up to 0, the heading and lines print with no total or rule lines.
            If Val(dTotal) <> 0 Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                ' The block appends three aligned lines: a dashed rule under the amounts, the
                ' "Total Sale" label with its sum, and a double rule. Blank lines in the other
                ' columns keep the alignment.
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "--------"
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "Total Sale"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & Val(dTotal)
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "============"
            End If

            ' The purchase section follows the same pattern as the sales section: an existence
            ' check for the heading, an ordered listing, then a total block shown only when
            ' non-zero.
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Purchase') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "-------PURCHASE------"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13)
            End If
            rs.Close()
            ' Resetting here keeps the purchase total separate from the sales sum built just
            ' above.
            dTotal = 0
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Purchase') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "# Order By VchNo,ItemName")
            While rs.EOF = False
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13) & Format(rs.Fields("Date").Value, "dd-MM-yyyy")
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13) & rs.Fields("VchNo").Value
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & rs.Fields("ItemName").Value
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13) & rs.Fields("Qty").Value
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13) & rs.Fields("Price").Value
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & rs.Fields("SubTotal").Value
                dTotal = Val(dTotal) + rs.Fields("SubTotal").Value
                rs.MoveNext()
            End While
            rs.Close()
            ' As with sales, a purchase period whose subtotals add up to zero gets no total block.
            If Val(dTotal) <> 0 Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "--------"
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "Total Purchase"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & Val(dTotal)
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "============"
            End If
            ' These aggregates come from Transaction1 milk purchases, not from the Transaction
            ' table. The aliases ftkg and sngkg hold plain averages of the percentage columns, not
            ' weighted by quantity. For example, entries of 4.0% and 5.0% give 4.5 whatever the
            ' quantities were. An aggregate query without GROUP BY returns one row even when
            ' nothing matches.
            rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(FATKg)as f,Sum(SNFKg)as s,Avg(FatPercentage)as ftkg,Avg(SNFPercentage)as sngkg From Transaction1 Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                ' Appending "" stores each aggregate as text in the T fields.
                rsPrint.Fields("T21").Value = rs.Fields("a").Value & ""
                rsPrint.Fields("T32").Value = rs.Fields("f").Value & ""
                rsPrint.Fields("T33").Value = rs.Fields("s").Value & ""
                rsPrint.Fields("T36").Value = rs.Fields("ftkg").Value & ""
                rsPrint.Fields("T37").Value = rs.Fields("sngkg").Value & ""
            End If
            rs.Close()
            ' This sums Amount from Tran for the period where OT20 equals the literal shown. A row
            ' counts only if its stored OT20 text matches that literal exactly.
            rs = cnDao.OpenRecordset("Select Sum(Amount)as a From Tran Where AccountID=" & Val(txtAccountID.Text) & " And OT20 = 'Bouns' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("T38").Value = rs.Fields("a").Value & ""
            End If
            rs.Close()
            ' This overwrites the text T30 received earlier with its numeric Val. For example,
            ' "32.50" becomes 32.5, and empty text becomes 0.
            rsPrint.Fields("T30").Value = Val(txtAverageRate.Text)
            ' Company details are taken from rs1's current record, so they are the same on every
            ' staged row.
            rsPrint.Fields("c1").Value = rs1.Fields("CompanyName")
            rsPrint.Fields("c2").Value = rs1.Fields("address")
            rsPrint.Fields("c3").Value = rs1.Fields("Address2")
            rsPrint.Fields("c4").Value = rs1.Fields("city")
            rsPrint.Fields("c5").Value = rs1.Fields("phone")
            rsPrint.Fields("c6").Value = rs1.Fields("mobile")
            ' This commits the row built since AddNew, before the next iteration starts a new one.
            rsPrint.Update()
        Next

        ' Grid2 rows are staged the same way, labelled "MILK SALE DETAILS". The sales and purchase
        ' listings and the aggregates are rebuilt with identical queries, so they match the Grid1
        ' rows.
        For j = 0 To Grid2.RowCount - 1
            rsPrint.AddNew()
            rsPrint.Fields("T1").Value = Grid2.Rows(j).Cells(0).Value
            rsPrint.Fields("T2").Value = Grid2.Rows(j).Cells(1).Value
            rsPrint.Fields("T5").Value = "MILK SALE DETAILS"
            ' Unlike Grid1, Grid2 cells 2 to 11 map straight to N2 to N11, cells 12 and 13 go to
            ' T3 and T4, and N12 and N13 are left unset.
            rsPrint.Fields("N2").Value = Val(Grid2.Rows(j).Cells(2).Value)
            rsPrint.Fields("N3").Value = Val(Grid2.Rows(j).Cells(3).Value)
            rsPrint.Fields("N4").Value = Val(Grid2.Rows(j).Cells(4).Value)
            rsPrint.Fields("N5").Value = Val(Grid2.Rows(j).Cells(5).Value)
            rsPrint.Fields("N6").Value = Val(Grid2.Rows(j).Cells(6).Value)
            rsPrint.Fields("N7").Value = Val(Grid2.Rows(j).Cells(7).Value)
            rsPrint.Fields("N8").Value = Val(Grid2.Rows(j).Cells(8).Value)
            rsPrint.Fields("N9").Value = Val(Grid2.Rows(j).Cells(9).Value)
            rsPrint.Fields("N10").Value = Val(Grid2.Rows(j).Cells(10).Value)
            rsPrint.Fields("N11").Value = Val(Grid2.Rows(j).Cells(11).Value)
            rsPrint.Fields("T3").Value = Val(Grid2.Rows(j).Cells(12).Value)
            rsPrint.Fields("T4").Value = Val(Grid2.Rows(j).Cells(13).Value)
            ' The row index restarts at 0 for sale rows, so N1 values repeat across the two
            ' sections.
            rsPrint.Fields("N1").Value = Val(j)
            rsPrint.Fields("T16").Value = "Statement of (" & txtPartyCode.Text & ") " & lblFarmerName.Text
            rsPrint.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            rsPrint.Fields("T18").Value = txtPartyCode.Text
            rsPrint.Fields("T19").Value = lblFarmerName.Text
            rsPrint.Fields("T20").Value = lblMobile.Text
            rsPrint.Fields("T22").Value = txtTotal7.Text
            rsPrint.Fields("T23").Value = txtTotal1.Text
            rsPrint.Fields("T24").Value = txtTotal3.Text
            rsPrint.Fields("T25").Value = txtTotal4.Text
            rsPrint.Fields("T26").Value = txtTotal5.Text
            rsPrint.Fields("T27").Value = txtTotal6.Text
            rsPrint.Fields("T28").Value = txtTotal2.Text
            rsPrint.Fields("T29").Value = txtTotal8.Text
            rsPrint.Fields("T30").Value = txtAverageRate.Text
            rsPrint.Fields("T31").Value = txtTotal9.Text
            rsPrint.Fields("T34").Value = txtTotal9.Text
            rsPrint.Fields("T35").Value = txtStockPrch.Text
            ' This is the same existence check as in the Grid1 loop. It runs again for every Grid2
            ' row, so each row repeats the query cost.
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Sale') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "-------SALES------"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13)
            End If
            rs.Close()
            dTotal = 0
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Sale') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "# Order By VchNo,ItemName")
            While rs.EOF = False
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13) & Format(rs.Fields("Date").Value, "dd-MM-yyyy")
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13) & rs.Fields("VchNo").Value
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & rs.Fields("ItemName").Value
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13) & rs.Fields("Qty").Value
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13) & rs.Fields("Price").Value
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & rs.Fields("SubTotal").Value
                dTotal = Val(dTotal) + rs.Fields("SubTotal").Value
                rs.MoveNext()
            End While
            rs.Close()
            ' As in the purchase rows, the total block is added only when the sales sum is
            ' non-zero.
            If Val(dTotal) <> 0 Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "--------"
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "Total Sale"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & Val(dTotal)
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "============"
            End If

            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Purchase') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "-------PURCHASE------"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13)
            End If
            rs.Close()
            dTotal = 0
            rs = cnDao.OpenRecordset("Select * From Transaction Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType In ('Purchase') And Date Between  #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And# " & Format(dtpToDate.Value, "yyyy-MM-dd") & "# Order By VchNo,ItemName")
            While rs.EOF = False
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13) & Format(rs.Fields("Date").Value, "dd-MM-yyyy")
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13) & rs.Fields("VchNo").Value
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & rs.Fields("ItemName").Value
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13) & rs.Fields("Qty").Value
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13) & rs.Fields("Price").Value
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & rs.Fields("SubTotal").Value
                dTotal = Val(dTotal) + rs.Fields("SubTotal").Value
                rs.MoveNext()
            End While
            rs.Close()
            ' As above, the purchase total block is left out when the sum is zero.
            If Val(dTotal) <> 0 Then
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "--------"
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13) & "Total Purchase"
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & Val(dTotal)
                rsPrint.Fields("M2").Value = rsPrint.Fields("M2").Value & Chr(13)
                rsPrint.Fields("M3").Value = rsPrint.Fields("M3").Value & Chr(13)
                rsPrint.Fields("M4").Value = rsPrint.Fields("M4").Value & Chr(13)
                rsPrint.Fields("M5").Value = rsPrint.Fields("M5").Value & Chr(13)
                rsPrint.Fields("M6").Value = rsPrint.Fields("M6").Value & Chr(13)
                rsPrint.Fields("M7").Value = rsPrint.Fields("M7").Value & Chr(13) & "============"
            End If
            ' This still filters on 'Milk Purchase' for sale rows, so T21 and T32 to T37 hold the
            ' same values on every staged row.
            rs = cnDao.OpenRecordset("Select Sum(Qty)as a,Sum(FATKg)as f,Sum(SNFKg)as s,Avg(FatPercentage)as ftkg,Avg(SNFPercentage)as sngkg From Transaction1 Where AccountID=" & Val(txtAccountID.Text) & " And TransactionType = 'Milk Purchase' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("T21").Value = rs.Fields("a").Value & ""
                rsPrint.Fields("T32").Value = rs.Fields("f").Value & ""
                rsPrint.Fields("T33").Value = rs.Fields("s").Value & ""
                rsPrint.Fields("T36").Value = rs.Fields("ftkg").Value & ""
                rsPrint.Fields("T37").Value = rs.Fields("sngkg").Value & ""
            End If
            rs.Close()
            rs = cnDao.OpenRecordset("Select Sum(Amount)as a From Tran Where AccountID=" & Val(txtAccountID.Text) & " And OT20 = 'Bouns' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#")
            If rs.EOF = False Then
                rsPrint.Fields("T38").Value = rs.Fields("a").Value & ""
            End If
            rs.Close()
            ' As in the first loop, this replaces the text T30 received earlier with its numeric
            ' value.
            rsPrint.Fields("T30").Value = Val(txtAverageRate.Text)
            rsPrint.Fields("c1").Value = rs1.Fields("CompanyName")
            rsPrint.Fields("c2").Value = rs1.Fields("address")
            rsPrint.Fields("c3").Value = rs1.Fields("Address2")
            rsPrint.Fields("c4").Value = rs1.Fields("city")
            rsPrint.Fields("c5").Value = rs1.Fields("phone")
            rsPrint.Fields("c6").Value = rs1.Fields("mobile")
            rsPrint.Update()
        Next
        ' Both recordsets are closed after all rows are committed and before either print route
        ' reads the Printing table.
        rsPrint.Close()
        rs1.Close()
        ' There is no WHERE clause, so every row of Path gets these values. Single quotes in the
        ' mobile text are doubled to keep the SQL literal intact, but Rpt is inserted as given.
        cnDAOPrinting.Execute("Update Path Set OT7='" & Rpt & "',OT11='" & Replace(lblMobile.Text, "'", "''") & "'")
        ' When checked, the report is printed in-process through Crystal. Otherwise Print.exe is
        ' started.
        If chkDirectPrint.Checked = True Then
            ' A fresh recordset over Printing supplies the rows just written as the report's data
            ' source.
            rs2 = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
            Crystal = New CRAXDRT.Application
            Report = Crystal.OpenReport(System.Windows.Forms.Application.StartupPath & Rpt)
            Report.Database.SetDataSource(rs2)
            ' Discarding saved data makes the report render from the staging rows rather than from
            ' any data stored in the report file.
            Report.DiscardSavedData()
            ' This prints one copy without showing a print dialog.
            Report.PrintOut(False, 1)
            rs2.Close()
            ' Both shared references are cleared after printing, so the next call creates a new
            ' Crystal application object.
            Report = Nothing
            Crystal = Nothing

        Else
            ' The code pauses 400 ms and then starts Print.exe from the startup folder.
            ' Process.Start returns without waiting for the program to finish.
            Threading.Thread.Sleep(400)
            Process.Start(System.Windows.Forms.Application.StartupPath & "\Print.exe")
        End If
        ' The result is always Nothing.
        GetPrintRecord = Nothing
    End Function
    ''' <summary>
    ''' This runs the whole staging and printing path unchanged, but with the slip report file in
    ''' place of the default passbook report.
    ''' </summary>
    Function GetPrintRecordSlip()
        Return GetPrintRecord("\FarmerPassBookSlip.rpt")
    End Function

End Class
