' Builds a per-account bonus report for the chosen date range, prints it, and posts the bonus
' amounts as journal vouchers. Lv1Load lists each matching account with purchase quantity, amount
' and computed bonus, and sums the three into totals. cmdPrint_Click copies the listed rows into
' the Printing table and launches Print.exe. cmdPost_Click writes one Voucher row and one Tran row
' for each checked account. Printing and posting read the list's sub-item positions, so Lv1Load
' must run first. ida and GetVchNo hand the next voucher numbers to posting through txtVoucherID
' and txtVchNo.
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.IO
Public Class frmBounsReport


    ''' <summary>
    ''' Shared DBNull value that ida and GetVchNo compare against with Is, so an empty Max() result
    ''' counts as 0.
    ''' </summary>
    Dim NULL As DBNull = DBNull.Value

    ''' <summary>
    ''' Sets both date pickers' allowed range from FinancialYear. With several rows the last row
    ''' read sets the bounds. On Error Resume Next ignores any row whose dates the picker rejects,
    ''' leaving the earlier bounds in place.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While Rs.EOF = False
            dtpFromDate.MinDate = Rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = Rs.Fields("EndDate").Value
            dtpToDate.MinDate = Rs.Fields("StartDate").Value
            dtpToDate.MaxDate = Rs.Fields("EndDate").Value
            Rs.MoveNext()
        Loop
        Call Rs.Close
    End Function

    ''' <summary>
    ''' Sets both pickers to today when the recordset reports exactly one record. Otherwise it sets
    ''' them to the latest Voucher date, or 0 when that date is null. Errors are ignored.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next
        Dim Rs As DAO.Recordset
        Dim Nullx As DBNull = DBNull.Value
        Rs = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
        With Rs
            If .RecordCount = 1 Then
                dtpFromDate.Value = Format(Now(), "dd-MM-yyyy")
                dtpToDate.Value = Format(Now(), "dd-MM-yyyy")
            Else
                dtpFromDate.Value = IIf(.Fields(0).Value Is Nullx, 0, .Fields(0).Value)
                dtpToDate.Value = IIf(.Fields(0).Value Is Nullx, 0, .Fields(0).Value)

            End If
        End With
        Call Rs.Close
    End Function


    ''' <summary>
    ''' Tests the lowest bit. For example, 6 And 1 = 0 gives True and 7 And 1 = 1 gives False. The
    ''' striping loops use it to alternate row colours.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function

    ''' <summary>
    ''' Colours even-indexed rows with c1 and odd-indexed rows with c2, so row 0 always gets c1.
    ''' </summary>
    Private Sub SetAlternateColor _
    (ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    Private Sub frmBounsReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmBounsReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        ' Column order fixes the sub-item indexes used elsewhere: item text holds AccountID, then
        ' 1 Code, 2 Name, 3 Qty, 4 purchase amount and 5 bonus. Printing, posting and the totals
        ' all read these positions.
        With Me.Lv1.Columns
            .Add("", 25)
            .Add("Code", 200)
            .Add("Name", 400)
            .Add("Qty", 120, HorizontalAlignment.Right)
            .Add("Prch Amt", 120, HorizontalAlignment.Right)
            .Add("Bouns Amt", 120, HorizontalAlignment.Right)
        End With


        For i As Integer = 0 To Me.Lv1.Items.Count - 1
            If isEven(i) Then
                Me.Lv1.Items(i).BackColor = Color.White
            Else
                Me.Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next

    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus in a fixed chain: from-date, to-date, search boxes, percentage,
    ''' then OK.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.dtpToDate.Focus()
        End If
    End Sub

    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged


    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSearch.Focus()
        End If
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.txtPercentage.Focus()
        End If
    End Sub
    Private Sub txtPercentage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercentage.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cmdOK.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Lv1Load()

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on every run. Any check marks the user changed are lost,
    ''' because each new row is checked by default.
    ''' </summary>
    Function Lv1Load()

        Dim x As ListViewItem
        Dim Nullx As DBNull = DBNull.Value
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        Dim PartyCode As String

        On Error GoTo err

        ' An empty party-code box matches every account with a code. Otherwise the text goes into
        ' a Like with no wildcard added, so it matches whole codes unless the user types
        ' wildcards. A null PartyCode is treated as 0.
        If txtSearch.Text = "" Then
            PartyCode = "PartyCode Is Not Null"
        Else
            PartyCode = "iif(IsNull(PartyCode),0,PartyCode) Like " & "'" & Replace(txtSearch.Text, "'", "''") & "'"
        End If


        ' Dates are written as #yyyy-MM-dd# so Jet reads them the same way whatever the regional
        ' settings. Only accounts with a 'Milk Purchase' row in the range are included. Name and
        ' mobile get a trailing * for a prefix match, and single quotes are doubled to keep the
        ' SQL literal intact.
        Rs = cnDao.OpenRecordset("Select * from Account Where AccountID IN " & _
                "(Select AccountID From Transaction1 Where (Date Between #" & _
                Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
                "#) " & _
                 "AND TransactionType = 'Milk Purchase') " & _
                 "  And " & PartyCode & _
                " And AccountName like '" & Replace(txtSearch1.Text, "'", "''") & "*' And mobile Like '" & Replace(txtSearch2.Text, "'", "''") & "*'" & _
                " Order by PartyCode")

        Lv1.Items.Clear()


        Do Until Rs.EOF

            x = Lv1.Items.Add(Rs.Fields("AccountID").Value)
            x.SubItems.Add(Rs.Fields("PartyCode").Value & "")
            x.SubItems.Add(Rs.Fields("AccountName").Value & "")
            ' Totals quantity and SubTotal over all of this account's Transaction1 rows in the
            ' range. This query does not filter on TransactionType.
            Rs1 = cnDao.OpenRecordset("Select Sum(Qty)as a ,Sum(SubTotal)as b From Transaction1 Where Date Between #" & _
            Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & _
            "#  And AccountID=" & Rs.Fields("AccountID").Value & "")

            If Rs1.EOF = False Then
                x.SubItems.Add(IIf(Rs1.Fields("a").Value Is Nullx, 0, Rs1.Fields("a").Value))
                x.SubItems.Add(Format(IIf(Rs1.Fields("b").Value Is Nullx, 0, Rs1.Fields("b").Value), "0.00"))
                ' Chooses how the bonus is worked out. With AnnualDR null or 0, it is purchase
                ' amount × the typed percentage / 100, so 5000 at 2 gives 100.00. With AnnualDR
                ' set and ON6 0, it is amount × AnnualDR / 100, so 5000 at 3 gives 150.00. With
                ' ON6 non-zero, it is quantity × AnnualDR, so 200 × 0.5 gives 100.00.
                If IIf(Rs.Fields("AnnualDR").Value Is Nullx, 0, Rs.Fields("AnnualDR").Value) = 0 Then
                    x.SubItems.Add(Format((IIf(Rs1.Fields("b").Value Is Nullx, 0, Rs1.Fields("b").Value) * Val(txtPercentage.Text)) / 100, "0.00"))
                Else
                    If IIf(Rs.Fields("ON6").Value Is Nullx, 0, Rs.Fields("ON6").Value) = 0 Then

                        x.SubItems.Add(Format((IIf(Rs1.Fields("b").Value Is Nullx, 0, Rs1.Fields("b").Value) * IIf(Rs.Fields("AnnualDR").Value Is Nullx, 0, Rs.Fields("AnnualDR").Value)) / 100, "0.00"))
                    Else
                        x.SubItems.Add(Format(IIf(Rs1.Fields("a").Value Is Nullx, 0, Rs1.Fields("a").Value) * IIf(Rs.Fields("AnnualDR").Value Is Nullx, 0, Rs.Fields("AnnualDR").Value), "0.00"))
                    End If
                End If

            End If

            Rs1.Close()

            ' New rows start checked, so posting right after loading posts every listed account.
            x.Checked = True
            Rs.MoveNext()
        Loop
        Call Rs.Close
        Dim i As Integer
        For i = 0 To Me.Lv1.Items.Count - 1
            If isEven(i) Then
                Me.Lv1.Items(i).BackColor = Color.White
            Else
                Me.Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next

        ' Totals are rebuilt by running Val sums over columns 3 to 5. Val reads the formatted
        ' "0.00" text back as a number.
        txtQty.Text = 0
        txtAmount.Text = 0
        txtBounsAmt.Text = 0

        For i = 0 To Me.Lv1.Items.Count - 1
            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items(i).SubItems(3).Text)
            txtAmount.Text = Val(txtAmount.Text) + Val(Lv1.Items(i).SubItems(4).Text)
            txtBounsAmt.Text = Val(txtBounsAmt.Text) + Val(Lv1.Items(i).SubItems(5).Text)
        Next
        Exit Function
' Reports the error, clears it with GoTo -1, then switches to Resume Next. That way closing a
' recordset that is not open cannot raise a second error.
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        On Error GoTo -1
        On Error Resume Next
        Rs.Close()
        Rs1.Close()
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the next VoucherID (the current maximum + 1, or 1 on an empty table) into txtVoucherID
    ''' for cmdPost_Click to read.
    ''' </summary>
    Public Function ida()
        Dim Rs As DAO.Recordset

        Rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If Not (Rs.EOF) Then
            txtVoucherID.Text = IIf(Rs.Fields(0).Value Is NULL, 0, Rs.Fields(0).Value) + 1
        End If
        Call Rs.Close
    End Function


    ''' <summary>
    ''' Puts the next voucher number, taken from the highest VchNo among 'Receipt' vouchers + 1,
    ''' into txtVchNo. Posting stores this number on its Journal entries.
    ''' </summary>
    Public Function GetVchNo()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Receipt')")
        If Not (Rs.EOF) Then
            txtVchNo.Text = IIf(Rs.Fields(0).Value Is NULL, 0, Rs.Fields(0).Value) + 1
        End If
        Call Rs.Close
    End Function


    Private Sub lblPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPost.Click
        fraPost.Visible = True
        dtpEntryDate.Focus()
    End Sub

    ''' <summary>
    ''' Clears the Printing table, then adds one row for every listed item, checked or not. Each row
    ''' carries the first Company record's details and the report title.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        On Error GoTo err
        cnDAOPrinting.Execute("Delete * From Printing")

        Rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")

        Rs1 = cnDao.OpenRecordset("Select * From [Company]")

        Dim i As Integer

        For i = 0 To Me.Lv1.Items.Count - 1
            With Rs
                .AddNew()
                .Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
                .Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
                .Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
                .Fields("T4").Value = Lv1.Items(i).SubItems(4).Text
                .Fields("T5").Value = Lv1.Items(i).SubItems(5).Text
                .Fields("T6").Value = Val(txtPercentage.Text)
                ' Stores the row index so the report can keep the on-screen order.
                .Fields("N1").Value = Val(i)
                .Fields("T16").Value = "BOUNS REPORT"
                .Fields("T17").Value = "From " & Format$(dtpFromDate.Value, "dd-MM-yyyy") & _
                                " To " & Format$(dtpToDate.Value, "dd-MM-yyyy")

                .Fields("C1").Value = Rs1.Fields("CompanyName").Value
                .Fields("C2").Value = Rs1.Fields("address").Value
                .Fields("C3").Value = Rs1.Fields("Address2").Value
                .Fields("C4").Value = Rs1.Fields("city").Value
                .Fields("C5").Value = Rs1.Fields("phone").Value
                .Fields("C6").Value = Rs1.Fields("mobile").Value
                .Update()

            End With
        Next
        Rs.Close()
        Rs1.Close()


        ' Updates OT7 in every Path row to the report file path, then starts Print.exe from the
        ' program folder after a 400 ms pause.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\BounsReport.rpt'")

        System.Threading.Thread.Sleep(400)
        System.Diagnostics.Process.Start(Application.StartupPath & "\" & "Print.exe")
        Exit Sub
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged

    End Sub

    Private Sub txtSearch_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtSearch1.Focus()
        End If
    End Sub

    Private Sub txtSearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtSearch2.Focus()
        End If
    End Sub

    Private Sub txtSearch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPercentage.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets every row's check mark to match the select-all box.
    ''' </summary>
    Private Sub chkSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.Click
        Dim i As Integer
        If chkSelectAll.Checked Then
            For i = 0 To Me.Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For i = 0 To Me.Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Posts each checked row as a Journal voucher dated with the entry date. The Voucher header
    ''' and the Tran line share VoucherID and carry the bonus from column 5. An error stops the
    ''' loop, but rows posted before it remain.
    ''' </summary>
    Private Sub cmdPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPost.Click
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        Dim Rs2 As DAO.Recordset
        On Error GoTo err

        Dim i As Integer
        For i = 0 To Me.Lv1.Items.Count - 1
            If Lv1.Items(i).Checked Then
                ' Skips an account that already has a Tran row marked 'Bouns' on the entry date,
                ' so clicking Post twice does not post twice.
                Rs1 = cnDao.OpenRecordset("Select * From Tran Where AccountID=" & Val(Lv1.Items(i).Text) & " And Date=#" & Format(dtpEntryDate.Value, "yyyy-MM-dd") & "# And OT20='Bouns'")
                If Rs1.EOF = True Then
                    ' Runs before each insert, so each posted row gets a fresh VoucherID and VchNo
                    ' read back from the text boxes.
                    ida()
                    GetVchNo()
                    Rs = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
                    Rs.AddNew()
                    Rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                    Rs.Fields("TransactionType").Value = "Journal"
                    Rs.Fields("VchNo").Value = Val(txtVchNo.Text)
                    ' The date is stored as dd-MMM-yy text, leaving the conversion to the Date
                    ' field.
                    Rs.Fields("Date").Value = Format$(dtpEntryDate.Value, "dd-MMM-yy")
                    Rs2 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(Lv1.Items(i).Text) & "")
                    If Rs2.EOF = False Then
                        Rs.Fields("AccountID").Value = Rs2.Fields("AccountID").Value

                        Rs.Fields("AccountName").Value = Rs2.Fields("AccountName").Value
                        Rs.Fields("PartyCode").Value = Rs2.Fields("PartyCode").Value
                    End If
                    Rs2.Close()

                    Rs.Fields("LongNarration").Value = "From " & Format$(dtpFromDate.Value, "dd-MM-yy") & _
                    " To " & Format$(dtpToDate.Value, "dd-MM-yy")
                    Rs.Fields("TotalAmount").Value = Val(Lv1.Items(i).SubItems(5).Text)

                    Rs.Update()
                    Rs.Close()

                    Rs = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
                    Rs.AddNew()
                    Rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                    Rs.Fields("TranType").Value = "Journal"
                    Rs.Fields("Date").Value = Format$(dtpEntryDate.Value, "dd-MMM-yy")
                    Rs2 = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(Lv1.Items(i).Text) & "")

                    If Rs2.EOF = False Then
                        Rs.Fields("AccountID").Value = Rs2.Fields("AccountID").Value
                        Rs.Fields("AccountName").Value = Rs2.Fields("AccountName").Value
                        Rs.Fields("PartyCode").Value = Rs2.Fields("PartyCode").Value
                    End If

                    Rs2.Close()
                    ' Amount holds the bonus and Amount1 holds its negative. With DC = "C", this
                    ' marks the line as a credit to the account.
                    Rs.Fields("Amount").Value = Val(Lv1.Items(i).SubItems(5).Text)
                    Rs.Fields("Amount1").Value = -Val(Lv1.Items(i).SubItems(5).Text)
                    Rs.Fields("DC").Value = "C"


                    Rs.Fields("ShortNarration").Value = "From " & Format$(dtpFromDate.Value, "dd-MM-yy") & _
                    " To " & Format$(dtpToDate.Value, "dd-MM-yy")

                    Rs.Fields("ON6").Value = Val(txtVchNo.Text)
                    ' This marker is what the duplicate check above searches for. Changing it
                    ' would let the same bonus post again.
                    Rs.Fields("OT20").Value = "Bouns"
                    Rs.Update()

                    Rs.Close()

                End If

            End If

        Next


        ' Appears whenever the loop finishes, including when every row was skipped or none was
        ' checked.
        MsgBox("Selected Entries Post", MsgBoxStyle.Information)
        Exit Sub
err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub dtpEntryDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEntryDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cmdPost.Focus()
        End If
    End Sub

    Private Sub dtpEntryDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEntryDate.ValueChanged

    End Sub

    ''' <summary>
    ''' Hides the posting panel and returns focus to the date range.
    ''' </summary>
    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        fraPost.Visible = False
        dtpToDate.Focus()
    End Sub
End Class
