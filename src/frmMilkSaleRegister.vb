' Shows milk sale transactions between two dates in a list, filtered by milk type, shift, party
' code, account name and mobile prefix. It also totals the list and lets the user edit, delete,
' print or text the rows. Load builds the columns first, then datepickaa limits both date pickers
' before maxdaterecord moves them to the latest sale date. Lv1Load is the single refresh path, run
' by OK, by every search keystroke and after a delete. Column 0 carries the VoucherID, which the
' delete, SMS and double-click handlers read back, and column positions are fixed indexes shared
' by the totals, printing and relabelling code.
Imports DAO
Public Class frmMilkSaleRegister
    Private Sub frmMilkSaleRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the register whenever the form itself receives the key.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub frmMilkSaleRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Me.Location = New Point(0, 0)
        ' The untitled first column holds each item's text, the VoucherID, and is where the
        ' checked state lives that delete and SMS act on; the order of the 17 columns must match
        ' the SubItems order in Lv1Load and the indexes used in GetlblUnicode, the totals loop and
        ' printing.
        Lv1.Columns.Add("", 20)
        Lv1.Columns.Add("Date", 80, HorizontalAlignment.Center)
        Lv1.Columns.Add("Entry", 45, HorizontalAlignment.Center)
        Lv1.Columns.Add("Shift", 50, HorizontalAlignment.Center)
        Lv1.Columns.Add("Milk", 60, HorizontalAlignment.Center)
        Lv1.Columns.Add("Code", 60, HorizontalAlignment.Center)
        Lv1.Columns.Add("Name", 170)
        Lv1.Columns.Add("Qty", 50, HorizontalAlignment.Right)
        Lv1.Columns.Add("Fat %", 50, HorizontalAlignment.Right)
        Lv1.Columns.Add("Fat Kg", 50)
        ' CLR % has width 0, so it is hidden on screen, but Lv1Load still fills it and printing
        ' still copies it.
        Lv1.Columns.Add("CLR %", 0, HorizontalAlignment.Right)
        Lv1.Columns.Add("SNF %", 50, HorizontalAlignment.Right)
        ' SNF Kg is hidden the same way, yet its values are still summed into txtV3 for the
        ' average SNF.
        Lv1.Columns.Add("SNF Kg", 0, HorizontalAlignment.Right)
        Lv1.Columns.Add("Rate", 80, HorizontalAlignment.Right)
        Lv1.Columns.Add("Fat Amt.", 70, HorizontalAlignment.Right)
        Lv1.Columns.Add("SNF Amt.", 70, HorizontalAlignment.Right)
        Lv1.Columns.Add("Net Amt.", 100, HorizontalAlignment.Right)
        ' Striping here only touches items already present; Lv1Load repeats the same even/odd
        ' colouring after every refresh.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next
        ' The range must be set before the value, because a DateTimePicker raises when its Value
        ' falls outside MinDate..MaxDate, and maxdaterecord's On Error Resume Next would then
        ' leave the old date in place.
        datepickaa()
        maxdaterecord()
        ' Relabelling runs only for a non-English language, so English installs keep the captions
        ' set above.
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
        ' Index 0 on both combos is the "all" choice that Lv1Load turns into an Is Not Null
        ' condition.
        cboShift.SelectedIndex = 0
        cboMilkType.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Walks every LanguagePack row for the current language and compares LabelText with fixed
    ''' English keys, copying LanguageText onto the matching label or column header. One key can
    ''' fill two places: "Code" sets lblCodeName and column 5, and "Shift" sets lblShift and column
    ''' 3. Keys with no row leave the English caption, and if a key appears twice the last row read
    ''' wins. It returns "End" on success or "Catch" when any step raises, keeping whatever captions
    ''' were already changed.
    ''' </summary>
    Private Function GetlblUnicode()
        'Determine Selected Language versus English And Update The Labels as Such

        Try
            Dim rs1 As Recordset
            ' Doubling single quotes keeps a language name such as O'Brien inside the SQL string
            ' literal.
            rs1 = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While rs1.EOF <> True


                If rs1.Fields("LabelText").Value = "Sale Register" Then
                    ' Concatenating with "" turns a Null LanguageText into an empty caption
                    ' instead of raising.
                    lblHeader.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Code" Then
                    lblCodeName.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Farmer Name" Then
                    lblFarmerName.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Mobile" Then
                    lblMobile.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "From" Then
                    lblFromDate.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "To" Then
                    lblToDate.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Shift" Then
                    lblShift.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Milk Type" Then
                    lblMilkType.Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Date" Then
                    Lv1.Columns(1).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Entry" Then
                    Lv1.Columns(2).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Shift" Then
                    Lv1.Columns(3).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Milk" Then
                    Lv1.Columns(4).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Code" Then
                    Lv1.Columns(5).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Name" Then
                    Lv1.Columns(6).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Qty" Then
                    Lv1.Columns(7).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Fat %" Then
                    Lv1.Columns(8).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Fat Kg" Then
                    Lv1.Columns(9).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If
                If rs1.Fields("LabelText").Value = "CLR %" Then
                    Lv1.Columns(10).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If
                If rs1.Fields("LabelText").Value = "SNF %" Then
                    Lv1.Columns(11).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "SNF Kg" Then
                    Lv1.Columns(12).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                ' The key for the Rate column is "Milk Rate", not the header's own text.
                If rs1.Fields("LabelText").Value = "Milk Rate" Then
                    Lv1.Columns(13).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If

                If rs1.Fields("LabelText").Value = "Fat Amt" Then
                    Lv1.Columns(14).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If


                If rs1.Fields("LabelText").Value = "SNF Amt" Then
                    Lv1.Columns(15).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If


                ' The Net Amt. column is relabelled through the "SubTotal" key.
                If rs1.Fields("LabelText").Value = "SubTotal" Then
                    Lv1.Columns(16).Text = "" & rs1.Fields("LanguageText").Value & ""
                End If


                rs1.MoveNext()
            End While
            rs1.Close()
        Catch x As Exception
            Return "Catch"
        End Try

        Return "End"
    End Function
    ''' <summary>
    ''' Copies StartDate and EndDate from each FinancialYear row onto both pickers, so with several
    ''' rows the last one read sets the range, and an empty table leaves the pickers' defaults. On
    ''' Error Resume Next skips any assignment the picker rejects, for example a MinDate later than
    ''' the current MaxDate, and goes on to the next line.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While Not rs.EOF
            dtpFromDate.MinDate = rs.Fields("StartDate").Value
            dtpFromDate.MaxDate = rs.Fields("EndDate").Value
            dtpToDate.MinDate = rs.Fields("StartDate").Value
            dtpToDate.MaxDate = rs.Fields("EndDate").Value

            rs.MoveNext()
        End While
        rs.Close()
    End Function
    ''' <summary>
    ''' Puts both pickers on the most recent Milk Sale voucher date, so the register opens on the
    ''' latest day of sales.
    ''' </summary>
    Public Function maxdaterecord()
        On Error Resume Next

        Dim rs As Recordset
        ' aa holds the DBNull singleton, so "Is aa" is a reference test for a Null field value.
        Dim aa As DBNull
        aa = DBNull.Value
        rs = cnDao.OpenRecordset("Select Max(Date) From [Voucher] Where TransactionType In ('Milk Sale')")

        With rs
            ' Max over no matching rows returns Null, so with no Milk Sale vouchers both pickers
            ' fall back to today.
            If .Fields(0).Value Is aa Then
                dtpFromDate.Value = Today
                dtpToDate.Value = Today
            Else
                dtpFromDate.Value = IIf(.Fields(0).Value Is aa, 0, .Fields(0).Value)
                dtpToDate.Value = IIf(.Fields(0).Value Is aa, 0, .Fields(0).Value)
            End If
        End With
        rs.Close()
    End Function
    ''' <summary>
    ''' Tests the lowest bit: 6 is binary 110, which gives 0 and so True, while 7 gives 1 and so
    ''' False; negative numbers work the same way in two's complement, for example -3 And 1 is 1.
    ''' </summary>
    Private Function isEven(numToCheck As Integer) As Boolean
        Return ((numToCheck And 1) = 0)
    End Function
    ''' <summary>
    ''' Colours rows by index parity with i Mod 2, matching isEven, so row 0 takes c1, row 1 takes
    ''' c2, and so on.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        ' this will colour each second row with the colour c2 
        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then 'determines if the listview item index is even,
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        ' Enter moves focus along From date, To date, then OK.
        If e.KeyCode = Keys.Return Then dtpToDate.Focus()
    End Sub
    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Return Then cmdOK.Focus()
    End Sub
    ''' <summary>
    ''' Builds five WHERE fragments from the combos and search boxes and queries Transaction1 for
    ''' Milk Sale rows in the date range. It then refills the list, stripes it and recomputes the
    ''' totals. Any error jumps to ErrorHandler, which closes the recordset and shows the error
    ''' number and text.
    ''' </summary>
    Public Function Lv1Load()

        On Error GoTo ErrorHandler
        Dim aa As DBNull, rs As Recordset, lvItem As ListViewItem

        Dim x1, x2 As String
        aa = DBNull.Value
        ' Index 0 matches every row whose MilkType is not Null, and indexes 1 and 2 pick the exact
        ' value, so rows with a Null milk type never appear.
        If cboMilkType.SelectedIndex = 0 Then
            x1 = "MilkType Is Not Null"
        Else
            If cboMilkType.SelectedIndex = 1 Then
                x1 = "MilkType ='Buffalo'"
            Else
                If cboMilkType.SelectedIndex = 2 Then
                    x1 = "MilkType ='Cow'"

                End If
            End If
        End If
        ' Shift uses the same scheme: 0 for any non-Null shift, 1 for Morning, 2 for Evening.
        If cboShift.SelectedIndex = 0 Then
            x2 = "Shift Is Not Null"
        Else
            If cboShift.SelectedIndex = 1 Then
                x2 = "Shift ='Morning'"
            Else
                If cboShift.SelectedIndex = 2 Then
                    x2 = "Shift ='Evening'"

                End If
            End If
        End If

        Dim x3, x4, x5 As String
        If txtSearch.Text = "" Then
            x3 = "(PartyCode Is Not Null)"
        Else
            ' Like with no appended wildcard makes the party code an exact pattern: "12" matches
            ' only 12, while a typed "1*" matches 1, 10, 12 and so on; a Null code is compared as
            ' 0.
            x3 = "iif(IsNull(PartyCode),0,PartyCode) Like '" & Replace(txtSearch.Text, "'", "''") & "'"
        End If
        ' The name is a prefix match: "Ra" becomes "Ra*". An empty box gives "*", which matches
        ' every non-Null name.
        x4 = "AccountName Like '" & Replace(txtSearch1.Text, "'", "''") & "*'"
        ' The mobile filter is a prefix match on the linked Account row, done through a subquery
        ' on AccountID.
        x5 = "AccountID In (Select AccountID From Account Where Mobile Like '" & Replace(txtSearch2.Text, "'", "''") & "*')"

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0

        ' Dates are written as yyyy-MM-dd inside # delimiters so Jet reads them the same way under
        ' any regional setting, and Between includes both end days. Sorting Shift descending puts
        ' "Morning" before "Evening" within each date, because M sorts after E.
        rs = cnDao.OpenRecordset("Select * From Transaction1 Where TransactionType ='Milk Sale' And Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And " & x1 & " And " & x2 & " And " & x3 & " And " & x4 & " And " & x5 & " Order By Date,Shift Desc")

        Lv1.Items.Clear()
        ' A DAO RecordCount only counts rows visited so far, so moving to the last row and back
        ' gives the full count for the progress bar; an empty result skips the moves and gives 0.
        If Not rs.EOF Then rs.MoveLast() : rs.MoveFirst()
        ProgressBar1.Maximum = rs.RecordCount
        Do While Not rs.EOF

            ' The VoucherID becomes the item text (column 0), which delete, SMS and double-click
            ' later parse with Val.
            lvItem = Me.Lv1.Items.Add(rs.Fields("VoucherID").Value)
            lvItem.SubItems.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy"))
            lvItem.SubItems.Add(rs.Fields("VchNo").Value)
            ' Only the first letter of the shift is shown: "Morning" becomes "M", and a Null
            ' becomes "" through the & "".
            lvItem.SubItems.Add(Mid(rs.Fields("Shift").Value & "", 1, 1))
            ' Any milk type other than Buffalo is shown as CM.
            If rs.Fields("MilkType").Value = "Buffalo" Then
                lvItem.SubItems.Add("BM")
            Else
                lvItem.SubItems.Add("CM")
            End If
            lvItem.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lvItem.SubItems.Add(rs.Fields("AccountName").Value)
            ' Null numbers show as 0. Kilogram columns get three decimals and the other columns
            ' get two.
            lvItem.SubItems.Add(Format(IIf(rs.Fields("Qty").Value Is aa, 0, rs.Fields("Qty").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("FatPercentage").Value Is aa, 0, rs.Fields("FatPercentage").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("FatKg").Value Is aa, 0, rs.Fields("FatKg").Value), "0.000"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("CLRPercentage").Value Is aa, 0, rs.Fields("CLRPercentage").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("SNFPercentage").Value Is aa, 0, rs.Fields("SNFPercentage").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("SNFKg").Value Is aa, 0, rs.Fields("SNFKg").Value), "0.000"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("MilkRate").Value Is aa, 0, rs.Fields("MilkRate").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("FatAmt").Value Is aa, 0, rs.Fields("FatAmt").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("SNFAmt").Value Is aa, 0, rs.Fields("SNFAmt").Value), "0.00"))
            lvItem.SubItems.Add(Format(IIf(rs.Fields("Subtotal").Value Is aa, 0, rs.Fields("Subtotal").Value), "0.00"))
            ProgressBar1.Value = ProgressBar1.Value + 1
            rs.MoveNext()
        Loop

        rs.Close()
        rs = Nothing
        ProgressBar1.Visible = False
        Dim i1 As Integer

        For i1 = 0 To Lv1.Items.Count - 1
            If isEven(i1) = True Then
                Lv1.Items(i1).BackColor = Color.White
            Else
                Lv1.Items(i1).BackColor = Color.AliceBlue
            End If
        Next
        Dim j As Integer
        ' Totals start at 0: txtQty, txtV2 (fat kg) and txtV3 (SNF kg) are sums, while txtV1 and
        ' txtV4 become average percentages.
        txtQty.Text = 0
        txtV1.Text = 0
        txtV2.Text = 0
        txtV4.Text = 0
        txtV3.Text = 0
        txtSubtotal.Text = 0
        For j = 0 To Lv1.Items.Count - 1
            ' Val reads the formatted cell text back, so column 7 "12.50" adds 12.5; the indexes
            ' 7, 9, 12 and 16 are Qty, Fat Kg, SNF Kg and Net Amt.
            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items(j).SubItems(7).Text)
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(j).SubItems(9).Text)

            txtV3.Text = Val(txtV3.Text) + Val(Lv1.Items(j).SubItems(12).Text)

            txtSubtotal.Text = Val(txtSubtotal.Text) + Val(Lv1.Items(j).SubItems(16).Text)

        Next
        ' The averages are weighted by quantity: 20 litres carrying 1.200 fat kg gives 1.2 / 20 ×
        ' 100 = 6.00. The guard keeps both at 0 when the list is empty instead of dividing by
        ' zero.
        If Val(txtQty.Text) <> 0 Then
            txtV1.Text = Format(Val(txtV2.Text) / Val(txtQty.Text) * 100, "0.00")
            txtV4.Text = Format(Val(txtV3.Text) / Val(txtQty.Text) * 100, "0.00")
        End If

        Exit Function
ErrorHandler:
        If Not rs Is Nothing Then rs.Close()
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")

    End Function
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' Puts the VoucherID of the first selected row into the shared LyEdit before
            ' LvEditmMilkSale runs and frmMilkSale opens as an MDI child of MDIParent1.
            LyEdit = Val(Lv1.SelectedItems.Item(0).SubItems(0).Text)
            LvEditmMilkSale()
            frmMilkSale.MdiParent = MDIParent1
            frmMilkSale.Show()
        End If

    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim ff As String, i As Integer
        ' Deleting needs two confirmations: a Yes answer, then typing exactly 123456789; any other
        ' input, including Cancel's empty string, leaves the data untouched.
        If MsgBox("Are you sure to delete these entries", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            ff = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If ff = "123456789" Then

                For i = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(i).Checked = True Then
                        ' For each checked row the voucher's rows are removed from Tran and
                        ' Transaction1 before the Voucher row itself. Val keeps the ID numeric
                        ' inside the SQL.
                        cnDao.Execute("Delete * From [Tran] Where [VoucherID]=" & Val(Lv1.Items.Item(i).Text) & "")
                        cnDao.Execute("Delete * From [Transaction1] Where [VoucherID]=" & Val(Lv1.Items.Item(i).Text) & "")
                        cnDao.Execute("Delete * From [Voucher] Where [VoucherID]=" & Val(Lv1.Items.Item(i).Text) & "")

                    End If
                Next i

                MsgBox("Selected Entries are Deleted Sucessfully", MsgBoxStyle.Information, "")
                ' Reloading with the same filters removes the deleted rows from view and
                ' recomputes the totals.
                Lv1Load()
            End If
        End If

    End Sub


    Private Sub cmdSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSMS.Click
        ' Toggles the SMS panel on each click; lblClose1 only hides it.
        If fraSMS.Visible = True Then
            fraSMS.Visible = False
        Else
            fraSMS.Visible = True
        End If
    End Sub
    Private Sub cmdSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendSMS.Click
        Dim Qd As QueryDef, Rs As Recordset, i As Integer
        ' A temporary, unnamed parameter query is built once and reused for every checked row,
        ' looking up the mobile of the account that owns the voucher.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Long; Select mobile From Account Where AccountID In (Select AccountID From Voucher Where VoucherID=[pID])")
        For i = 0 To Lv1.Items.Count - 1
            If Lv1.Items(i).Checked = True Then
                Qd.Parameters("pID").Value = Val(Lv1.Items(i).Text)
                Rs = Qd.OpenRecordset()
                ' The URL puts the mobile between SMSAPIPart1/Part2 and SMSAPIPart3, with the
                ' message percent-encoded last; a voucher with no matching account sends nothing.
                If Rs.EOF = False Then postdata(SMSAPIPart1 & SMSAPIPart2 & Rs.Fields("mobile").Value & SMSAPIPart3 & Uri.EscapeDataString(txtMessage.Text), "")
                Rs.Close()
            End If
        Next i
        Qd.Close()
    End Sub
    ''' <summary>
    ''' Works out how many 160-character SMS parts the message needs. The loop runs cmbo1 from 0 up
    ''' to the length, and its last pass, where cmbo1 equals the length, sets the final value. So
    ''' 0–159 characters show 1, 160 shows 2, 350 shows 3, and 1440 or more shows 10. The text from
    ''' Str is compared as a number.
    ''' </summary>
    Private Sub Timer1_Timer()
        Dim cmbo1 As Integer
        lblSMS.Text = 0
        For cmbo1 = 0 To Str(Len(txtMessage.Text))

            If cmbo1 < 160 Then
                lblSMS.Text = 1
            Else
                If Str(Len(txtMessage.Text)) >= 160 And cmbo1 <= 319 Then
                    lblSMS.Text = 2
                Else
                    If Str(Len(txtMessage.Text)) >= 320 And cmbo1 <= 479 Then
                        lblSMS.Text = 3
                    Else

                        If Str(Len(txtMessage.Text)) >= 480 And cmbo1 <= 639 Then
                            lblSMS.Text = 4
                        Else

                            If Str(Len(txtMessage.Text)) >= 640 And cmbo1 <= 799 Then
                                lblSMS.Text = 5
                            Else

                                If Str(Len(txtMessage.Text)) >= 800 And cmbo1 <= 959 Then
                                    lblSMS.Text = 6
                                Else

                                    If Str(Len(txtMessage.Text)) >= 960 And cmbo1 <= 1119 Then
                                        lblSMS.Text = 7
                                    Else
                                        If Str(Len(txtMessage.Text)) >= 1120 And cmbo1 <= 1279 Then
                                            lblSMS.Text = 8
                                        Else
                                            If Str(Len(txtMessage.Text)) >= 1280 And cmbo1 <= 1439 Then
                                                lblSMS.Text = 9
                                            Else
                                                If Str(Len(txtMessage.Text)) >= 1440 Then
                                                    lblSMS.Text = 10
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                            End If

                        End If

                    End If

                End If
            End If
        Next

    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        ' Each edit refreshes both the character count and the part count.
        lblLength.Text = Str(Len(txtMessage.Text))
        Timer1_Timer()
    End Sub

    Private Sub lblClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose1.Click
        fraSMS.Visible = False
    End Sub


    Private Sub chkSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.Click
        Dim i As Integer, j As Integer

        ' Checks or unchecks every row to match the box, and this is what delete and SMS act on.
        If chkSelectAll.Checked = True Then
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For j = 0 To Lv1.Items.Count - 1
                Lv1.Items(j).Checked = False

            Next
        End If

    End Sub

    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Runs the same refresh as the search boxes, using the current dates and combo choices.
        Lv1Load()
    End Sub

    Private Sub cmdPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim Rs, Rs1 As Recordset, j As Integer
        ' Empties the Printing table so it holds only the rows now listed.
        cnDAOPrinting.Execute("Delete * From Printing")
        Rs = cnDAOPrinting.OpenRecordset("Select * From [Printing]")
        Rs1 = cnDao.OpenRecordset("Select * From [Company]")
        For j = 0 To Lv1.Items.Count - 1

            Rs.AddNew()
            ' T1–T6 take the text columns 1–6, N2–N11 take the numeric columns 7–16 through Val,
            ' and N1 stores the zero-based row position.
            Rs.Fields("T1").Value = Lv1.Items(j).SubItems.Item(1).Text
            Rs.Fields("T2").Value = Lv1.Items(j).SubItems.Item(2).Text
            Rs.Fields("T3").Value = Lv1.Items(j).SubItems.Item(3).Text
            Rs.Fields("T4").Value = Lv1.Items(j).SubItems.Item(4).Text
            Rs.Fields("T5").Value = Lv1.Items(j).SubItems.Item(5).Text
            Rs.Fields("T6").Value = Lv1.Items(j).SubItems.Item(6).Text

            Rs.Fields("N2").Value = Val(Lv1.Items(j).SubItems.Item(7).Text)
            Rs.Fields("N3").Value = Val(Lv1.Items(j).SubItems.Item(8).Text)
            Rs.Fields("N4").Value = Val(Lv1.Items(j).SubItems.Item(9).Text)
            Rs.Fields("N5").Value = Val(Lv1.Items(j).SubItems.Item(10).Text)
            Rs.Fields("N6").Value = Val(Lv1.Items(j).SubItems.Item(11).Text)
            Rs.Fields("N7").Value = Val(Lv1.Items(j).SubItems.Item(12).Text)
            Rs.Fields("N8").Value = Val(Lv1.Items(j).SubItems.Item(13).Text)
            Rs.Fields("N9").Value = Val(Lv1.Items(j).SubItems.Item(14).Text)
            Rs.Fields("N10").Value = Val(Lv1.Items(j).SubItems.Item(15).Text)

            Rs.Fields("N11").Value = Val(Lv1.Items(j).SubItems.Item(16).Text)
            Rs.Fields("N1").Value = Val(j)
            ' The first Company row's details are repeated on every print row, so each one carries
            ' the header data.
            Rs.Fields("c1").Value = Rs1.Fields("CompanyName").Value
            Rs.Fields("c2").Value = Rs1.Fields("address").Value
            Rs.Fields("c3").Value = Rs1.Fields("Address2").Value
            Rs.Fields("c4").Value = Rs1.Fields("city").Value
            Rs.Fields("c5").Value = Rs1.Fields("phone").Value
            Rs.Fields("c6").Value = Rs1.Fields("mobile").Value
            Rs.Update()
        Next
        Rs.Close()
        Rs1.Close()

        ' Stores the report path in Path.OT7, pauses 400 ms, then starts Print.exe from the
        ' application's startup folder.
        cnDAOPrinting.Execute("Update Path Set OT7='\Reports\MilkPurchaseRegisterDetail.rpt'")

        Threading.Thread.Sleep(400)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")

    End Sub


    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter moves focus from party code to name, then mobile, then OK.
        If e.KeyCode = Keys.Enter Then txtSearch1.Focus()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Every keystroke in any of the three search boxes runs a full requery through Lv1Load.
        Lv1Load()
    End Sub

    Private Sub txtSearch1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch1.KeyDown
        If e.KeyCode = Keys.Enter Then txtSearch2.Focus()
    End Sub

    Private Sub txtSearch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch2.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub

    Private Sub txtSearch1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch1.TextChanged
        Lv1Load()
    End Sub

    Private Sub txtSearch2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch2.TextChanged
        Lv1Load()
    End Sub


End Class
