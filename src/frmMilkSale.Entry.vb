' The partial class runs the keyboard-driven entry screen for milk sales. On load it builds the
' entry grid, reads message options from VatJournal and the date limits from FinancialYear, then
' picks today's date and a shift from the clock. Enter moves focus through date, shift, voucher,
' party, quantity, fat, SNF or CLR, milk type, rate and subtotal. The party lookup list filters
' Account rows as the code box changes, and picking a row fills the farmer labels. Fat and rate
' keystrokes recompute the rate and subtotal through shared module-level settings.
Option Strict Off
Option Explicit On

Partial Public Class frmMilkSale
    Inherits System.Windows.Forms.Form

    Public WithEvents lblShift As System.Windows.Forms.Label
	
    ''' <summary>
    ''' Scans every SMS (or untagged) Milk Sale row and then every Whatsapp row, so each setting
    ''' ends up holding ON2 of the last row read, with a null read as 0. No rows leaves the value
    ''' unchanged.
    ''' </summary>
    Public Function GetSMSEntryOptions()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Sale') And (OT2 Is Null or OT2='SMS')")
        Do While Rs.EOF = False
            GetSMSTemp = IIf(Rs!ON2 Is NULL, 0, Rs!ON2)
            Rs.MoveNext()
        Loop
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Sale') And (OT2='Whatsapp')")
        Do While Rs.EOF = False
            GetWhatsappSMSTemp = IIf(Rs!ON2 Is NULL, 0, Rs!ON2)
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function
	
	
	Private Sub frmMilkSale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
	End Sub
	
	Private Function lblBackColor()
		lblFarmerName.BackColor = System.Drawing.Color.White
		lblPrintName.BackColor = System.Drawing.Color.White
		lblMobile.BackColor = System.Drawing.Color.White
		lblTime.BackColor = System.Drawing.Color.White
		lblMsg.BackColor = System.Drawing.Color.White
		lblBalance.BackColor = System.Drawing.Color.White
	End Function
	
	Private Sub frmMilkSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)

        lblBackColor()
		
		' Widths of 0 hide ID, CLR and SNFKg. ID stays first so that SubItems(0) holds the key
		' that the double-click edit reads.
		With Lv1.Columns
			.Add("ID", 0)
			.Add("Entry", 50)
			.Add("Milk", 50, HorizontalAlignment.Center)
            .Add("Code", 80, HorizontalAlignment.Center)
            .Add("Name", 280)
            .Add("Qty", 80, HorizontalAlignment.Right)
			.Add("Fat %", 80, HorizontalAlignment.Right)
			.Add("Fat Kg.", 80, HorizontalAlignment.Right)
			.Add("CLR", 0)
			.Add("SNF %", 80, HorizontalAlignment.Right)
			.Add("Rate", 80, HorizontalAlignment.Right)
			.Add("Net Amt.", 130, HorizontalAlignment.Right)
			.Add("SNFKg", 0, HorizontalAlignment.Right)
		End With
		
		Panel1.Dock = DockStyle.Fill
		'////////////* Set Alternet Color *///////////
		Dim CountRows As Integer
		For CountRows = 0 To Lv1.Items.Count - 1
			If isEven(CountRows) = True Then Lv1.Items(CountRows).BackColor = Color.White Else Lv1.Items(CountRows).BackColor = System.Drawing.Color.AliceBlue
		Next CountRows
		'/////////////////* End *//////////////////
		GetSMSEntryOptions()
		
		Call GetOptions()
		If GetLanguageName <> "English" Then Call GetlblUnicode()
		
		' Shift starts at index 0, but maxdaterecord runs after this and may switch it to index 1.
		' datepickaa runs first so that today's date is set inside the year's limits.
		cboShift.SelectedIndex = 0
		cboMilkType.SelectedIndex = 0
        Call datepickaa()
        Call maxdaterecord()
    End Sub

    ''' <summary>
    ''' Keeps the OM1 template of the last SMS row whose ON2 is 1. If no row has ON2 = 1,
    ''' GetMessageTemplate keeps its earlier value.
    ''' </summary>
    Public Function GetSMSTempEntryWise()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax In ('Milk Sale') And (OT2 Is Null OR OT2='SMS')")
        Do While Rs.EOF = False
            If IIf(Rs!ON2 Is NULL, 0, Rs!ON2) = 1 Then
                GetMessageTemplate = Rs!OM1 & ""
            End If
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Function

    ''' <summary>
    ''' Each FinancialYear row overwrites both limits, so the last row decides the range. Errors
    ''' from any assignment are passed over and the loop goes on.
    ''' </summary>
    Public Function datepickaa()
        On Error Resume Next
        Dim rsd As DAO.Recordset
        rsd = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While Not rsd.EOF
            dtpDate.MinDate = rsd.Fields("StartDate").Value
            dtpDate.MaxDate = rsd.Fields("EndDate").Value
            rsd.MoveNext()
        End While
        rsd.Close()
    End Function
	
	''' <summary>
	''' Picks the shift from the hour: before noon gives index 0 and noon or later gives index 1.
	''' For example, 11:59 gives 0 and 12:00 gives 1.
	''' </summary>
	Public Function maxdaterecord()
        On Error Resume Next

        dtpdate.Value = Now.Date
        Dim Tt As String
        Dim DateAndTime As Date = Now
        If DateAndTime.Hour >= 12 Then
            Tt = "PM"
        Else
            Tt = "AM"
        End If
        If Tt = "AM" Then
            cboShift.SelectedIndex = 0
        Else
            cboShift.SelectedIndex = 1
        End If
    End Function
	
	''' <summary>
	''' Tests the lowest bit, so 0, 2 and 4 give True. Otherwise the function returns its default of
	''' False.
	''' </summary>
	Private Function isEven(numToCheck As Integer) As Boolean
		If (numToCheck And &H1) = 0 Then isEven = True
	End Function
	
	Private Sub SetAlternateColor(lv As ListView, c1 As Color, c2 As Color)
		Dim I As Integer
		For I = 0 To lv.Items.Count - 1
			' Even positions get c1 and odd positions get c2, so row 0 always takes the first
			' color.
			If I Mod 2 = 0 Then lv.Items(I).BackColor = c1 Else lv.Items(I).BackColor = c2
		Next I
	End Sub
	
	Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then cboShift.Focus()
	End Sub
	
	Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
		
	End Sub
	
	Private Sub cboShift_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShift.GotFocus
		cboShift.DroppedDown = True
	End Sub
	
	Private Sub cboShift_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboShift.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then
			txtVchNo.Focus()
			' The grid is reloaded only after the shift is confirmed with Enter, so it follows the
			' chosen date and shift.
			Call Lv1Load()
		End If
	End Sub
	
	Private Sub txtVchNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVchNo.GotFocus
		txtVchNo.BackColor = System.Drawing.Color.White
        ' A new voucher number is fetched only while the save button reads "&Save". With any other
        ' caption the number already in the box is kept.
        If cmdSave.Text = "&Save" Then GetVchNo()
	End Sub
	
	Private Sub txtVchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVchNo.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then txtPartyCode.Focus()
    End Sub

    Private Sub txtVchNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVchNo.TextChanged
    End Sub
	
	Private Sub txtPartyCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then
			' An empty code opens the lookup list instead of searching, and focus stays here so
			' Down can move into the list.
			If txtPartyCode.Text = "" Then
				If fraLv.Visible = False Then
					fraLv.Visible = True
					Call LvAccountLoad()
				End If
				txtPartyCode.Focus()
			Else
				' Farmer balance is loaded only when GetPickAccountName returns False. Otherwise
				' the user is asked for the code again.
				If GetPickAccountName = False Then GetFarmerBalance() Else MsgBox("Enter Party Code", MsgBoxStyle.Information, "") : txtPartyCode.Focus()
			End If
			
			If GetAlreadyPunched = False Then
				
			End If
		End If
		
		If e.KeyCode = System.Windows.Forms.Keys.F3 Then
            ' F3 opens the account form as a child of MDIParent1 without closing this form.
            frmAccount.MdiParent = MDIParent1
            frmAccount.Show()
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Down Then
            If fraLv.Visible = True Then
                ' Down moves into the lookup list and selects its first row only when the list is
                ' showing and has rows.
                If LvAccount.Items.Count > 0 Then LvAccount.Focus() : LvAccount.Items(0).Selected = True : LvAccount.Focus()
            End If
        End If
	End Sub
	
	Private Sub LvAccount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then
			If Val(LvAccount.SelectedItems.Count) > 0 Then
				' The first column of the lookup list is AccountID, as LvAccountLoad fills it. Val
				' turns a blank into 0.
				txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
				Call GetAccountID()
				Call GetFarmerBalance()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Fills the farmer labels, the mobile number and the party code from the Account row. When no
	''' row matches, nothing changes and focus stays where it was.
	''' </summary>
	Public Function GetAccountID()
		Dim Rs As DAO.Recordset
		Rs = cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
		If Rs.EOF = False Then
			lblFarmerName.Text = Rs!AccountName & ""
			txtAccountID.Text = Rs!AccountID & ""
            lblPrintName.Text = Rs!PrintName & ""
            lblMobile.Text = Rs!mobile & ""
            GetPartyMobileNo = Rs!mobile & ""
			' Setting the code fires TextChanged, which shows the lookup again. The next line must
			' come after this one to hide it.
			txtPartyCode.Text = Rs!PartyCode & ""
			fraLv.Visible = False
            txtQty.Focus()
		End If
		Rs.Close()
	End Function
	
	Private Sub txtPartyCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPartyCode.TextChanged
		' The list is reloaded on every change, but it is made visible only when the text is not
		' empty.
		If txtPartyCode.Text <> "" Then fraLv.Visible = True
		Call LvAccountLoad()
	End Sub
	
	Public Function LvAccountLoad()
		Dim Rs As DAO.Recordset
		Dim Qd As DAO.QueryDef
		' Does a prefix match on code, name or mobile using the Jet '*' wildcard. Typed text goes
		' in as a parameter rather than being joined into the SQL. Accounts whose ON7 is set and
		' non-zero are left out.
		Qd = cnDao.CreateQueryDef("", "PARAMETERS pFind Text ( 255 ); Select * From Account Where (PartyCode Like pFind & '*' or AccountName Like pFind & '*' or Mobile Like pFind & '*') And (ON7 Is Null Or ON7=0)")
		Qd.Parameters("pFind").Value = txtPartyCode.Text
		Rs = Qd.OpenRecordset()
		Dim Lv As ListViewItem
		' The list is cleared first, so a search with no matches leaves it empty rather than
		' stale.
		LvAccount.Items.Clear()
		Do While Rs.EOF = False
			Lv = LvAccount.Items.Add(Rs.Fields("AccountID").Value & "")
			Lv.SubItems.Add(Rs.Fields("AccountName").Value & "")
			Lv.SubItems.Add(Rs.Fields("PartyCode").Value & "")
			Lv.SubItems.Add(Rs.Fields("mobile").Value & "")
			Rs.MoveNext()
		Loop
		Rs.Close()
		Qd.Close()
	End Function
	
	Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then txtFatPercentage.Focus()
	End Sub
	
	Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
		
	End Sub
	
	
	Private Sub txtFatPercentage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFatPercentage.KeyDown
		' Enter goes to SNF when that box is visible and to CLR otherwise.
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then If txtSNFPercentage.Visible = True Then txtSNFPercentage.Focus() Else txtCLRPercentage.Focus()
		
	End Sub
	
	Private Sub txtFatPercentage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFatPercentage.KeyUp
		' The rate setting is looked up again after every key released in the fat box.
		GetMilkRateSetting()
	End Sub
	
	Private Sub txtFatPercentage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFatPercentage.LostFocus
		' Typing a fat value without a point puts one after the first digit. For example, "45"
		' becomes "4.5" and "123" becomes "1.23", while a single digit such as "6" is left as it
		' is.
		If Len(txtFatPercentage.Text) > 1 Then
			Dim aa As String
            Dim bb As String
            aa = InStr(1, Me.txtFatPercentage.Text, ".")
			If aa = 0 Then
				bb = Mid(txtFatPercentage.Text, 1, 1)
				txtFatPercentage.Text = bb & "." & Mid(txtFatPercentage.Text, 2, 55)
			End If
        End If


        ' Picks the milk type from the fat value. A fat of 0 or of 5 and above gives index 0, and
        ' a fat above 0 but below 5 gives index 1. For example, 4.5 gives 1 and 6.2 gives 0.
        If Val(txtFatPercentage.Text) = 0 Then
            cboMilkType.SelectedIndex = 0
        ElseIf Val(txtFatPercentage.Text) < 5 Then
            cboMilkType.SelectedIndex = 1
        Else
            cboMilkType.SelectedIndex = 0
        End If


    End Sub
	
	Private Sub txtFatPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFatPercentage.TextChanged
		
	End Sub
	
	Private Sub txtSNFPercentage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSNFPercentage.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then cboMilkType.Focus()

    End Sub

	
	Private Sub txtSNFPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSNFPercentage.TextChanged
		
	End Sub
	
	Private Sub cboMilkType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMilkType.GotFocus
		cboMilkType.DroppedDown = True
	End Sub
	
	Private Sub cboMilkType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMilkType.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then txtMilkRate.Focus()
	End Sub
	
	Private Sub cboMilkType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMilkType.KeyUp
		GetMilkRateSetting()
	End Sub
	
	Private Sub cboMilkType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMilkType.SelectedIndexChanged
	End Sub
	
	Private Sub txtMilkRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMilkRate.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then txtSubtotal.Focus()
	End Sub
	
	Private Sub txtMilkRate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMilkRate.KeyUp
		' Recomputes the subtotal from a typed rate only when GetEntryTimeRateChange is 1.
		' Otherwise the subtotal box is left alone.
		If Val(GetEntryTimeRateChange) = 1 Then
			If cboMilkType.SelectedIndex = 0 Then
				If GetBuffaloSet = "Set 28" Then
					GetBuffaloFixRate = Val(txtMilkRate.Text)
					' Under "Set 28" for milk type index 0, the amount is qty × fat × rate / 100.
					' For example, 10 × 6.5 × 50 / 100 = 32.50. The typed rate is also kept in
					' GetBuffaloFixRate.
					txtSubtotal.Text = Format((Val(Val(txtQty.Text) * Val(txtFatPercentage.Text))) * Val(txtMilkRate.Text) / 100, "0.00")
					' Math.Round rounds halves to even by default, so 32.50 becomes 32 and 33.50
					' becomes 34.
					If Val(GetAutoRoundOff) = 1 Then txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
					Exit Sub
				End If
			End If
			' Every other case is a flat qty × rate. For example, 10 × 50 = 500.00.
			txtSubtotal.Text = Format(Val(txtQty.Text) * Val(txtMilkRate.Text), "0.00")
            If Val(GetAutoRoundOff) = 1 Then txtSubtotal.Text = Math.Round(Val(txtSubtotal.Text), 0)
        End If
    End Sub	
	
	
	Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        ' The ID from the hidden first column is stored in LyEdit before LvEditmMilkSale is
        ' called.
        If Val(Lv1.Items.Count) > 0 Then LyEdit = Val(Lv1.SelectedItems(0).SubItems(0).Text) : LvEditmMilkSale()
    End Sub
	
	Private Sub Lv1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewItemEventArgs) Handles Lv1.DrawItem
		' Default drawing is kept, and each draw event recolors every row so that even rows are
		' white and odd rows are AliceBlue.
		e.DrawDefault = True
		Dim CountRows As Integer
		For CountRows = 0 To Lv1.Items.Count - 1
			If isEven(CountRows) = True Then Lv1.Items(CountRows).BackColor = System.Drawing.Color.White Else Lv1.Items(CountRows).BackColor = System.Drawing.Color.AliceBlue
		Next CountRows
	End Sub
	
	Private Sub Lv1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles Lv1.DrawSubItem
		' The same striping is applied per subitem, so cells drawn on their own match their rows.
		e.DrawDefault = True
		Dim CountRows As Integer
		For CountRows = 0 To Lv1.Items.Count - 1
			If isEven(CountRows) = True Then Lv1.Items(CountRows).BackColor = System.Drawing.Color.White Else Lv1.Items(CountRows).BackColor = System.Drawing.Color.AliceBlue
		Next CountRows
    End Sub


End Class
