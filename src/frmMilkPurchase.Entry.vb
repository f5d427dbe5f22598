' Runs the milk purchase entry form, where a farmer's delivery is keyed in for a date and shift.
' On load the form builds the entry list columns, reads options and message-template settings,
' limits the date to the financial year, picks the shift from the clock and fills the farmer
' lookup list. Pressing Enter moves the cursor in a fixed chain: date, shift, voucher number,
' party code, quantity, fat, then SNF or CLR. Picking a farmer fills the name, mobile and balance
' labels. Per-account rates are then stored in shared variables and the subtotal is worked out
' from them.
Imports System.Drawing.Color
Imports WS = Microsoft.Office.Interop.Word
Imports xls = Microsoft.Office.Interop.Excel
Imports ADO = ADODB
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports REP = Microsoft.Reporting.WinForms
Partial Public Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

    Public WithEvents lblShift As System.Windows.Forms.Label

    Private Sub frmMilkPurchase_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Reads the Milk Purchase rows of VatJournal. A null OT2 counts as SMS. Each row overwrites
    ''' the template number, so the last row read wins and a null ON2 becomes 0. If no row matches,
    ''' GetSMSTemp or GetWhatsappSMSTemp keeps whatever it held before.
    ''' </summary>
    Function GetSMSEntryOptions()
        Dim rsPrint As DAO.Recordset
        rsPrint = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Purchase') And (OT2='SMS' OR OT2 IS NULL)")
        Do While rsPrint.EOF = False
            GetSMSTemp = IIf(rsPrint.Fields("ON2").Value Is NULL, 0, rsPrint.Fields("ON2").Value)
            rsPrint.MoveNext()
        Loop
        rsPrint.Close()

        rsPrint = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Purchase') And (OT2='Whatsapp')")
        Do While rsPrint.EOF = False
            GetWhatsappSMSTemp = IIf(rsPrint.Fields("ON2").Value Is NULL, 0, rsPrint.Fields("ON2").Value)
            rsPrint.MoveNext()
        Loop
        rsPrint.Close()

    End Function
    ''' <summary>
    ''' Resets the six farmer detail labels to white, both on load and wherever labels need a clean
    ''' background again.
    ''' </summary>
    Private Function lblBackColor()
        lblFarmerName.BackColor = White
        lblPrintName.BackColor = White
        lblMobile.BackColor = White
        lblTime.BackColor = White
        lblMsg.BackColor = White
        lblBalance.BackColor = White
    End Function

    ''' <summary>
    ''' The order matters here. The shift is first set to index 0 and then replaced by the
    ''' clock-based choice in maxdaterecord. The date range is set before maxdaterecord moves the
    ''' picker to today.
    ''' </summary>
    Private Sub frmMilkPurchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        lblBackColor()

        With Lv1.Columns

            ' A width of 0 keeps the ID, CLR and SNFKg columns in each row but hides them from the
            ' user.
            .Add("ID", 0)
            .Add("Entry", 50)
            .Add("Shift", 80)
            .Add("Milk", 50, HorizontalAlignment.Center)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Name", 180)
            .Add("Qty", 70, HorizontalAlignment.Right)
            .Add("Fat %", 70, HorizontalAlignment.Right)
            .Add("Fat Kg.", 70, HorizontalAlignment.Right)
            .Add("CLR", 0, HorizontalAlignment.Right)
            .Add("SNF %", 70, HorizontalAlignment.Right)
            .Add("Rate", 80, HorizontalAlignment.Right)
            .Add("Net Amt.", 120, HorizontalAlignment.Right)
            .Add("SNFKg", 0, HorizontalAlignment.Right)
            .Add("Avg Rate", 50, HorizontalAlignment.Right)

        End With

        Panel1.Dock = DockStyle.Fill

        Dim i As Integer
        ' Even rows are white and odd rows AliceBlue, using the same banding rule as
        ' SetAlternateColor.
        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then Lv1.Items(i).BackColor = White Else Lv1.Items(i).BackColor = AliceBlue
        Next

        GetOptions()
        GetSMSEntryOptions()
        ' Label captions are swapped for Unicode text only when the chosen language is not
        ' English.
        If GetLanguageName <> "English" Then GetlblUnicode()
        cboShift.SelectedIndex = 0
        cboMilkType.SelectedIndex = 0


        datepickaa()
        maxdaterecord()
        ' With an empty search box the Like pattern is just the wildcard, so every account with
        ' ON7 null or 0 is listed.
        LvAccountLoad()
    End Sub
    ''' <summary>
    ''' Each FinancialYear row overwrites MinDate and MaxDate, so the last row read sets the range.
    ''' On Error Resume Next lets the form keep loading if an assignment is rejected.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rsfor As DAO.Recordset
        rsfor = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While rsfor.EOF = False
            dtpDate.MinDate = rsfor.Fields("StartDate").Value
            dtpDate.MaxDate = rsfor.Fields("EndDate").Value
            rsfor.MoveNext()
        End While
        rsfor.Close()
    End Function
    ''' <summary>
    ''' Moves the picker to today and chooses the shift from the hour. For example, 11:59 gives
    ''' index 0 (AM) and 12:00 gives index 1 (PM). If today lies outside the picker's range, the
    ''' error is skipped and the shift is still set.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim lastdate, CurTime As String, rsRateView As DAO.Recordset

        Dim NullValue As DBNull = DBNull.Value
        lastdate = dtpDate.Value
        lastdate = Format(Now, "dd-MM-yyyy")
        dtpDate.Value = Now.Date
        CurTime = Now.Hour
        If Now.Hour < 12 Then CurTime = "AM" Else CurTime = "PM"
        If CurTime = "AM" Then
            cboShift.SelectedIndex = 0
        Else
            cboShift.SelectedIndex = 1
        End If

        Err.Clear()
    End Function
    ''' <summary>
    ''' Tests the lowest bit. For example, 4 And 1 = 0 is even and 5 And 1 = 1 is odd.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1
            If (i Mod 2 = 0) Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then cboShift.Focus()
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub cboShift_GotFocus(sender As Object, e As EventArgs) Handles cboShift.GotFocus
        ' Opening the list on focus lets the shift be chosen with the arrow keys right after Enter
        ' from the date.
        cboShift.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter reloads the entry list for the chosen shift at the same moment the cursor moves on to
    ''' the voucher number.
    ''' </summary>
    Private Sub cboShift_KeyDown(sender As Object, e As KeyEventArgs) Handles cboShift.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVchNo.Focus()
            Lv1Load()
        End If
    End Sub

    Private Sub txtVchNo_GotFocus(sender As Object, e As EventArgs) Handles txtVchNo.GotFocus
        txtVchNo.BackColor = White
        ' A voucher number is fetched only while the save button reads "&Save". Under any other
        ' caption the number already shown is kept.
        If cmdSave.Text = "&Save" Then GetVchNo()
    End Sub

    Private Sub txtVchNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = Keys.Enter Then txtPartyCode.Focus()
    End Sub

    Private Sub txtVchNo_TextChanged(sender As Object, e As EventArgs) Handles txtVchNo.TextChanged

    End Sub

    ''' <summary>
    ''' With an empty code, Enter opens the lookup list. Otherwise a False result from
    ''' GetPickAccountName goes on to load the farmer's balance, and True shows the prompt and keeps
    ''' focus on the code box.
    ''' </summary>
    Private Sub txtPartyCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPartyCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPartyCode.Text = "" Then
                If fraLv.Visible = False Then fraLv.Visible = True : LvAccountLoad()
                txtPartyCode.Focus()
            Else
                If GetPickAccountName() = False Then
                    GetFarmerBalance()
                Else
                    MsgBox("Enter Party Code", vbInformation, "") : txtPartyCode.Focus()
                End If
            End If
            If GetAlreadyPunched() = False Then
            End If
        End If

        ' F1 opens the account form for the selected farmer and needs a non-zero code. F3 opens
        ' the same form without setting an account.
        If e.KeyCode = Keys.F1 Then
            If Val(txtPartyCode.Text) = 0 Then Exit Sub
            ' LyEdit hands the account ID to the account form before LvEditAccount runs.
            LyEdit = Val(txtAccountID.Text)
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
            LvEditAccount()
        End If
        If e.KeyCode = Keys.F3 Then
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
        End If
        ' Down arrow moves from the code box into the open lookup list and selects its first row.
        If e.KeyCode = Keys.Down Then
            If fraLv.Visible = True Then

                If LvAccount.Items.Count > 0 Then
                    LvAccount.Focus()
                    LvAccount.Items(0).Selected = True
                    LvAccount.Focus()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Finds the account by the ID box; non-numeric text gives Val 0. Appending "" turns null
    ''' fields into empty strings. On a match it also stores the mobile in GetPartyMobileNo, hides
    ''' the lookup and moves on to quantity. With no match nothing changes.
    ''' </summary>
    Function GetAccountID()
        Dim rsAsset As DAO.Recordset
        rsAsset = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If rsAsset.EOF = False Then
            lblFarmerName.Text = rsAsset.Fields("AccountName").Value & ""
            txtAccountID.Text = rsAsset.Fields("AccountID").Value & ""
            lblPrintName.Text = rsAsset.Fields("PrintName").Value & ""
            lblMobile.Text = rsAsset.Fields("mobile").Value & ""
            GetPartyMobileNo = rsAsset.Fields("mobile").Value & ""
            txtPartyCode.Text = rsAsset.Fields("PartyCode").Value & ""
            fraLv.Visible = False
            txtQty.Focus()
        End If
        rsAsset.Close()
    End Function
    Function GetAccountWiseRate()
        Dim rsAsset As DAO.Recordset
        Dim NullValue As DBNull = DBNull.Value
        rsAsset = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
        If rsAsset.EOF = False Then


            ' Index 0 uses ON1 as the rate and ON3 as the CLR. The other milk type uses ON2 and
            ' ON4. The CLR box is only overwritten when the stored value is non-zero.
            If cboMilkType.SelectedIndex = 0 Then
                txtMilkRate.Text = IIf(rsAsset.Fields("ON1").Value Is NullValue, 0, rsAsset.Fields("ON1").Value)

                If IIf(rsAsset.Fields("ON3").Value Is NullValue, 0, rsAsset.Fields("ON3").Value) = 0 Then

                Else
                    txtCLRPercentage.Text = IIf(rsAsset.Fields("ON3").Value Is NullValue, 0, rsAsset.Fields("ON3").Value)

                End If
            Else
                txtMilkRate.Text = IIf(rsAsset.Fields("ON2").Value Is NullValue, 0, rsAsset.Fields("ON2").Value)

                If IIf(rsAsset.Fields("ON4").Value Is NullValue, 0, rsAsset.Fields("ON4").Value) = 0 Then

                Else
                    txtCLRPercentage.Text = IIf(rsAsset.Fields("ON4").Value Is NullValue, 0, rsAsset.Fields("ON4").Value)

                End If
            End If
            ' These shared values keep both milk types' settings, whichever type is selected. If
            ' no account matched, the previous values stay and still drive the subtotal below.
            GetAccountBMRate = IIf(rsAsset.Fields("ON1").Value Is NullValue, 0, rsAsset.Fields("ON1").Value)
            GetAccountCMRate = IIf(rsAsset.Fields("ON2").Value Is NullValue, 0, rsAsset.Fields("ON2").Value)

            GetAccountBMCLR = IIf(rsAsset.Fields("ON3").Value Is NullValue, 0, rsAsset.Fields("ON3").Value)
            GetAccountCowCLR = IIf(rsAsset.Fields("ON4").Value Is NullValue, 0, rsAsset.Fields("ON4").Value)
            GetAccountBMRateType = rsAsset.Fields("OT1").Value & ""
            GetAccountCowRateType = rsAsset.Fields("OT2").Value & ""
        End If
        rsAsset.Close()

        ' With a "Fat" rate type, subtotal = qty × fat% × rate; otherwise it is qty × rate. For
        ' example, 10 × 6.5 × 8 = 520.00, or 10 × 40 = 400.00.
        If cboMilkType.SelectedIndex = 0 Then
            If GetAccountBMRateType = "Fat" Then
                txtSubtotal.Text = Format((Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text)), "0.00")
            Else
                txtSubtotal.Text = Format(((Val(txtQty.Text)) * Val(txtMilkRate.Text)), "0.00")

            End If
        Else
            If GetAccountCowRateType = "Fat" Then
                txtSubtotal.Text = Format((Val(Val(txtQty.Text) * Val(txtFatPercentage.Text)) * Val(txtMilkRate.Text)), "0.00")
            Else
                txtSubtotal.Text = Format(((Val(txtQty.Text)) * Val(txtMilkRate.Text)), "0.00")
            End If
        End If
        ' Math.Round rounds halves to even by default. So 520.5 becomes 520, while 521.5 becomes
        ' 522.
        If Val(GetAutoRoundOff) = 1 Then txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
    End Function


    ''' <summary>
    ''' Each keystroke re-queries the lookup list. Clearing the box does not hide the list here.
    ''' </summary>
    Private Sub txtPartyCode_TextChanged(sender As Object, e As EventArgs) Handles txtPartyCode.TextChanged
        If txtPartyCode.Text <> "" Then fraLv.Visible = True
        LvAccountLoad()
    End Sub
    ''' <summary>
    ''' Single quotes are doubled so a name like O'Neil stays inside the SQL string. The * wildcard
    ''' is Jet Like syntax and matches a prefix of the code, name or mobile. For example, "12" finds
    ''' code 123 or a mobile starting 12. The item text is the AccountID, followed by name, code and
    ''' mobile.
    ''' </summary>
    Function LvAccountLoad()
        Dim rsAccount As DAO.Recordset
        Dim SearchText As String = Replace(txtPartyCode.Text, "'", "''")
        rsAccount = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & SearchText & "*' or AccountName Like '" & SearchText & "*' or Mobile Like '" & SearchText & "*') And (ON7 Is Null Or ON7=0)")
        LvAccount.Items.Clear()
        Do While rsAccount.EOF = False
            With LvAccount
                Dim LI As ListViewItem
                LI = .Items.Add(rsAccount.Fields("AccountID").Value)
                LI.SubItems.Add(rsAccount.Fields("AccountName").Value & "")
                LI.SubItems.Add(rsAccount.Fields("PartyCode").Value & "")
                LI.SubItems.Add(rsAccount.Fields("mobile").Value & "")
            End With
            rsAccount.MoveNext()
        Loop
        rsAccount.Close()
    End Function

    Private Sub txtQty_GotFocus(sender As Object, e As EventArgs) Handles txtQty.GotFocus
        ' Selecting the whole quantity lets a new figure replace the old one without deleting it
        ' first.
        SelectAlltext(txtQty)
    End Sub

    Private Sub txtQty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then txtFatPercentage.Focus()
    End Sub

    Private Sub txtQty_TextChanged(sender As Object, e As EventArgs) Handles txtQty.TextChanged
    End Sub

    Private Sub txtFatPercentage_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFatPercentage.KeyDown
        ' Enter goes to SNF when that box is shown, and to CLR otherwise.
        If e.KeyCode = Keys.Enter Then If txtSNFPercentage.Visible = True Then txtSNFPercentage.Focus() Else txtCLRPercentage.Focus()
    End Sub

    ''' <summary>
    ''' The rate setting is recalculated after every key released in the fat box, Enter included.
    ''' </summary>
    Private Sub txtFatPercentage_KeyUp(sender As Object, e As KeyEventArgs) Handles txtFatPercentage.KeyUp
        GetMilkRateSetting()
    End Sub


End Class
