''' <summary>
''' Builds a per-item stock register for a chosen date range from DAO recordsets, shows it in a list
''' view, and can hand the rows to an external printing program. On load, the form sets up six
''' columns and limits both date pickers to the financial year range. It then starts both pickers at
''' the latest voucher date and, if the language is not English, swaps label text for translated
''' text. Pressing OK runs Lv1Load, which fills one row per matching item and then totals four
''' numeric columns into txtV1 to txtV4. Printing reads those rows and totals back from the list
''' view, so it reflects the last OK press.
''' </summary>
Public Class frmStockReport
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Each OK press rebuilds the whole list from the current search text and dates.
        Lv1Load()
    End Sub
    ''' <summary>
    ''' For each item, the opening balance is purchases before the From date minus sales before it.
    ''' Purchase and Sale are sums from From to To inclusive, and closing is opening plus purchase
    ''' minus sale. For example, 10 bought and 4 sold before the range, then 5 bought and 3 sold
    ''' within it, gives 6.00, 5.00, 3.00, 8.00.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo err1
        Dim lb As ListViewItem
        ' A Sum over no matching rows returns Null, and the Is test against DBNull.Value turns
        ' that case into 0.
        Dim Date1 As DBNull = DBNull.Value
        Dim Op As Object = 0
        Dim Purchase As Object = 0
        Dim P As DAO.Recordset, S As DAO.Recordset
        Dim Sale As Object = 0


        ' Single quotes in the search text are doubled so the text stays inside the literal. The
        ' trailing * makes it a prefix match, so an empty box lists every item.
        P = cnDao.OpenRecordset("Select * From Items Where ItemName Like '" & txtSearch.Text.Replace("'", "''") & "*' Order By ItemName")
        Lv1.Items.Clear()
        While Not P.EOF
            ' Column 0 holds ItemID at width 0, so SubItems 1 to 5 line up with the visible
            ' columns that the totals loop and printing read by index.
            lb = Lv1.Items.Add(P.Fields("ItemID").Value)
            ' Appending "" turns a Null name into an empty string.
            lb.SubItems.Add(P.Fields("ItemName").Value & "")
            '=========================
            Op = 0
            Purchase = 0
            Sale = 0
            ' Dates go in # delimiters as yyyy-MM-dd so the query does not depend on regional date
            ' settings. The strict < leaves the From date itself out of the opening balance,
            ' because that day is counted in the period columns instead.
            S = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date < #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And ItemID=" & P.Fields("ItemID").Value & " And TransactionType ='Purchase'")

            Op = IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value)
            S.Close()
            S = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date < #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "# And ItemID=" & P.Fields("ItemID").Value & " And TransactionType ='Sale'")

            Op = Val(Op) - IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value)
            S.Close()

            ' The opening balance can be negative when earlier sales exceed earlier purchases.
            lb.SubItems.Add(Format(Val(Op), "0.00"))
            ' Between includes both the From and To dates.
            S = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And ItemID=" & P.Fields("ItemID").Value & " And TransactionType ='Purchase'")
            lb.SubItems.Add(Format(IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value), "0.00"))
            Purchase = IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value)
            S.Close()
            S = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And ItemID=" & P.Fields("ItemID").Value & " And TransactionType ='Sale'")
            lb.SubItems.Add(Format(IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value), "0.00"))
            Sale = IIf(S.Fields("a").Value Is Date1, 0, S.Fields("a").Value)
            S.Close()
            ' The closing balance is worked out from the raw sums, not from the formatted text
            ' already added to the row.
            lb.SubItems.Add(Format(Val(Op) + Val(Purchase) - Val(Sale), "0.00"))
            P.MoveNext()
        End While
        P.Close()
        ' Stripes the rows, with even indexes white and odd ones AliceBlue, the same effect
        ' SetAlternateColor gives with chosen colours.
        For I As Integer = 0 To Lv1.Items.Count - 1
            If isEven(I) Then
                Lv1.Items(I).BackColor = Color.White
            Else
                Lv1.Items(I).BackColor = Color.AliceBlue
            End If
        Next


        ' The totals are reset first so a second OK press does not add onto the previous totals.
        txtV1.Text = 0
        txtV2.Text = 0
        txtV3.Text = 0
        txtV4.Text = 0
        For IV As Integer = 0 To Lv1.Items.Count - 1


            ' The totals parse the formatted column text back with Val, which stops at the first
            ' non-numeric character. They rely on the "0.00" format having no group separators;
            ' columns 2 to 5 are opening, purchase, sale and closing.
            txtV1.Text = Val(txtV1.Text) + Val(Lv1.Items(IV).SubItems.Item(2).Text)
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(IV).SubItems.Item(3).Text)
            txtV3.Text = Val(txtV3.Text) + Val(Lv1.Items(IV).SubItems.Item(4).Text)
            txtV4.Text = Val(txtV4.Text) + Val(Lv1.Items(IV).SubItems.Item(5).Text)
        Next

        Exit Function
' Any error shows a message and then jumps to closeRs, which closes both recordsets while ignoring
' errors, since either may be unopened or already closed. Rows added before the error stay in the
' list, and the totals are not recomputed.
err1:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        Resume closeRs
closeRs:
        On Error Resume Next
        S.Close()
        P.Close()
    End Function
    ''' <summary>
    ''' And 1 tests the lowest bit, so negative numbers are classified correctly too.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean ' even or odd
        Return (numToCheck And 1) = 0
    End Function
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    ''' <summary>
    ''' Enter moves focus from the From date to the To date and then to OK, so the report can be run
    ''' from the keyboard.
    ''' </summary>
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
    Private Sub frmStockReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' datepickaa runs before maxdaterecord, so the starting dates are set against the financial
    ''' year range. Values outside that range are rejected and ignored.
    ''' </summary>
    Private Sub frmStockReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            .Add("ID", 0)
            .Add("Item Name", 400)
            .Add("Op. Bal.", 150, HorizontalAlignment.Right)
            .Add("Purchase", 150, HorizontalAlignment.Right)
            .Add("Sale", 150, HorizontalAlignment.Right)
            .Add("Closing Bal.", 150, HorizontalAlignment.Right)
        End With
        datepickaa()
        maxdaterecord()
        ' Translation is applied only when the language is not English; otherwise the designer
        ' text and the column titles above stay as they are.
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
    End Sub
    ''' <summary>
    ''' Every FinancialYear row overwrites both pickers' ranges, so the last row read wins. Under On
    ''' Error Resume Next, an assignment the picker rejects, such as a MinDate above the current
    ''' MaxDate, is skipped silently.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim FE As DAO.Recordset
        FE = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While Not FE.EOF
            dtpFromDate.MinDate = FE.Fields("StartDate").Value
            dtpFromDate.MaxDate = FE.Fields("EndDate").Value
            dtpToDate.MinDate = FE.Fields("StartDate").Value
            dtpToDate.MaxDate = FE.Fields("EndDate").Value
            FE.MoveNext()
        End While
        FE.Close()
    End Function
    ''' <summary>
    ''' When the latest voucher date is Null, both pickers start at today. Otherwise they start at
    ''' the latest voucher date. A value outside the picker range raises an
    ''' error, which is ignored and leaves the old value in place.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim d As DBNull = DBNull.Value
        Dim m As DAO.Recordset
        ' The start date comes from Voucher, not Transaction, so it can differ from the latest
        ' stock movement.
        m = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
        With m
            If .Fields(0).Value Is d Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                dtpFromDate.Value = IIf(.Fields(0).Value Is d, 0, .Fields(0).Value)
                dtpToDate.Value = IIf(.Fields(0).Value Is d, 0, .Fields(0).Value)
            End If
        End With
        m.Close()
    End Function
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the Printing table, points Path.OT7 at the stock register report, and writes one row
    ''' per list row. The column totals, title, date range and company details are repeated on every
    ''' row, and then Print.exe is started from the application folder.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        ' The delete runs first so the table holds only this report's rows.
        cnDAOPrinting.Execute("Delete * From Printing")
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\StockRegister.rpt'")
        Dim PrintingRc As DAO.Recordset, CompanyRc As DAO.Recordset

        PrintingRc = cnDAOPrinting.OpenRecordset("Select * From [Printing]")


        ' Only the current, first, Company row is read, and its fields are copied onto every
        ' printed row.
        CompanyRc = cnDao.OpenRecordset("Select * From [Company]")

        For Rowvalue As Integer = 0 To Lv1.Items.Count - 1
            PrintingRc.AddNew()
            PrintingRc.Fields("T1").Value = Lv1.Items(Rowvalue).SubItems(1).Text
            PrintingRc.Fields("T2").Value = Lv1.Items(Rowvalue).SubItems(2).Text
            PrintingRc.Fields("T3").Value = Lv1.Items(Rowvalue).SubItems(3).Text
            PrintingRc.Fields("T4").Value = Lv1.Items(Rowvalue).SubItems(4).Text
            PrintingRc.Fields("T5").Value = Lv1.Items(Rowvalue).SubItems(5).Text
            ' N1 stores the zero-based list index, which keeps the original row order.
            PrintingRc.Fields("N1").Value = Val(Rowvalue)

            PrintingRc.Fields("T7").Value = txtV1.Text
            PrintingRc.Fields("T8").Value = txtV2.Text
            PrintingRc.Fields("T9").Value = txtV3.Text
            PrintingRc.Fields("T10").Value = txtV4.Text
            PrintingRc.Fields("T15").Value = "STOCK REGISTER"
            ' The heading uses dd-MM-yyyy, unlike the yyyy-MM-dd used in the queries.
            PrintingRc.Fields("T16").Value = "FROM " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
            PrintingRc.Fields("c1").Value = CompanyRc.Fields("CompanyName")
            PrintingRc.Fields("c2").Value = CompanyRc.Fields("address")
            PrintingRc.Fields("c3").Value = CompanyRc.Fields("Address2")
            PrintingRc.Fields("c4").Value = CompanyRc.Fields("city")
            PrintingRc.Fields("c5").Value = CompanyRc.Fields("phone")
            PrintingRc.Fields("c6").Value = CompanyRc.Fields("mobile")
            PrintingRc.Update()
        Next
        PrintingRc.Close()
        CompanyRc.Close()
        System.Threading.Thread.Sleep(1000)
        Process.Start(Application.StartupPath & "\Print.exe")
    End Sub
    ''' <summary>
    ''' Reads every LanguagePack row for the current language and matches its English LabelText
    ''' against known captions, copying LanguageText into the matching label, button or column
    ''' header. Keys such as "Purchase" update both a label and a column header, and captions with
    ''' no row keep their existing text. It returns "Catch" on any error, keeping the changes made
    ''' before it, and "End" otherwise.
    ''' </summary>
    Private Function GetlblUnicode()
        Dim LabelChange As DAO.Recordset
        Try
            'LanguagePack
            LabelChange = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While Not LabelChange.EOF

                If LabelChange.Fields("LabelText").Value = "Stock Report" Then
                    Me.lblHeader.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "From" Then
                    Me.lblFromDate.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "To" Then
                    Me.lblToDate.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Search Item Name" Then
                    Me.lblSearchItemName.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Closing Balance" Then
                    Me.lblClosingBalance.Text = LabelChange.Fields("LanguageText").Value & ""
                End If

                If LabelChange.Fields("LabelText").Value = "Purchase" Then
                    Me.lblPurchase.Text = LabelChange.Fields("LanguageText").Value & ""
                End If

                If LabelChange.Fields("LabelText").Value = "Sale" Then
                    Me.lblSale.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Op. Balance" Then
                    Me.lblOpBal.Text = LabelChange.Fields("LanguageText").Value & ""
                End If

                If LabelChange.Fields("LabelText").Value = "OK" Then
                    Me.cmdOK.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Print" Then
                    Me.cmdPrint.Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Close" Then
                    Me.cmdClose.Text = LabelChange.Fields("LanguageText").Value & ""
                End If


                '==================================================
                '   Listview Col header
                '===================================================
                If LabelChange.Fields("LabelText").Value = "Item Name" Then
                    ' The column indexes follow the order set in the Load handler. The hidden ID
                    ' column at index 0 is never translated.
                    Me.Lv1.Columns.Item(1).Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Op. Balance" Then
                    Me.Lv1.Columns.Item(2).Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Purchase" Then
                    Me.Lv1.Columns.Item(3).Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Sale" Then
                    Me.Lv1.Columns.Item(4).Text = LabelChange.Fields("LanguageText").Value & ""
                End If
                If LabelChange.Fields("LabelText").Value = "Closing Balance" Then
                    Me.Lv1.Columns.Item(5).Text = LabelChange.Fields("LanguageText").Value & ""
                End If


                '==================================================
                LabelChange.MoveNext()
            End While
            LabelChange.Close()
        Catch ex As Exception
            Return "Catch"
        Finally
        End Try
        Return "End"
    End Function

End Class
