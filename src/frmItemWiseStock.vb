' Shows a running stock ledger for one item between two dates, reading and writing through DAO
' recordsets. On load the form builds the ListView columns, may relabel its controls from a
' language table, fills the item list, limits both date pickers to the financial-year range, and
' then sets them to the latest milk purchase voucher date. OK works out an opening balance from
' purchases minus sales before the From date. It then lists each transaction in the range with a
' running balance and fills the in and out totals. Print copies those listed rows, the totals and
' the company details into a Printing table and then starts an external print program. The Enter
' key moves focus from the item box to From, then To, then OK, and Escape closes the form.
Imports DAO

Public Class frmItemWiseStock

    ''' <summary>
    ''' Refills the item combo with every item name, sorted, so it can be called again to refresh
    ''' the list.
    ''' </summary>
    Public Function LoadAllItem()

        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("Select * From Items Order By ItemName")

        cboItemName.Items.Clear()

        Do Until rs.EOF

            ' Appending an empty string turns a Null name into text, so Add never receives DBNull.
            cboItemName.Items.Add(rs.Fields("ItemName").Value & "")

            ' Set on each pass, but the result is that the first item is selected when any row
            ' exists; with no rows the cleared combo keeps no selection.
            cboItemName.SelectedIndex = 0

            rs.MoveNext()

        Loop

        rs.Close()

    End Function

    Private Sub frmItemWiseStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmItemWiseStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)

        With Lv1.Columns

            ' Column order must stay as it is, because cmdOK_Click, cmdPrint_Click and
            ' GetlblUnicode address SubItems and Columns by index 0 to 6. A width of 0 hides the
            ' VoucherID while it still serves as the item text.
            .Add("ID", 0)
            .Add("Date", 100)
            .Add("Type", 100)
            .Add("Name", 350)
            .Add("Prch Qty", 150, HorizontalAlignment.Right)
            .Add("Sale Qty", 150, HorizontalAlignment.Right)
            .Add("Balance Qty", 150, HorizontalAlignment.Right)

        End With

        If GetLanguageName <> "English" Then

            GetlblUnicode()

        End If

        LoadAllItem()

        ' Must run before maxdaterecord, because a Value outside MinDate and MaxDate raises an
        ' error, and that call would then skip the assignment silently.
        datepickaa()
        maxdaterecord()

    End Sub

    Public Function datepickaa()
        ' Any failure here is skipped, leaving the pickers with whatever limits were already set.
        On Error Resume Next

        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")

        ' With more than one financial-year row, each pass overwrites the limits, so the last row
        ' read wins.
        Do Until rs.EOF

            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value

            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value

            rs.MoveNext()

        Loop

        rs.Close()

        Return Nothing

    End Function

    Public Function maxdaterecord()
        ' Errors are ignored, so a date outside the picker limits leaves that picker unchanged.
        On Error Resume Next

        Dim rs As DAO.Recordset
        Dim nulldate As DBNull = DBNull.Value

        rs = cnDao.OpenRecordset("Select Max(Date) From [Voucher] Where TransactionType In ('Milk Purchase')")

        With rs

            ' Max over no matching rows returns Null, and DBNull.Value is a single shared
            ' instance, so the Is test detects it; both pickers then fall back to today.
            If rs.Fields(0).Value Is nulldate Then

                dtpFromDate.Value = Today
                dtpToDate.Value = Today

            Else

                dtpFromDate.Value = IIf(rs.Fields(0).Value Is nulldate, 0, rs.Fields(0).Value)
                dtpToDate.Value = IIf(rs.Fields(0).Value Is nulldate, 0, rs.Fields(0).Value)

            End If

        End With

        rs.Close()

        Return Nothing

    End Function

    Private Sub cboItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboItemName.GotFocus

        cboItemName.DroppedDown = True
        cboItemName.BackColor = Color.White

    End Sub

    Private Sub cboItemName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboItemName.KeyDown

        If e.KeyCode = Keys.Enter Then
            dtpFromDate.Focus()
        End If

    End Sub

    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown

        If e.KeyCode = Keys.Enter Then
            dtpToDate.Focus()
        End If

    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown

        If e.KeyCode = Keys.Enter Then
            cmdOK.Focus()
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Any error jumps to L0, which reports it and closes the open recordset.
        On Error GoTo L0

        Dim rs As DAO.Recordset
        Dim LItem As ListViewItem
        Dim nulldate As DBNull = DBNull.Value
        Dim i As Integer
        Dim j As Integer
        Dim Balance As Double = 0

        ' Sums Qty for Purchase rows of the item dated strictly before From, which gives the
        ' purchases half of the opening stock. Single quotes are doubled so the name stays inside
        ' the string literal. Because Jet's Like is used, pattern characters in an item name act
        ' as wildcards.
        rs = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date < #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And ItemName Like '" & Replace(Me.cboItemName.Text, "'", "''") & "' And TransactionType ='Purchase'")

        ' A Sum over no rows is Null, and this turns it into 0.
        Balance = IIf(rs.Fields("a").Value Is nulldate, 0, rs.Fields("a").Value)

        rs.Close()

        rs = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date < #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And ItemName Like '" & Replace(Me.cboItemName.Text, "'", "''") & "' And TransactionType ='Sale'")

        ' Example: 120 purchased and 45 sold before From gives an opening stock of 75.
        Balance = Val(Balance) - IIf(rs.Fields("a").Value Is nulldate, 0, rs.Fields("a").Value)

        rs.Close()

        Me.txtOpStock.Text = Val(Balance)

        ' Between includes both end dates. This query has no type filter, so every row is listed,
        ' and the order by date, type and voucher number sets the order in which the running
        ' balance builds up.
        rs = cnDao.OpenRecordset("Select * From Transaction Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And ItemName LIke '" & Replace(Me.cboItemName.Text, "'", "''") & "' Order By Date,TransactionType,VchNo")
        Lv1.Items.Clear()

        Do Until rs.EOF

            LItem = Lv1.Items.Add(rs.Fields("VoucherID").Value)
            LItem.SubItems.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy") & "")
            LItem.SubItems.Add(rs.Fields("TransactionType").Value & "")
            ' Name column reads as PartyCode-AccountName, then the first character of Shift in
            ' brackets, then the price.
            LItem.SubItems.Add(rs.Fields("PartyCode").Value & "-" & rs.Fields("AccountName").Value & " " & "(" & Mid(rs.Fields("Shift").Value, 1, 1) & ")" & " Price : " & rs.Fields("Price").Value & "/-")

            ' Only Purchase adds stock, and every other type falls to the Else branch and is
            ' subtracted. Example: opening 75, then a purchase of 30 gives 105, then a sale of 20
            ' gives 85.
            If rs.Fields("TransactionType").Value = "Purchase" Then

                LItem.SubItems.Add(IIf(rs.Fields("Qty").Value Is nulldate, 0, rs.Fields("Qty").Value))
                Balance = Val(Balance) + IIf(rs.Fields("Qty").Value Is nulldate, 0, rs.Fields("Qty").Value)
                LItem.SubItems.Add("")

            Else

                LItem.SubItems.Add("")
                LItem.SubItems.Add(IIf(rs.Fields("Qty").Value Is nulldate, 0, rs.Fields("Qty").Value))
                Balance = Val(Balance) - IIf(rs.Fields("Qty").Value Is nulldate, 0, rs.Fields("Qty").Value)

            End If

            ' The balance after this row, so the last row's value equals the closing balance.
            LItem.SubItems.Add(Val(Balance))

            rs.MoveNext()

        Loop

        rs.Close()

        txtBalance.Text = Val(Balance)

        ' Shades rows in turn, white for even indexes and AliceBlue for odd ones.
        For i = 0 To Lv1.Items.Count - 1

            If isEven(i) = True Then

                Lv1.Items(i).BackColor = Color.White

            Else

                Lv1.Items(i).BackColor = Color.AliceBlue

            End If

        Next

        ' Totals come from the displayed columns 4 and 5. A blank cell gives Val("") = 0, so each
        ' row counts toward one total only. The opening stock is not in either total, so closing
        ' equals opening plus in minus out.
        txtTotalIn.Text = 0
        txtTotalOut.Text = 0

        For j = 0 To Lv1.Items.Count - 1

            txtTotalIn.Text = Val(txtTotalIn.Text) + Val(Lv1.Items(j).SubItems(4).Text)
            txtTotalOut.Text = Val(txtTotalOut.Text) + Val(Lv1.Items(j).SubItems(5).Text)

        Next

        Exit Sub

L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        ' Clears the active error so the Resume Next below takes effect, and a second failure
        ' while closing is then ignored.
        On Error GoTo -1
        On Error Resume Next
        rs.Close()

    End Sub

    Private Function isEven(ByVal numToCheck As Integer) As Boolean

        ' Tests the lowest bit, which also works for negative values; -3 And 1 is 1, so -3 is odd.
        Return ((numToCheck And 1) = 0)

    End Function

    ''' <summary>
    ''' Gives rows with an even index colour c1 and rows with an odd index colour c2.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)

        For i As Integer = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next

    End Sub

    Private Sub cboItemName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItemName.SelectedIndexChanged

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Prints what the ListView currently shows, so OK must have run first; an empty list writes no
    ''' rows.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        On Error GoTo L0

        Dim rsPrint As DAO.Recordset
        Dim rsFirm As DAO.Recordset

        Dim i As Integer

        ' Clears earlier print rows so the report holds only this run.
        cnDAOPrinting.Execute("Delete * From Printing")

        rsPrint = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        ' Only the current Company record is read, with no MoveNext, so every printed row carries
        ' the same firm details; an empty Company table raises an error that goes to L0.
        rsFirm = cnDao.OpenRecordset("Select * From [Company]")

        For i = 0 To Lv1.Items.Count - 1

            rsPrint.AddNew()

            rsPrint.Fields("T1").Value = Lv1.Items(i).SubItems(1).Text
            rsPrint.Fields("T2").Value = Lv1.Items(i).SubItems(2).Text
            rsPrint.Fields("T3").Value = Lv1.Items(i).SubItems(3).Text
            rsPrint.Fields("T4").Value = Lv1.Items(i).SubItems(4).Text
            rsPrint.Fields("T5").Value = Lv1.Items(i).SubItems(5).Text
            rsPrint.Fields("T7").Value = Lv1.Items(i).SubItems(6).Text

            rsPrint.Fields("T23").Value = "Date"
            rsPrint.Fields("T24").Value = "Type"
            rsPrint.Fields("T25").Value = "Particulars"
            rsPrint.Fields("T26").Value = "Prch Qty"
            rsPrint.Fields("T27").Value = "Sale Qty"
            rsPrint.Fields("T28").Value = "Balance"

            ' Header and footer values are repeated on every row because the print table is flat.
            rsPrint.Fields("T8").Value = "Op. Bal. = " & txtOpStock.Text
            rsPrint.Fields("T9").Value = txtTotalIn.Text
            rsPrint.Fields("T10").Value = txtTotalOut.Text
            rsPrint.Fields("T11").Value = txtBalance.Text
            rsPrint.Fields("T16").Value = cboItemName.Text
            rsPrint.Fields("N1").Value = Val(i)
            rsPrint.Fields("T17").Value = "From " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")

            rsPrint.Fields("c1").Value = rsFirm.Fields("CompanyName")
            rsPrint.Fields("c2").Value = rsFirm.Fields("address")
            rsPrint.Fields("c3").Value = rsFirm.Fields("Address2")
            rsPrint.Fields("c4").Value = rsFirm.Fields("city")
            rsPrint.Fields("c5").Value = rsFirm.Fields("phone")
            rsPrint.Fields("c6").Value = rsFirm.Fields("mobile")

            ' The DAO Update call with 1 as a regular update and False as no force, which saves
            ' this row.
            rsPrint.Update(1, False)

        Next

        rsPrint.Close()
        rsFirm.Close()

        ' Tells the print program which report layout to use before it is started.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\ItemLedger.rpt'")

        Threading.Thread.Sleep(400)

        ' Print.exe is expected in the application's startup folder.
        Process.Start(Application.StartupPath & "\Print.exe")

        Exit Sub
L0:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information)
        On Error GoTo -1
        On Error Resume Next
        rsPrint.Close()
        rsFirm.Close()

    End Sub

    ''' <summary>
    ''' Reads every LanguagePack row for the current language and matches LabelText against fixed
    ''' keys. "Purchase", "Sale" and "Balance" each set both a label and a column header. Keys with
    ''' no match are ignored, and a later duplicate overwrites an earlier one. It returns "Catch" on
    ''' failure and "End" otherwise, and Load ignores the result.
    ''' </summary>
    Private Function GetlblUnicode()

        Try

            Dim rs As DAO.Recordset
            ' Quotes in the language name are doubled to keep the SQL literal intact.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where " & " LanguageName=" & "'" & Replace(GetLanguageName, "'", "''") & "'")

            Do Until rs.EOF

                If rs.Fields("LabelText").Value = "Item Wise Stock" Then
                    lblHeader.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "From" Then
                    lblFromDate.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "To" Then
                    lblToDate.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Purchase" Then
                    lblPurchase.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Sale" Then
                    lblSale.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Op. Balance" Then
                    lblOpBal.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Balance" Then
                    lblBalance.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "OK" Then
                    cmdOK.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Print" Then
                    cmdPrint.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Close" Then
                    cmdClose.Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Item Name" Then
                    lblItemName.Text = rs.Fields("LanguageText").Value & ""
                End If

                ' Column indexes 1 to 6 follow the order set in Load; the hidden ID column 0 is
                ' never relabelled.
                If rs.Fields("LabelText").Value = "Date" Then
                    Me.Lv1.Columns(1).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Type" Then
                    Me.Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Name" Then
                    Me.Lv1.Columns(3).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Purchase" Then
                    Me.Lv1.Columns(4).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Sale" Then
                    Me.Lv1.Columns(5).Text = rs.Fields("LanguageText").Value & ""
                End If
                If rs.Fields("LabelText").Value = "Balance" Then
                    Me.Lv1.Columns(6).Text = rs.Fields("LanguageText").Value & ""
                End If

                rs.MoveNext()

            Loop

            rs.Close()

        Catch ex As Exception
            Return "Catch"
        Finally
        End Try

        Return "End"
    End Function

    Private Sub Lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub
End Class
