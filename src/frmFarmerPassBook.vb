' Lets the user pick a farmer account for a date range, with labels, totals boxes and grids for
' the results. An account is found either by typing a name prefix or party code into txtPartyCode
' and pressing Enter, which runs GetPickAccountName, or by choosing a row in the LvAccount list
' inside the fraLv panel and pressing Enter, which runs GetAccountID. Both lookups fill the same
' controls (name, print name, mobile, account ID, party code), then hide the list panel and move
' focus to the From date picker. txtAccountID carries the chosen ID from the list into
' GetAccountID.
Partial Public Class frmFarmerPassBook
    Inherits System.Windows.Forms.Form

    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdPrintSlips As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPartyCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents lblPrintName As System.Windows.Forms.Label
    Friend WithEvents lblFarmerName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAccountID As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotal9 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal8 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal7 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal6 As System.Windows.Forms.TextBox
    Friend WithEvents lblV1 As System.Windows.Forms.Label
    Friend WithEvents txtTotal5 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAverageRate As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkDirectPrint As System.Windows.Forms.CheckBox
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents fraLv As System.Windows.Forms.Panel
    Friend WithEvents LvAccount As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSNFKg As System.Windows.Forms.TextBox
    Friend WithEvents txtFATKg As System.Windows.Forms.TextBox
    Friend WithEvents txtStockPrch As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

    Private Sub txtPartyCode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPartyCode.KeyDown
        ' Enter on an empty box opens the account list instead of searching. The list is reloaded
        ' only when the panel was hidden, so an open list keeps what it already shows.
        If e.KeyCode = Keys.Return Then
            If txtPartyCode.Text = "" Then
                If Not fraLv.Visible Then
                    fraLv.Visible = True
                    LvAccountLoad()
                End If
                txtPartyCode.Focus()
            Else
                ' A match returns False, so the empty branch runs and the form is already filled.
                ' True means no account matched, and the Else branch prompts the user and keeps
                ' focus in the box.
                If Not GetPickAccountName() Then

                Else
                    MsgBox("Enter Party Code", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
                    txtPartyCode.Focus()
                End If
            End If
        End If
        ' Down arrow moves the keyboard to the open list and selects its first row, so the user
        ' can move through the rows and press Enter to choose one. Nothing happens when the list
        ' is hidden or empty.
        If e.KeyCode = Keys.Down Then
            If fraLv.Visible Then
                If LvAccount.Items.Count > 0 Then
                    LvAccount.Focus()
                    LvAccount.Items(0).Selected = True
                    LvAccount.Focus()
                End If
            End If
        End If
    End Sub
    Function GetPickAccountName() As Boolean
        ' Returns True only when no account matched; a match leaves the default False. Single
        ' quotes are doubled so typed text stays inside the SQL literal. The name is matched as a
        ' prefix through the DAO wildcard, and the party code as typed. The ON7 condition applies
        ' to both branches.
        With cnDao.OpenRecordset("Select * From Account Where ((AccountName Like '" & Replace(txtPartyCode.Text, "'", "''") & "*' OR PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "') And (ON7 Is Null Or ON7=0))")
            ' Only the first returned row is used. When a name prefix matches several accounts,
            ' the recordset order decides which one wins, since the query has no ORDER BY.
            If Not .EOF Then
                lblFarmerName.Text = .Fields("AccountName").Value
                txtAccountID.Text = .Fields("AccountID").Value
                ' Concatenating with "" turns a Null field value into empty text for accounts
                ' without a print name or mobile.
                lblPrintName.Text = ("" & .Fields("PrintName").Value & "")
                lblMobile.Text = ("" & .Fields("mobile").Value & "")
                ' Writing the stored party code raises txtPartyCode_TextChanged, which shows the
                ' panel and reloads the list. The panel is hidden on the next line, so that step
                ' must stay after this assignment.
                txtPartyCode.Text = .Fields("PartyCode").Value
                fraLv.Visible = False
                dtpFromDate.Focus()
                .Close()
            Else
                GetPickAccountName = True
                .Close()
            End If
        End With
    End Function
    Private Sub LvAccount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LvAccount.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Enter acts only when a row is selected. The row's first column is taken as the
            ' account ID, and Val turns non-numeric text into 0.
            If Val(LvAccount.SelectedItems.Count) > 0 Then
                txtAccountID.Text = Val(LvAccount.SelectedItems(0).SubItems(0).Text)
                GetAccountID()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks the account up by the numeric ID in txtAccountID and fills the same controls as
    ''' GetPickAccountName. Unlike the name search, it applies no ON7 condition and declares no
    ''' return value. If no row matches, for example an ID of 0 from non-numeric text, the form is
    ''' left as it was and the list stays open.
    ''' </summary>
    Function GetAccountID()
        With cnDao.OpenRecordset("Select * From Account Where AccountID =" & Val(txtAccountID.Text) & "")
            If Not .EOF Then
                lblFarmerName.Text = ("" & .Fields("AccountName").Value & "")
                txtAccountID.Text = ("" & .Fields("AccountID").Value & "")
                lblPrintName.Text = ("" & .Fields("PrintName").Value & "")
                lblMobile.Text = ("" & .Fields("mobile").Value & "")
                ' As in GetPickAccountName, writing the party code raises TextChanged and reopens
                ' the panel, so the panel is hidden only afterwards.
                txtPartyCode.Text = ("" & .Fields("PartyCode").Value & "")
                fraLv.Visible = False
                dtpFromDate.Focus()
            End If
            ' Closing here covers both the found and the not-found case.
            .Close()
        End With
    End Function
    Private Sub txtPartyCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPartyCode.TextChanged
        ' The panel is shown for any non-empty text but never hidden here. The list is reloaded on
        ' every keystroke, including when the box is cleared.
        If txtPartyCode.Text <> "" Then fraLv.Visible = True
        LvAccountLoad()
    End Sub
End Class
