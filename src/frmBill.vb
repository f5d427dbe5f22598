' This form lists one voucher's milk collection entries in a list view, filtered by milk type and
' shift, and prints them as a bill. Search fills Lv1 from the Transaction table. GetPrintRecord
' then rebuilds the Printing table from Lv1's rows, adding header text, account details, balance,
' payments and company details. Printing runs either in-process through a Crystal report bound to
' Printing, or by storing the report path in the Path table and launching Print.exe. Delete
' removes the voucher's rows, resets a flag on each listed ID and clears the form.
Imports System.Threading

Public Class frmBill
    ''' <summary>
    ''' Report objects reused by both in-process print routines; each print replaces them with a
    ''' fresh application and report.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' The voucher's rows go from Tran, Voucher and Transaction, keyed by txtVoucherID; Val
        ' turns non-numeric text into 0.
        If MsgBox("Are you sure to delete this entry", vbQuestion + vbYesNo, "Confirm Delete") = MsgBoxResult.Yes Then
            cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            cnDao.Execute("Delete * From [Transaction] Where [VoucherID]=" & Val(txtVoucherID.Text) & "")
            Dim i As Integer
            ' Column 0 holds each row's ON1 value; it is used as a VoucherID, and OT16 is set back
            ' to 'N' (and ON16 to 0 in Voucher) for that ID.
            For i = 0 To Lv1.Items.Count - 1

                cnDao.Execute("Update Transaction1 Set OT16 = 'N' Where VoucherID=" & Val(Lv1.Items(i).SubItems(0).Text) & "")
                cnDao.Execute("Update Voucher Set OT16 = 'N',ON16=0 Where VoucherID=" & Val(Lv1.Items(i).SubItems(0).Text) & "")
            Next
            MsgBox("Voucher Deleted.", vbInformation, "")
            Clean()
        End If

    End Sub
    ''' <summary>
    ''' Resets the list and the filter and total text boxes; txtVoucherID, txtAccountID, the labels,
    ''' date pickers and combos keep their values.
    ''' </summary>
    Function Clean()
        Lv1.Items.Clear()
        txtFromDate.Text = ""
        txtToDate.Text = ""
        txtPartyCode.Text = ""
        txtV1.Text = ""
        txtV2.Text = ""
        txtSubtotal.Text = ""
        txtVchNo.Text = ""
    End Function

    Private Sub cmdDirectPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDirectPrint.Click
        ' Records the report name in Path.OT7 and refills Printing before the external program
        ' starts; the 400 ms pause separates the table writes from the launch.
        cnDAOPrinting.Execute("Update Path Set OT7='\FarmerBill.rpt'")
        GetPrintRecord()
        Thread.Sleep(400)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub

    ''' <summary>
    ''' Printing must be refilled first, since the report takes that table as its data source.
    ''' DiscardSavedData drops any data saved in the .rpt file, and PrintOut(False, 1) prints one
    ''' copy without a dialog.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        GetPrintRecord()
        Dim rst As DAO.Recordset
        rst = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")
        Crystal = New CRAXDRT.Application
        Report = Crystal.OpenReport(Application.StartupPath & "\FarmerBill.rpt")
        Report.Database.SetDataSource(rst)
        Report.DiscardSavedData()
        Report.PrintOut(False, 1)
        rst.Close()
    End Sub

    ''' <summary>
    ''' Repeats the cmdPrint steps: refill Printing, bind it to FarmerBill.rpt, print one copy
    ''' without prompting.
    ''' </summary>
    Function GetDirectPrint1()
        GetPrintRecord()
        Dim rst As DAO.Recordset
        rst = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")

        Crystal = New CRAXDRT.Application
        Report = Crystal.OpenReport(Application.StartupPath & "\FarmerBill.rpt")
        Report.Database.SetDataSource(rst)
        Report.DiscardSavedData()
        Report.PrintOut(False, 1)
        rst.Close()

    End Function
    Private Sub frmBill_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Left = 0
        Me.Top = 0

        lblFarmerName.BackColor = Color.White
        lblMobile.BackColor = Color.White

        ' Column order fixes the SubItems indexes used elsewhere: 0 ID (width 0, so hidden), 1
        ' Date, 2 Entry No., 3 Shift, 4 Type, 5 Litre, 6 Fat %, 7 Fat Kg, 8 CLR, 9 SNF, 10 Rate,
        ' 11 Amount. Lv1Load must add sub-items in this same order.
        With Lv1.Columns
            .Add("ID", 0)
            .Add("Date", 80)
            .Add("Entry No.", 80)
            .Add("Shift", 90)
            .Add("Type", 90)
            .Add("Litre", 90, HorizontalAlignment.Right)
            .Add("Fat %", 90, HorizontalAlignment.Right)
            .Add("Fat Kg", 90, HorizontalAlignment.Center)
            .Add("CLR", 90, HorizontalAlignment.Center)
            .Add("SNF", 90, HorizontalAlignment.Center)
            .Add("Rate", 100, HorizontalAlignment.Right)
            .Add("Amount", 120, HorizontalAlignment.Right)
        End With

        ' Index 0 is the choice that Lv1Load turns into an "Is Not Null" filter, so every shift
        ' and milk type is listed.
        cboShift.SelectedIndex = 0
        cboMilkType.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Sums Litre (index 5) into txtV1, Fat Kg (7) into txtV2 and Amount (11) into txtSubtotal
    ''' through Val. Rows showing "10.5" and "4" litres give txtV1 = 14.5.
    ''' </summary>
    Function TotAmt()
        txtV1.Text = 0
        txtV2.Text = 0
        txtSubtotal.Text = 0
        For i As Integer = 0 To Lv1.Items.Count - 1
            txtV1.Text = Val(txtV1.Text) + Val(Lv1.Items(i).SubItems(5).Text)
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(i).SubItems(7).Text)
            txtSubtotal.Text = Val(txtSubtotal.Text) + Val(Lv1.Items(i).SubItems(11).Text)
        Next

    End Function
    Function GetPrintRecord()
        ' Emptying Printing first leaves only this bill's rows. Each list row becomes one Printing
        ' row, with the header fields repeated on every row.
        cnDAOPrinting.Execute("Delete * From Printing")
        Dim AC1 As Double
        AC1 = 0
        Dim rs1, rs, rs2 As DAO.Recordset
        rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        ' The first Company record supplies c1–c6 on every printed row.
        rs2 = cnDao.OpenRecordset("Select * From [Company]")

        For i As Integer = 0 To Lv1.Items.Count - 1
            rs.AddNew()

            rs.Fields("T1").Value = Format(dtpDate.Value, "dd-MM-yyyy")
            rs.Fields("T2").Value = txtVchNo.Text
            rs.Fields("T3").Value = txtPartyCode.Text
            rs.Fields("T4").Value = lblFarmerName.Text
            rs.Fields("T5").Value = lblMobile.Text

            rs.Fields("T6").Value = Lv1.Items(i).SubItems(1).Text
            rs.Fields("T7").Value = Lv1.Items(i).SubItems(3).Text
            rs.Fields("T8").Value = Lv1.Items(i).SubItems(2).Text
            rs.Fields("T9").Value = Lv1.Items(i).SubItems(4).Text

            rs.Fields("T12").Value = txtFromDate.Text
            rs.Fields("T13").Value = txtToDate.Text
            rs.Fields("T31").Value = txtFromDate.Text & " To " & txtToDate.Text

            ' The account lookup runs inside the loop, but it depends only on txtAccountID, so
            ' T15–T17 match on every row.
            rs1 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(txtAccountID.Text) & "")
            If Not rs1.EOF Then
                rs.Fields("T15").Value = rs1.Fields("mobile").Value & ""
                rs.Fields("T16").Value = rs1.Fields("address").Value & ""
                rs.Fields("T17").Value = rs1.Fields("city").Value & ""
            End If
            rs1.Close()
            ' A positive balance prints as Dr.; zero or negative prints as Cr. with the sign
            ' flipped. For example, -250 gives "(Bal. = 250.00 Cr.)" and 0 gives "(Bal. = 0.00
            ' Cr.)".
            AC1 = GetTempAccountBal(Val(txtAccountID.Text), Format(dtpDate.Value, "dd-MMM-yy"))
            If Val(AC1) > 0.0 Then
                rs.Fields("T20").Value = "(Bal. = " & Format(Val(AC1), "0.00") & " Dr.)"
            Else
                rs.Fields("T20").Value = "(Bal. = " & Format(-Val(AC1), "0.00") & " Cr.)"
            End If
            ' Sums Payment vouchers for the account between the two date pickers, written as
            ' Access # date literals. Between includes both ends. These pickers are separate from
            ' the txtFromDate/txtToDate text copied into T12 and T13.
            rs1 = cnDao.OpenRecordset("Select Sum(TotalAmount)as a From Voucher Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And  AccountID=" & Val(txtAccountID.Text) & " And TransactionType='Payment'")
            If Not rs1.EOF Then
                rs.Fields("N20").Value = IIf(rs1.Fields("a").Value Is NULL, 0, rs1.Fields("a").Value)
            End If
            rs1.Close()

            ' The numeric fields do not follow column order: N3 Litre, N4 Fat %, N5 CLR, N8 Fat
            ' Kg, N7 SNF, N6 Rate, N9 Amount. The report must read them by these names.
            rs.Fields("N1").Value = Val(txtVoucherID.Text)
            rs.Fields("N2").Value = Val(txtPartyCode.Text)
            rs.Fields("N3").Value = Val(Lv1.Items(i).SubItems(5).Text)
            rs.Fields("N4").Value = Val(Lv1.Items(i).SubItems(6).Text)
            rs.Fields("N5").Value = Val(Lv1.Items(i).SubItems(8).Text)
            rs.Fields("N8").Value = Val(Lv1.Items(i).SubItems(7).Text)
            rs.Fields("N7").Value = Val(Lv1.Items(i).SubItems(9).Text)
            rs.Fields("N6").Value = Val(Lv1.Items(i).SubItems(10).Text)
            rs.Fields("N9").Value = Val(Lv1.Items(i).SubItems(11).Text)

            rs.Fields("c1").Value = rs2.Fields("CompanyName")
            rs.Fields("c2").Value = rs2.Fields("address")
            rs.Fields("c3").Value = rs2.Fields("Address2")
            rs.Fields("c4").Value = rs2.Fields("city")
            rs.Fields("c5").Value = rs2.Fields("phone")
            rs.Fields("c6").Value = rs2.Fields("mobile")
            rs.Update()
        Next
        rs.Close()
        rs2.Close()
    End Function
    Function Lv1Load()

        ' Any failure below shows the error number and description, then closes the recordset if
        ' it was opened.
        On Error GoTo MyErrorHandler
        Dim li As ListViewItem
        Dim NullValue As DBNull = DBNull.Value
        Dim rs As DAO.Recordset

        Dim milkTypeFilter, shiftFilter As String
        ' Index 0 allows any non-null milk type, 1 Buffalo, 2 Cow. The same scheme maps the shift
        ' combo to Morning and Evening.
        If cboMilkType.SelectedIndex = 0 Then
            milkTypeFilter = "MilkType Is Not Null"
        Else
            If cboMilkType.SelectedIndex = 1 Then
                milkTypeFilter = "MilkType ='Buffalo'"
            Else
                If cboMilkType.SelectedIndex = 2 Then
                    milkTypeFilter = "MilkType ='Cow'"
                End If
            End If
        End If

        If cboShift.SelectedIndex = 0 Then
            shiftFilter = "Shift Is Not Null"
        Else
            If cboShift.SelectedIndex = 1 Then
                shiftFilter = "Shift ='Morning'"
            Else
                If cboShift.SelectedIndex = 2 Then
                    shiftFilter = "Shift ='Evening'"
                End If
            End If
        End If

        ' The filters are joined into the WHERE clause. Rows sort by OD1, VchNo, then Shift
        ' descending, so on the same date and entry, "Morning" lists before "Evening".
        rs = cnDao.OpenRecordset("Select * From Transaction Where VoucherID=" & Val(txtVoucherID.Text) & " And " & milkTypeFilter & " And " & shiftFilter & "  Order By OD1,VchNo,Shift Desc")
        Lv1.Items.Clear()
        While Not rs.EOF
            ' ON1 becomes the hidden column 0 text that cmdDelete later reads as a VoucherID.
            li = Lv1.Items.Add(rs.Fields("ON1").Value)
            li.SubItems.Add(Format(rs.Fields("OD1").Value, "dd-MM-yyyy"))
            li.SubItems.Add(rs.Fields("ON2").Value & "")
            li.SubItems.Add(rs.Fields("Shift").Value & "")
            li.SubItems.Add(rs.Fields("MilkType").Value & "")
            ' Null numeric fields show as 0. SNF, Rate and Amount are formatted to two decimals,
            ' so 35 shows as "35.00".
            li.SubItems.Add(IIf(rs.Fields("Qty").Value Is NullValue, 0, rs.Fields("Qty").Value))
            li.SubItems.Add(IIf(rs.Fields("FatPercentage").Value Is NullValue, 0, rs.Fields("FatPercentage").Value))
            li.SubItems.Add(IIf(rs.Fields("FatKg").Value Is NullValue, 0, rs.Fields("FatKg").Value))
            li.SubItems.Add(IIf(rs.Fields("CLRPercentage").Value Is NullValue, 0, rs.Fields("CLRPercentage").Value))
            li.SubItems.Add(Format(IIf(rs.Fields("SNFPercentage").Value Is NullValue, 0, rs.Fields("SNFPercentage").Value), "0.00"))
            li.SubItems.Add(Format(IIf(rs.Fields("MilkRate").Value Is NullValue, 0, rs.Fields("MilkRate").Value), "0.00"))
            li.SubItems.Add(Format(IIf(rs.Fields("Subtotal").Value Is NullValue, 0, rs.Fields("Subtotal").Value), "0.00"))

            rs.MoveNext()
        End While
        rs.Close()
        Exit Function
MyErrorHandler:
        MsgBox("Error " & Err.Number & Chr(13) & " " & Err.Description, vbInformation, "")
        If Not rs Is Nothing Then rs.Close()
    End Function
    ''' <summary>
    ''' Reloads the list from the current voucher ID and the selected shift and milk type filters.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Lv1Load()
    End Sub
End Class
