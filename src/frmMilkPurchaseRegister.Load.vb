' Lists milk purchase transactions for a date range, with optional filters on milk type, shift,
' party code, name prefix and mobile prefix, and totals the quantity, fat and SNF columns. On load
' it builds the list columns, limits both date pickers to the financial year and sets them to
' today. It then swaps labels and headers for translated text when the language is not English,
' selects the first item in each combo and reads the options. Lv1Load runs a parameterised query,
' fills one row per transaction, recolours the rows, then sums them into the total boxes and
' derives average fat and SNF percentages. Keyboard handlers close the form, show the summary
' frame or open the bonus report, and move focus from date to date to OK on Enter.
Partial Public Class frmMilkPurchaseRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each key is tested on its own: Escape closes, F2 shows the summary frame and F3 opens the
    ''' bonus report as a child of MDIParent1.
    ''' </summary>
    Private Sub frmMilkPurchaseRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()

        If e.KeyCode = Keys.F2 Then fraSummary.Visible = True
        If e.KeyCode = Keys.F3 Then
            frmBounsReport.MdiParent = MDIParent1
            frmBounsReport.Show()
        End If

    End Sub
    ''' <summary>
    ''' The order matters: the columns must exist before GetlblUnicode renames headers 1 to 16, and
    ''' datepickaa must set MinDate and MaxDate before maxdaterecord assigns today's date.
    ''' </summary>
    Private Sub frmMilkPurchaseRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            ' The untitled first column holds the VoucherID; SNF Kg and AccountID get width 0, so
            ' they are hidden but still hold values that Lv1Load reads.
            .Add("", 20)
            .Add("Date", 80, HorizontalAlignment.Center)
            .Add("Entry", 45, HorizontalAlignment.Center)
            .Add("Shift", 50, HorizontalAlignment.Center)
            .Add("Milk", 60, HorizontalAlignment.Center)
            .Add("Code", 60, HorizontalAlignment.Center)
            .Add("Name", 120)
            .Add("Qty", 50, HorizontalAlignment.Right)
            .Add("Fat %", 50, HorizontalAlignment.Right)
            .Add("Fat Kg", 50)
            .Add("CLR %", 50, HorizontalAlignment.Right)
            .Add("SNF %", 50, HorizontalAlignment.Right)
            .Add("SNF Kg", 0, HorizontalAlignment.Right)
            .Add("Rate", 80, HorizontalAlignment.Right)
            .Add("Fat Amt.", 70, HorizontalAlignment.Right)
            .Add("SNF Amt.", 70, HorizontalAlignment.Right)
            .Add("Net Amt.", 90, HorizontalAlignment.Right)
            .Add("AccountID", 0)
        End With
        ' This only colours rows already in the list; Lv1Load colours again after every refill.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next
        datepickaa()
        maxdaterecord()
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
        ' Index 0 is the "all" entry, which Lv1Load turns into an empty parameter and so no filter
        ' on shift or milk type.
        cboShift.SelectedIndex = 0
        cboMilkType.SelectedIndex = 0
        GetOptions()

    End Sub
    ''' <summary>
    ''' When Options has several rows, the last one decides GetPostBill, so OT16 = "Y" gives "N" and
    ''' any other value gives "Y". Likewise txtMessage keeps OM1 from the last matching VatJournal
    ''' row. Any error shows a message box and skips the rest.
    ''' </summary>
    Function GetOptions()
        On Error GoTo Err
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From Options")
        While Not Rs.EOF

            If Rs.Fields("OT16").Value = "Y" Then
                GetPostBill = "N"
            Else
                GetPostBill = "Y"
            End If

            Rs.MoveNext()
        End While
        Rs.Close()

        Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Purchase Register'")
        While Not Rs1.EOF
            txtMessage.Text = Rs1.Fields("OM1").Value & ""
            Rs1.MoveNext()
        End While
        Rs1.Close()
        Exit Function
Err:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Function
    ''' <summary>
    ''' Every LanguagePack row for the current language is checked against each label text. "Code"
    ''' and "Shift" each rename both a label and a column header. The first and last columns are
    ''' never renamed. Errors are swallowed, leaving the English text, and the "Catch"/"End" result
    ''' is not read by the load handler.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rs As DAO.Recordset
            ' Quotes in the language name are doubled, so it stays inside the SQL string literal.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")

            While Not rs.EOF
                If rs.Fields("LabelText").Value = "Purchase Register" Then lblHeader.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Code" Then lblCodeName.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Farmer Name" Then lblFarmerName.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Mobile" Then lblMobile.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "From" Then lblFromDate.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "To" Then lblToDate.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Shift" Then lblShift.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Milk Type" Then lblMilkType.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Date" Then Lv1.Columns(1).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Entry" Then Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Shift" Then Lv1.Columns(3).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Milk" Then Lv1.Columns(4).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Code" Then Lv1.Columns(5).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Name" Then Lv1.Columns(6).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Qty" Then Lv1.Columns(7).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Fat %" Then Lv1.Columns(8).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Fat Kg" Then Lv1.Columns(9).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "CLR %" Then Lv1.Columns(10).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "SNF %" Then Lv1.Columns(11).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "SNF Kg" Then Lv1.Columns(12).Text = rs.Fields("LanguageText").Value & ""
                ' The lookup keys differ from the header text: "Milk Rate" renames "Rate" and
                ' "SubTotal" renames "Net Amt.".
                If rs.Fields("LabelText").Value = "Milk Rate" Then Lv1.Columns(13).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Fat Amt" Then Lv1.Columns(14).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "SNF Amt" Then Lv1.Columns(15).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "SubTotal" Then Lv1.Columns(16).Text = rs.Fields("LanguageText").Value & ""

                rs.MoveNext()
            End While
            rs.Close()
        Catch ex As Exception
            Return "Catch"
        Finally

        End Try
        Return "End"
    End Function


    ''' <summary>
    ''' Errors are skipped because of Resume Next, so a missing table leaves the pickers unbounded.
    ''' With several year rows, the last one read sets the range.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim Rs222 As DAO.Recordset
        Rs222 = cnDao.OpenRecordset("Select * From [FinancialYear]")

        While Not Rs222.EOF
            Me.dtpFromDate.MinDate = Rs222("StartDate").Value
            Me.dtpFromDate.MaxDate = Rs222("EndDate").Value
            Me.dtpToDate.MinDate = Rs222("StartDate").Value
            Me.dtpToDate.MaxDate = Rs222("EndDate").Value
            Rs222.MoveNext()
        End While
        Rs222.Close()
    End Function
    ''' <summary>
    ''' If today lies outside the financial year range, the assignment fails quietly and the picker
    ''' keeps its previous value.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        ' Taking the Date part drops the time part.
        Me.dtpFromDate.Value = Now.Date
        Me.dtpToDate.Value = Now.Date
    End Function
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        '1 is the same as 00000001 (in bits)
        'The And operator will only pick out the bits that are set in both values
        'This will only result in 1 if numToCheck's last bit (the least significant bit) is also 1
        'numToCheck = 1   numToCheck = 2
        '00000001  AND   00000010 
        '----------       ----------
        '00000001		     00000000    = 0
        '=1 (odd)		   =0 (even)
        Return ((numToCheck And 1) = 0)
    End Function
    ''' <summary>
    ''' Even rows (0, 2, 4 …) get c1 and odd rows get c2, which matches the colouring done in the
    ''' load handler.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Enter moves from the From date to the To date and then to OK.
    ''' </summary>
    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Return Then
            dtpToDate.Focus()
        End If
    End Sub
    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged

    End Sub
    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdOK.Focus()
        End If
    End Sub
    ''' <summary>
    ''' In the query, an empty milk, shift, code or mobile parameter turns that filter off. Name and
    ''' mobile are prefix matches using the '*' wildcard. Shift Desc puts "Morning" before "Evening"
    ''' within each date.
    ''' </summary>
    Public Function Lv1Load()
        On Error GoTo ErrorHandler
        Dim Qd As DAO.QueryDef, rs As DAO.Recordset, lvItem As ListViewItem, c As String, j As Integer
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pFrom DateTime, pTo DateTime, pMilk Text (255), pShift Text (255), pCode Text (255), pName Text (255), pMobile Text (255); Select * From Transaction1 Where TransactionType='Milk Purchase' And Date Between [pFrom] And [pTo] And (MilkType=[pMilk] Or [pMilk]='') And (Shift=[pShift] Or [pShift]='') And (PartyCode=[pCode] Or [pCode]='') And AccountName Like [pName] & '*' And ([pMobile]='' Or AccountID In (Select AccountID From Account Where Mobile Like [pMobile] & '*')) Order By Date,Shift Desc")
        ' Only the date parts are passed, so the range is compared from midnight of the From date
        ' to midnight of the To date.
        Qd.Parameters("pFrom").Value = dtpFromDate.Value.Date
        Qd.Parameters("pTo").Value = dtpToDate.Value.Date
        ' Index order as in the designer: 0 both, 1 BM / Morning, 2 CM / Evening.
        Qd.Parameters("pMilk").Value = Choose(cboMilkType.SelectedIndex + 1, "", "Buffalo", "Cow")
        ' Choose is 1-based, hence the +1: index 0 gives "", 1 gives "Morning" and 2 gives
        ' "Evening".
        Qd.Parameters("pShift").Value = Choose(cboShift.SelectedIndex + 1, "", "Morning", "Evening")
        Qd.Parameters("pCode").Value = txtSearch.Text
        Qd.Parameters("pName").Value = txtSearch1.Text
        Qd.Parameters("pMobile").Value = txtSearch2.Text
        rs = Qd.OpenRecordset()
        Lv1.Items.Clear()
        Do While Not rs.EOF
            ' Column 0 holds the VoucherID and the last column the AccountID.
            lvItem = Lv1.Items.Add(rs.Fields("VoucherID").Value & "")
            lvItem.SubItems.Add(Format(rs.Fields("Date").Value, "dd-MM-yyyy"))
            lvItem.SubItems.Add(rs.Fields("VchNo").Value & "")
            ' Only the first letter is shown, for example "M" for Morning.
            lvItem.SubItems.Add(Mid(rs.Fields("Shift").Value & "", 1, 1))
            ' Any milk type other than "Buffalo", including an empty value, is shown as "CM".
            lvItem.SubItems.Add(IIf(rs.Fields("MilkType").Value & "" = "Buffalo", "BM", "CM"))
            lvItem.SubItems.Add(rs.Fields("PartyCode").Value & "")
            lvItem.SubItems.Add(rs.Fields("AccountName").Value & "")
            ' Each entry is "field|format". These ten values become sub-items 7 to 16 in this
            ' order, and a Null field shows as zero, for example FatKg Null becomes "0.000".
            For Each c In {"Qty|0.00", "FatPercentage|0.00", "FatKg|0.000", "CLRPercentage|0.00", "SNFPercentage|0.00", "SNFKg|0.000", "MilkRate|0.00", "FatAmt|0.00", "SNFAmt|0.00", "Subtotal|0.00"}
                lvItem.SubItems.Add(Format(IIf(IsDBNull(rs.Fields(Split(c, "|")(0)).Value), 0, rs.Fields(Split(c, "|")(0)).Value), Split(c, "|")(1)))
            Next
            lvItem.SubItems.Add(rs.Fields("AccountID").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        SetAlternateColor(Lv1, Color.White, Color.AliceBlue)
        ' The totals are reset first; txtV1 and txtV4 stay 0 when nothing is summed.
        txtQty.Text = 0 : txtV1.Text = 0 : txtV2.Text = 0 : txtV3.Text = 0 : txtV4.Text = 0 : txtSubtotal.Text = 0
        ' Sub-items: 7 Qty, 9 Fat Kg, 12 SNF Kg, 16 Net Amt.
        For j = 0 To Lv1.Items.Count - 1
            ' The formats have no thousands separators, so Val reads the whole cell text back as a
            ' number.
            txtQty.Text = Val(txtQty.Text) + Val(Lv1.Items(j).SubItems(7).Text)
            txtV2.Text = Val(txtV2.Text) + Val(Lv1.Items(j).SubItems(9).Text)
            txtV3.Text = Val(txtV3.Text) + Val(Lv1.Items(j).SubItems(12).Text)
            txtSubtotal.Text = Val(txtSubtotal.Text) + Val(Lv1.Items(j).SubItems(16).Text)
        Next
        ' This guard avoids dividing by zero. Average fat % = total Fat Kg ÷ total Qty × 100, so
        ' 4.5 kg over 100 qty gives "4.50"; SNF works the same way.
        If Val(txtQty.Text) <> 0 Then
            txtV1.Text = Format(Val(txtV2.Text) / Val(txtQty.Text) * 100, "0.00")
            txtV4.Text = Format(Val(txtV3.Text) / Val(txtQty.Text) * 100, "0.00")
        End If
        Exit Function
ErrorHandler:
        ' The recordset is closed only if it was opened. After the error message, the list and
        ' totals may be only partly filled.
        If Not rs Is Nothing Then rs.Close()
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function
End Class
