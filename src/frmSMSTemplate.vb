' Lets the user set up outgoing message templates and SMS gateway settings, all stored as
' VatJournal rows told apart by the Tax column. On load the three gateway parts are read into the
' API panel. Lv1 is then filled with a line per event category, or a line per stored row for the
' multi-row categories, and its hidden third column carries each row's VATID. Double-clicking a
' line opens the message panel with that row's text, template ID and channel, and fills LV2 with
' placeholder names that can be appended as {Name} tokens. Saving, deleting and ticking write
' straight to VatJournal by VATID, and save or delete then rebuild Lv1. txtMessageID is shared
' state: Getida overwrites it with the next free VATID, so callers must use the old value first.
Imports MilkDiaryManagement.Module1
Imports System.Drawing
Imports System.Drawing.Text

Public Class frmSMSTemplate

    ''' <summary>
    ''' Holds the single DBNull instance, so field values read through DAO can be tested with Is
    ''' NULL before they are compared or converted.
    ''' </summary>
    Dim NULL As DBNull = DBNull.Value

    ''' <summary>
    ''' Escape closes only the topmost open panel. It checks help first, then the message editor,
    ''' then the API panel, and closes the form only when none of them is visible.
    ''' </summary>
    Private Sub frmSMSTemplate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If fraHelp.Visible = True Then
                fraHelp.Visible = False
            Else
                If fraMessage.Visible = True Then
                    fraMessage.Visible = False
                Else
                    If fraSMSAPI.Visible = True Then
                        fraSMSAPI.Visible = False
                    Else
                        Me.Close()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frmSMSTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        ' Column order matters: the category name, the template text from OM1, the row's VATID in
        ' a zero-width column so it is carried but not shown, and the template ID from OT1. The
        ' other handlers read sub-items 1 to 3 by these positions.
        With Lv1.Columns
            .Add("Send SMS On", 250)
            .Add("SMS Template", 500)
            .Add("MIDE", 0)
            .Add("Template ID", 200)
        End With
        ' LV2 has one unlabelled column, and LV2_DoubleClick reads the placeholder name from it as
        ' sub-item 0.
        With LV2.Columns
            .Add("", 160)
        End With
        GetSMSSetting()
        Call Lv1load()

        ' The banding is applied once, to whatever Lv1load produced here. Lines rebuilt later by
        ' the save and delete handlers keep the default background.
        For i As Integer = 0 To Lv1.Items.Count - 1
            If isEven(i) Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next

    End Sub

    ''' <summary>
    ''' Tests the lowest bit: 4 And 1 is 0, so 4 is even, and 5 And 1 is 1, so 5 is odd. Negative
    ''' values also come out right, for example -3 And 1 is 1.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Dim isEvenNum As Boolean = (numToCheck And 1) = 0
        Return isEvenNum
    End Function

    ''' <summary>
    ''' Colours items by position with Mod 2, giving c1 to indexes 0, 2 and 4 and c2 to 1, 3 and 5.
    ''' Passing White and AliceBlue gives the same banding as the loop in the Load handler.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        For i As Integer = 0 To lv.Items.Count - 1

            If (i Mod 2) = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds Lv1 from VatJournal in a fixed category order, and for each category the first
    ''' query only decides whether any row exists. With none, a placeholder line is added with VATID
    ''' 0 and no tick. Farmer Entry, Address Book, both registers, Summary and Balance List show
    ''' only the first matching row. Milk Purchase, Milk Sale, Stock Sale, Stock Purchase, Payment
    ''' and Receipt reopen the query as Rs1 and add a line per row.
    ''' </summary>
    Public Function Lv1load()
        Lv1.Items.Clear()
        Dim li As ListViewItem
        Dim Rs As DAO.Recordset
        Dim Rs1 As DAO.Recordset
        ' Tax holds the category name, the same text the save handlers write from txtMaterialName,
        ' so a saved template reappears under the category it was edited from.
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Farmer Entry'")
        ' For the placeholder line the three sub-items are still added, because the double-click
        ' and check handlers index into them. The "0" makes Val yield VATID 0 for this line.
        If Rs.EOF Then
            li = Lv1.Items.Add("Farmer Entry")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            li = Lv1.Items.Add("Farmer Entry")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            ' Concatenating an empty string turns a null OT1 into empty text instead of DBNull.
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            ' A null ON2 is read as 0 and leaves the line unchecked, while any non-zero value such
            ' as 1 ticks it. Setting Checked can raise Lv1_ItemCheck, which then writes the same
            ' value back to ON2 for this VATID.
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        ' Each recordset is closed before Rs is reassigned to the next category's query.
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Address Book'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Address Book")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            li = Lv1.Items.Add("Address Book")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Purchase'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Milk Purchase")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            ' Rs only confirmed that rows exist. Rs1 runs the same query again and walks every
            ' Milk Purchase row, adding one line each, so several templates can be listed for this
            ' category.
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Purchase'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Milk Purchase")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                ' Advancing is what lets the loop reach EOF; without MoveNext the same row would
                ' be added endlessly.
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Purchase Register'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Milk Purchase Register")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            ' The register categories show only the first matching row, even if cmdSaveNew has
            ' stored more.
            li = Lv1.Items.Add("Milk Purchase Register")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Sale'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Milk Sale")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            ' Same multi-row pattern as Milk Purchase: each stored Milk Sale row becomes its own
            ' line.
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Sale'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Milk Sale")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Stock Sale'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Stock Sale")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            ' Stock Sale, and Stock Purchase below, list every stored row in the same way.
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Stock Sale'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Stock Sale")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Stock Purchase'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Stock Purchase")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Stock Purchase'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Stock Purchase")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Milk Sale Register'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Milk Sale Register")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            li = Lv1.Items.Add("Milk Sale Register")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Payment'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Payment")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            ' Payment, and Receipt below, also list one line per stored row.
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Payment'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Payment")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Receipt'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Receipt")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            Rs1 = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Receipt'")
            Do While Not Rs1.EOF = True
                li = Lv1.Items.Add("Receipt")
                li.SubItems.Add(Rs1.Fields("OM1").Value)
                li.SubItems.Add(Rs1.Fields("VATID").Value)
                li.SubItems.Add(Rs1.Fields("OT1").Value & "")
                If IIf(Rs1.Fields("ON2").Value Is NULL, 0, Rs1.Fields("ON2").Value) = 0 Then
                    li.Checked = False
                Else
                    li.Checked = True
                End If
                Rs1.MoveNext()
            Loop
            Rs1.Close()
        End If
        Rs.Close()
        ' Summary and Balance List follow the single-row pattern and show only the first match.
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Summary'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Summary")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            li = Lv1.Items.Add("Summary")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From VatJournal Where Tax='Balance List'")
        If Rs.EOF Then
            li = Lv1.Items.Add("Balance List")
            li.SubItems.Add("")
            li.SubItems.Add("0")
            li.SubItems.Add("")
        Else
            li = Lv1.Items.Add("Balance List")
            li.SubItems.Add(Rs.Fields("OM1").Value)
            li.SubItems.Add(Rs.Fields("VATID").Value)
            li.SubItems.Add(Rs.Fields("OT1").Value & "")
            If IIf(Rs.Fields("ON2").Value Is NULL, 0, Rs.Fields("ON2").Value) = 0 Then
                li.Checked = False
            Else
                li.Checked = True
            End If
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Reads the gateway settings row into the API panel, with OM1, OM2 and OM3 holding the three
    ''' parts. If several SMS Setting rows exist, the loop leaves the last one's values in the
    ''' boxes. With none, the boxes are left unchanged.
    ''' </summary>
    Public Function GetSMSSetting()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("Select * From [VatJournal] Where Tax='SMS Setting'")
        With Rs
            Do While Not .EOF = True
                txtSMSAPI.Text = Rs.Fields("OM1").Value & ""
                txtPart2.Text = Rs.Fields("OM2").Value & ""
                txtPart3.Text = Rs.Fields("OM3").Value & ""
                .MoveNext()
            Loop
            .Close()
        End With
    End Function

    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        fraSMSAPI.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the API panel; Escape or lblClose hides it as well.
    ''' </summary>
    Private Sub cmdSMSAPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSMSAPI.Click
        If fraSMSAPI.Visible = True Then
            fraSMSAPI.Visible = False
        Else
            fraSMSAPI.Visible = True
        End If
    End Sub

    Private Sub lblhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblhelp.Click
        If fraHelp.Visible = False Then
            fraHelp.Visible = True
        Else
            fraHelp.Visible = False
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the settings instead of updating them: every SMS Setting row is deleted and exactly
    ''' one new row is added, so GetSMSSetting then finds a single row.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim Rs As DAO.Recordset
        cnDao.Execute("Delete * From [VatJournal] Where [Tax]='SMS Setting'")
        ' The whole table is opened only to call AddNew. The new row receives Tax plus the three
        ' gateway parts.
        Rs = cnDao.OpenRecordset("Select * From VatJournal")
        Rs.AddNew()
        Rs.Fields("Tax").Value = "SMS Setting"
        Rs.Fields("OM1").Value = txtSMSAPI.Text
        Rs.Fields("OM2").Value = txtPart2.Text
        Rs.Fields("OM3").Value = txtPart3.Text
        Rs.Update()
        Rs.Close()
        ' Copies the parts into the SMSAPIPart variables, so values entered here are used without
        ' reading the table again.
        SMSAPIPart1 = txtSMSAPI.Text
        SMSAPIPart2 = txtPart2.Text
        SMSAPIPart3 = txtPart3.Text
        MsgBox("SMS API Sucessfully Integrated", MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Writes the next free VATID into txtMessageID: the highest VATID across every VatJournal row,
    ''' whatever its Tax, plus one. An empty table gives a null Max, read as 0, so the first ID is
    ''' 1. With IDs 3, 5 and 7 present it writes 8.
    ''' </summary>
    Public Function Getida()

        Dim Myida As DBNull = DBNull.Value
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Max([VATID]) From [VatJournal]")

        If Rs.EOF = False Then
            txtMessageID.Text = IIf(Rs.Fields(0).Value Is Myida, 0, Rs.Fields(0).Value) + 1
        End If
        Rs.Close()
    End Function

    ''' <summary>
    ''' Saves an edit by deleting the row with the current VATID and inserting a new one under a
    ''' freshly allocated ID, so a template's VATID can change. The delete must run before Getida
    ''' overwrites txtMessageID. With IDs 3, 5 and 7, editing 7 deletes it, Max drops to 5 and the
    ''' row is saved as 6. Editing 3 instead saves it as 8.
    ''' </summary>
    Private Sub cmdOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK1.Click
        ' An empty message is refused with a prompt, whereas cmdSaveNew simply returns in the same
        ' case.
        If txtMessage.Text = "" Then
            MsgBox("Enter Mesaage Templates", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Val turns empty or non-numeric text into 0, so the SQL always gets a number. A
        ' placeholder line therefore deletes by VATID 0.
        cnDao.Execute("Delete * From [VatJournal] Where  VATID =" & Val(txtMessageID.Text) & "")
        Getida()
        Dim rsEntry As DAO.Recordset
        rsEntry = cnDao.OpenRecordset("Select * From [VatJournal] Order By VATID")
        rsEntry.AddNew()
        rsEntry.Fields("VATID").Value = Val(txtMessageID.Text)
        rsEntry.Fields("Tax").Value = txtMaterialName.Text
        rsEntry.Fields("OM1").Value = txtMessage.Text
        rsEntry.Fields("OT1").Value = txtTemplateID.Text
        ' OT2 stores the channel. If neither option is checked it is left unset, and the
        ' double-click handler reads that back as SMS.
        If optSMS.Checked = True Then
            rsEntry.Fields("OT2").Value = "SMS"
        ElseIf optWhatsapp.Checked = True Then
            rsEntry.Fields("OT2").Value = "Whatsapp"
        End If
        rsEntry.Update()
        rsEntry.Close()
        MsgBox("SMS Template Saved Sucessfully", MsgBoxStyle.Information, "")
        ' The panel is cleared and hidden, and Lv1 is rebuilt so the hidden column holds the new
        ' VATID. The old line's ID no longer exists in the table.
        txtMessage.Text = ""
        txtTemplateID.Text = ""
        fraMessage.Visible = False
        Call Lv1load()
    End Sub

    ''' <summary>
    ''' Fills the message panel from the selected line and picks the placeholder list by category.
    ''' It reads SelectedItems(0), so a line must be selected. txtMaterialName receives the category
    ''' name, which the save handlers store as Tax.
    ''' </summary>
    Private Sub Lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lv1.DoubleClick
        fraMessage.Visible = True
        Dim Myida As DBNull = DBNull.Value
        txtMessage.Text = Lv1.SelectedItems(0).SubItems.Item(1).Text
        ' Val reduces the hidden column to a number; placeholder lines give 0.
        txtMessageID.Text = Val(Lv1.SelectedItems(0).SubItems.Item(2).Text)
        txtTemplateID.Text = Lv1.SelectedItems(0).SubItems.Item(3).Text & ""
        txtMaterialName.Text = Lv1.SelectedItems(0).SubItems.Item(0).Text
        ' The channel comes from the table, not from the list. An OT2 of Whatsapp selects that
        ' option, and null or any other value selects SMS.
        Dim Rs As DAO.Recordset = cnDao.OpenRecordset("Select * From VatJournal Where VATID=" & Val(txtMessageID.Text) & "")
        If Rs.EOF = False Then
            If IIf(Rs.Fields("OT2").Value Is Myida, "", Rs.Fields("OT2").Value) = "Whatsapp" Then
                optWhatsapp.Checked = True
            Else
                optSMS.Checked = True
            End If
        End If
        Rs.Close()
        ' Categories share placeholder lists. Address Book uses the farmer list; Milk Sale and
        ' both registers use the milk list. Stock Purchase uses the stock list, and Receipt uses
        ' the payment list. A category not matched here leaves LV2 holding whatever list it had
        ' before.
        If Lv1.SelectedItems(0).SubItems.Item(0).Text = "Farmer Entry" Then
            lblMessageType.Text = "Set SMS Template For Farmer Entry"
            AddListFarmerEntry()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Address Book" Then
            lblMessageType.Text = "Set SMS Template For Address Book"
            AddListFarmerEntry()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Milk Purchase" Then
            lblMessageType.Text = "Set SMS Template For Milk Purchase"
            AddListMilkPurchase()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Milk Purchase Register" Then
            lblMessageType.Text = "Set SMS Template For Milk Purchase Register"
            AddListMilkPurchase()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Milk Sale" Then
            lblMessageType.Text = "Set SMS Template For Milk Sale"
            AddListMilkPurchase()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Stock Sale" Then
            lblMessageType.Text = "Set SMS Template For Stock Sale"
            AddListStockSale()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Stock Purchase" Then
            lblMessageType.Text = "Set SMS Template For Stock Purchase"
            AddListStockSale()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Milk Sale Register" Then
            lblMessageType.Text = "Set SMS Template For Milk Sale Register"
            AddListMilkPurchase()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Payment" Then
            lblMessageType.Text = "Set SMS Template For Payment"
            AddListPayment()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Receipt" Then
            lblMessageType.Text = "Set SMS Template For " & Lv1.SelectedItems(0).SubItems.Item(0).Text
            AddListPayment()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Summary" Then
            lblMessageType.Text = "Set SMS Template For " & Lv1.SelectedItems(0).SubItems.Item(0).Text
            AddListSummary()
        ElseIf Lv1.SelectedItems(0).SubItems.Item(0).Text = "Balance List" Then
            lblMessageType.Text = "Set SMS Template For " & Lv1.SelectedItems(0).SubItems.Item(0).Text
            AddListBalance()
        End If
    End Sub

    ''' <summary>
    ''' Appends the chosen name in braces at the end of the message, whatever the caret position.
    ''' For example, Farmer Name adds {Farmer Name} and &lt;Enter&gt; adds {&lt;Enter&gt;}.
    ''' </summary>
    Private Sub LV2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV2.DoubleClick
        txtMessage.Text = txtMessage.Text & "{" & LV2.SelectedItems(0).SubItems.Item(0).Text & "}"
    End Sub

    ''' <summary>
    ''' Each AddList method clears LV2 first, so switching categories replaces the names instead of
    ''' piling them up.
    ''' </summary>
    Public Function AddListFarmerEntry()
        LV2.Items.Clear()
        LV2.Items.Add("Farmer Name")
        LV2.Items.Add("Opening Balance")
        LV2.Items.Add("Dr. / Cr.")
        LV2.Items.Add("Current Ledger Balance")
        LV2.Items.Add("Code")
        LV2.Items.Add("Mobile")
        LV2.Items.Add("BM Rate")
        LV2.Items.Add("CM Rate")
        LV2.Items.Add("Address")
        LV2.Items.Add("City")
        LV2.Items.Add("Age")
        LV2.Items.Add("Gender")
        LV2.Items.Add("Caste")
        LV2.Items.Add("Bank Name")
        LV2.Items.Add("Bank Account No.")
        LV2.Items.Add("ID Card No.")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' This milk list serves Milk Purchase, Milk Sale and both registers.
    ''' </summary>
    Public Function AddListMilkPurchase()
        LV2.Items.Clear()
        LV2.Items.Add("Date")
        LV2.Items.Add("Shift")
        LV2.Items.Add("Entry No.")
        LV2.Items.Add("Code")
        LV2.Items.Add("Farmer Name")
        LV2.Items.Add("Mobile")
        LV2.Items.Add("Ltr.")
        LV2.Items.Add("Fat%")
        LV2.Items.Add("SNF%")
        LV2.Items.Add("CLR%")
        LV2.Items.Add("Rate")
        LV2.Items.Add("Caste")
        LV2.Items.Add("Rate Per Ltr.")
        LV2.Items.Add("Milk Type")
        LV2.Items.Add("FAT Kg")
        LV2.Items.Add("SNF Kg")
        LV2.Items.Add("Fat Rate")
        LV2.Items.Add("SNF Rate")
        LV2.Items.Add("FAT Amt")
        LV2.Items.Add("SNF Amt")
        LV2.Items.Add("Total Amt")
        LV2.Items.Add("Avg. Rate")
        LV2.Items.Add("Current Ledger Balance")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' Shared by Stock Sale and Stock Purchase.
    ''' </summary>
    Public Function AddListStockSale()
        LV2.Items.Clear()
        LV2.Items.Add("Date")
        LV2.Items.Add("Shift")
        LV2.Items.Add("Entry No.")
        LV2.Items.Add("Code")
        LV2.Items.Add("Farmer Name")
        LV2.Items.Add("Mobile")
        LV2.Items.Add("ItemName")
        LV2.Items.Add("Ltr.")
        LV2.Items.Add("Rate")
        LV2.Items.Add("Total Amt")
        LV2.Items.Add("Current Ledger Balance")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' Shared by Payment and Receipt, so both offer Receipt No. and Receipt Amount.
    ''' </summary>
    Public Function AddListPayment()
        LV2.Items.Clear()
        LV2.Items.Add("Date")
        LV2.Items.Add("Receipt No.")
        LV2.Items.Add("Code")
        LV2.Items.Add("Party Name")
        LV2.Items.Add("Receipt Amount")
        LV2.Items.Add("Remarks")
        LV2.Items.Add("Current Ledger Balance")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' Used only for Summary; it adds the date range and period totals.
    ''' </summary>
    Public Function AddListSummary()
        LV2.Items.Clear()
        LV2.Items.Add("Code")
        LV2.Items.Add("Party Name")
        LV2.Items.Add("Mobile")
        LV2.Items.Add("Op. Bal.")
        LV2.Items.Add("Milk Ltr.")
        LV2.Items.Add("Average Fat%")
        LV2.Items.Add("Average SNF%")
        LV2.Items.Add("Milk Amt.")
        LV2.Items.Add("Advance")
        LV2.Items.Add("Commission")
        LV2.Items.Add("Balance Amt.")
        LV2.Items.Add("From Date")
        LV2.Items.Add("To Date")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' Used only for Balance List.
    ''' </summary>
    Public Function AddListBalance()
        LV2.Items.Clear()
        LV2.Items.Add("Code")
        LV2.Items.Add("Party Name")
        LV2.Items.Add("Mobile")
        LV2.Items.Add("Balance Amt.")
        LV2.Items.Add("To Date")
        LV2.Items.Add("Name of Company")
        LV2.Items.Add("User Name")
        LV2.Items.Add("Current Date")
        LV2.Items.Add("Current Time")
        LV2.Items.Add("<Enter>")
    End Function

    ''' <summary>
    ''' Deletes the row whose VATID is in the message panel and rebuilds the list, with no
    ''' confirmation step. On a placeholder line that VATID is 0.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        cnDao.Execute("Delete * From [VATJournal] Where VATID=" & Int(txtMessageID.Text) & "")
        MsgBox("SMS Template Deleted", MsgBoxStyle.Information)
        fraMessage.Visible = False
        Call Lv1load()
    End Sub

    ''' <summary>
    ''' Writes the new tick state straight to ON2 of the row whose VATID is in the line's hidden
    ''' column, using the value the event reports before the item changes. Placeholder lines carry
    ''' 0, and the rebuild never ticks them.
    ''' </summary>
    Private Sub Lv1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles Lv1.ItemCheck
        If e.NewValue = CheckState.Checked Then
            cnDao.Execute("Update [VATJournal] Set ON2=1 Where VATID=" & Val(Lv1.Items(e.Index).SubItems.Item(2).Text) & "")
        ElseIf e.NewValue = CheckState.Unchecked Then
            cnDao.Execute("Update [VATJournal] Set ON2=0 Where VATID=" & Val(Lv1.Items(e.Index).SubItems.Item(2).Text) & "")
        End If
    End Sub

    ''' <summary>
    ''' Selecting the ticked line makes it the current selection, which is what SelectedItems(0) in
    ''' the double-click handler reads.
    ''' </summary>
    Private Sub Lv1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles Lv1.ItemChecked
        e.Item.Selected = True
    End Sub

    Private Sub lblClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose2.Click
        fraMessage.Visible = False
    End Sub

    ''' <summary>
    ''' Adds a new row under the next VATID without deleting the one being edited, so the category
    ''' gains another template. Multi-row categories show it as an extra line, while single-row
    ''' categories keep showing only their first stored row.
    ''' </summary>
    Private Sub cmdSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveNew.Click
        If txtMessage.Text = "" Then
            Exit Sub
        End If
        ' Getida overwrites txtMessageID here, so the row that was open in the panel is left in
        ' the table untouched.
        Getida()
        Dim rsEntry As DAO.Recordset
        rsEntry = cnDao.OpenRecordset("Select * From [VatJournal] Order By VATID")
        rsEntry.AddNew()
        rsEntry.Fields("VATID").Value = Val(txtMessageID.Text)
        rsEntry.Fields("Tax").Value = txtMaterialName.Text
        rsEntry.Fields("OM1").Value = txtMessage.Text
        rsEntry.Fields("OT1").Value = txtTemplateID.Text
        If optSMS.Checked = True Then
            rsEntry.Fields("OT2").Value = "SMS"
        ElseIf optWhatsapp.Checked = True Then
            rsEntry.Fields("OT2").Value = "Whatsapp"
        End If
        rsEntry.Update()
        rsEntry.Close()
        MsgBox("SMS Template Saved Sucessfully", MsgBoxStyle.Information, "")
        txtMessage.Text = ""
        txtTemplateID.Text = ""
        fraMessage.Visible = False
        Call Lv1load()
    End Sub
End Class
