' Imports a milk-purchase spreadsheet into the DAO database, reading the first worksheet of the
' workbook at the path in txtPath through late-bound Excel automation. Each data row yields one
' Voucher header and one Transaction1 detail record, both carrying the VoucherID from txtVoucherID
' and the party's AccountID and AccountName looked up by PartyCode. When GetPostBill returns "Y",
' a third credit entry is written to Tran for the same row. Excel is closed in a Finally block so
' the automation instance is released even when a row fails.
Imports MilkDiaryManagement.ModuleGlobalFunction
Imports MilkDiaryManagement.Module1
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb.OleDbCommandBuilder
Partial Public Class frmMilkPurchaseRegister
    Inherits System.Windows.Forms.Form


    Function GetImportEntries()
        Dim APP As Object
        Dim WB As Object
        Dim WS As Object
        Dim rs1 As DAO.Recordset
        Dim rs2 As DAO.Recordset
        Dim xlRow As Integer

        Dim DT As DataTable
        ' Late binding through CreateObject lets the code call the Excel object model without a
        ' compile-time reference, so every member call below is resolved at run time.
        APP = CreateObject("Excel.Application")
        Try
        With APP
            WB = .Workbooks.Open(txtPath.Text)

            WS = WB.worksheets(1)

            DT = New DataTable()
            DT.TableName = "Sheet1"

            With WS

                ' Row 1 is treated as headers. The loop ends at the first row whose column-1 value
                ' Val reads as zero, so a blank cell in column 1 ends the import even if rows
                ' follow it.
                xlRow = 2
                Do Until Val(.Cells(xlRow, 1).Value) = 0
                    ida()
                    rs1 = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
                    rs1.AddNew()
                    rs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                    rs1.Fields("TransactionType").Value = "Milk Purchase"
                    rs1.Fields("VchNo").Value = Val(.Cells(xlRow, 4).Value)
                    rs1.Fields("Date").Value = .Cells(xlRow, 1).Value.ToString

                    ' Single quotes in the party code are doubled so the value stays inside the
                    ' SQL literal. When no account matches, AccountID and AccountName are simply
                    ' left unset on the new record.
                    rs2 = cnDao.OpenRecordset("Select * From Account Where PartyCode Like '" & Replace(CStr(.Cells(xlRow, 5).Value), "'", "''") & "'")
                    If Not rs2.EOF Then
                        rs1.Fields("AccountID").Value = rs2.Fields("AccountID").Value
                        rs1.Fields("AccountName").Value = rs2.Fields("AccountName").Value
                    End If
                    rs2.Close()
                    ' The Transport field gets the import time of day, such as "03:15:42 PM", not
                    ' a value from the sheet.
                    rs1.Fields("Transport").Value = Format(Now, "hh:mm:ss tt")
                    ' Only an exact "M" maps to Morning; any other value, including a blank cell,
                    ' is stored as Evening.
                    If .Cells(xlRow, 2).Value = "M" Then
                        rs1.Fields("Shift").Value = "Morning"
                    Else
                        rs1.Fields("Shift").Value = "Evening"
                    End If
                    ' "BM" and "CM" are expanded, and any other milk-type code is stored exactly
                    ' as it appears in the sheet.
                    If .Cells(xlRow, 3).Value = "BM" Then
                        rs1.Fields("MilkType").Value = "Buffalo"
                    ElseIf .Cells(xlRow, 3).Value = "CM" Then
                        rs1.Fields("MilkType").Value = "Cow"
                    Else
                        rs1.Fields("MilkType").Value = .Cells(xlRow, 3).Value
                    End If
                    rs1.Fields("PartyCode").Value = .Cells(xlRow, 5).Value
                    rs1.Fields("OT16").Value = GetPostBill
                    rs1.Update()
                    rs1.Close()

                    rs1 = cnDao.OpenRecordset("Select * From Transaction1 Order By VoucherID")
                    rs1.AddNew()
                    rs1.Fields("Date").Value = .Cells(xlRow, 1).Value.ToString
                    rs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                    rs1.Fields("TransactionType").Value = "Milk Purchase"
                    rs1.Fields("VchNo").Value = Val(.Cells(xlRow, 4).Value)

                    rs2 = cnDao.OpenRecordset("Select * From Account Where PartyCode Like '" & Replace(CStr(.Cells(xlRow, 5).Value), "'", "''") & "'")
                    If Not rs2.EOF Then
                        rs1.Fields("AccountID").Value = rs2.Fields("AccountID").Value
                        rs1.Fields("AccountName").Value = rs2.Fields("AccountName").Value
                    End If
                    rs2.Close()


                    ' Columns 7 to 18 supply quantity, fat, CLR, SNF, rates, kilograms and
                    ' amounts. Column 18 is the row total that also feeds the ledger entry below.
                    rs1.Fields("Qty").Value = Val(.Cells(xlRow, 7).Value)
                    rs1.Fields("Subtotal").Value = Val(.Cells(xlRow, 18).Value)

                    If .Cells(xlRow, 2).Value = "M" Then
                        rs1.Fields("Shift").Value = "Morning"
                    Else
                        rs1.Fields("Shift").Value = "Evening"
                    End If
                    If .Cells(xlRow, 3).Value = "BM" Then
                        rs1.Fields("MilkType").Value = "Buffalo"
                    ElseIf .Cells(xlRow, 3).Value = "CM" Then
                        rs1.Fields("MilkType").Value = "Cow"
                    Else
                        rs1.Fields("MilkType").Value = .Cells(xlRow, 3).Value
                    End If
                    rs1.Fields("PartyCode").Value = .Cells(xlRow, 5).Value
                    rs1.Fields("FatPercentage").Value = Val(.Cells(xlRow, 8).Value)
                    rs1.Fields("CLRPercentage").Value = Val(.Cells(xlRow, 9).Value)
                    rs1.Fields("MilkRate").Value = Val(.Cells(xlRow, 11).Value)
                    ' SNFAddition and Milk6Percentage are always written as "0" for imported rows.
                    rs1.Fields("SNFAddition").Value = "0"
                    rs1.Fields("FatRate").Value = Val(.Cells(xlRow, 12).Value)

                    rs1.Fields("SNFRate").Value = Val(.Cells(xlRow, 13).Value)
                    rs1.Fields("SNFKg").Value = Val(.Cells(xlRow, 15).Value)
                    rs1.Fields("SNFAmt").Value = Val(.Cells(xlRow, 17).Value)
                    rs1.Fields("FatKg").Value = Val(.Cells(xlRow, 14).Value)
                    rs1.Fields("FatAmt").Value = Val(.Cells(xlRow, 16).Value)
                    rs1.Fields("SNFPercentage").Value = Val(.Cells(xlRow, 10).Value)
                    rs1.Fields("Milk6Percentage").Value = "0"
                    rs1.Fields("OT16").Value = GetPostBill
                    rs1.Update()
                    rs1.Close()

                    ' The ledger entry is written only when bills are posted, so an import with
                    ' GetPostBill other than "Y" leaves Tran untouched.
                    If GetPostBill = "Y" Then
                        rs1 = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
                        rs1.AddNew()
                        rs1.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                        rs1.Fields("TranType").Value = "Milk Purchase"
                        rs1.Fields("PartyCode").Value = .Cells(xlRow, 5).Value
                        ' Unlike the two records above, Tran receives the raw cell value here
                        ' rather than its ToString form.
                        rs1.Fields("Date").Value = .Cells(xlRow, 1).Value

                        rs2 = cnDao.OpenRecordset("Select * From Account Where PartyCode Like '" & Replace(CStr(.Cells(xlRow, 5).Value), "'", "''") & "'")
                        If Not rs2.EOF Then
                            rs1.Fields("AccountID").Value = rs2.Fields("AccountID").Value
                            rs1.Fields("AccountName").Value = rs2.Fields("AccountName").Value
                        End If
                        rs2.Close()
                        ' Amount keeps the total while Amount1 holds its negation, marked "C" for
                        ' credit; a total of 450 gives Amount 450 and Amount1 -450.
                        rs1.Fields("Amount").Value = Val(.Cells(xlRow, 18).Value)
                        rs1.Fields("Amount1").Value = -Val(.Cells(xlRow, 18).Value)
                        rs1.Fields("DC").Value = "C"
                        rs1.Fields("ON6").Value = Val(.Cells(xlRow, 4).Value)
                        rs1.Fields("OT20").Value = "Purchase"
                        ' For slip 12 with 10.5 litres, fat 6.2 and SNF 8.9, the narration reads
                        ' "Slip No. 12 Ltr: 10.5 FAT: 6.2 SNF: 8.9".
                        rs1.Fields("ShortNarration").Value = "Slip No. " & Val(.Cells(xlRow, 4).Value) & " Ltr: " & Val(.Cells(xlRow, 7).Value) & " FAT: " & Val(.Cells(xlRow, 8).Value) & " SNF: " & Val(.Cells(xlRow, 10).Value)
                        rs1.Update()
                        rs1.Close()
                    End If

                    xlRow = xlRow + 1
                Loop

            End With
        End With
        Finally
            ' WB is still Nothing if Workbooks.Open failed, hence the check. Passing False closes
            ' without saving, so the source file is never modified.
            If WB IsNot Nothing Then WB.Close(False)
            ' Quitting runs on both success and error, so Excel is not left open in the background
            ' after the import.
            APP.Quit()
        End Try

    End Function

End Class
