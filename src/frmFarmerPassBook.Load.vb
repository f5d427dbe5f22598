' Provides the loading, layout and account-lookup side of the farmer pass book form, with every
' query going through the DAO connection cnDao. On load it builds fixed column layouts for Grid1
' and Grid2, gives the three account labels white backgrounds, limits both date pickers to the
' FinancialYear range and then sets them to today. LvAccountLoad fills LvAccount with accounts
' whose party code, name or mobile begins with the text in txtPartyCode. GetPickAccountID takes
' that same text as an exact party code and copies the matching account into the labels and
' txtAccountID. The close button and the Escape key both close the form.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Access.Dao
Imports Microsoft.Office.Interop
Imports System
Imports System.Drawing.Printing

Partial Public Class frmFarmerPassBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds LvAccount from the current txtPartyCode text as a prefix search across three
    ''' columns. It returns nothing, since no value is ever assigned to the function name.
    ''' </summary>
    Public Function LvAccountLoad()
        Dim rsDao As DAO.Recordset
        ' Doubling each single quote keeps the quoted SQL literal closed, so typing O'Neil is sent
        ' as O''Neil and is matched as the name O'Neil.
        Dim searchText As String = Replace(txtPartyCode.Text, "'", "''")
        With cnDao
            ' In DAO/Access SQL the trailing * matches any run of characters, so typing Ra matches
            ' a party code, name or mobile starting with Ra, such as Ram or Rajesh. A row is
            ' listed once even when several of the three columns match.
            rsDao = .OpenRecordset("Select * From Account Where PartyCode Like '" & (searchText) & "*' or AccountName Like '" & (searchText) & "*' or Mobile Like '" & (searchText) & "*'")
        End With

        Dim lstNew As ListViewItem
        ' Clearing first makes each search replace the previous results instead of adding to them.
        LvAccount.Items.Clear()
        Do While Not rsDao.EOF
            ' AccountID becomes the item text, so it fills LvAccount's first column. The subitems
            ' that follow must stay in the order name, party code, mobile to line up with the
            ' list's columns.
            lstNew = LvAccount.Items.Add(rsDao.Fields("AccountID").Value)
            ' Appending an empty string turns a Null field into "" before it is added as a
            ' subitem.
            lstNew.SubItems.Add(rsDao.Fields("AccountName").Value & "")
            lstNew.SubItems.Add(rsDao.Fields("PartyCode").Value & "")
            lstNew.SubItems.Add(rsDao.Fields("mobile").Value & "")
            rsDao.MoveNext()
        Loop
        ' The recordset is opened on every search, so it is closed here once the list is filled.
        rsDao.Close()
    End Function

    ''' <summary>
    ''' Closes the form when the close button is clicked.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When a child control has focus, the form sees this key only if its KeyPreview property is
    ''' on.
    ''' </summary>
    Private Sub frmFarmerPassBook_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters here: columns are laid out first, then the date range is limited,
    ''' and only then are the dates set to today.
    ''' </summary>
    Private Sub frmFarmerPassBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ' Puts the form's top-left corner at (0,0) of its container.
            .Location = New Point(0, 0)
        End With
        With Grid1
            ' Setting ColumnCount creates columns 0–17, and every index used below must stay
            ' inside that range. The layout is Date and BC, then two blocks of Ltr/Fat/Price/Fat
            ' Kg/Snf/Clr/Amount (columns 2–8 and 9–15), then Total Ltr and Total Amt. The widths
            ' add up to 60+50+2×420+80+90 = 1120 pixels.
            .ColumnCount = 18
            With .Columns(0)
                .HeaderText = "Date"
                ' Date is left-aligned, BC is centred, and every numeric column after it is
                ' right-aligned so the digits line up.
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Width = 60
            End With

            With .Columns(1)
                .HeaderText = "BC"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 50
            End With

            With .Columns(2)
                .HeaderText = "Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(3)
                .HeaderText = "Fat"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(4)
                .HeaderText = "Price"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(5)
                .HeaderText = "Fat Kg"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With
            With .Columns(6)
                .HeaderText = "Snf"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(7)
                .HeaderText = "Clr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            ' Amount is wider (90) than the other measures in the block to leave room for currency
            ' values.
            With .Columns(8)
                .HeaderText = "Amount"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With

            With .Columns(9)
                .HeaderText = "Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(10)
                .HeaderText = "Fat"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(11)
                .HeaderText = "Price"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(12)
                .HeaderText = "Fat Kg"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(13)
                .HeaderText = "Snf"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(14)
                .HeaderText = "Clr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(15)
                .HeaderText = "Amount"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With

            ' The two total columns close the row after both blocks.
            With .Columns(16)
                .HeaderText = "Total Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 80
            End With

            With .Columns(17)
                .HeaderText = "Total Amt"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With
        End With

        With Grid2
            ' Grid2 uses the same layout without the Clr column, so each block has six columns
            ' (2–7 and 8–13) and the totals sit at 14–15. Its widths add up to 110+2×360+170 =
            ' 1000 pixels.
            .ColumnCount = 16
            With .Columns(0)
                .HeaderText = "Date"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Width = 60
            End With

            With .Columns(1)
                .HeaderText = "BC"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 50
            End With

            With .Columns(2)
                .HeaderText = "Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(3)
                .HeaderText = "Fat"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(4)
                .HeaderText = "Price"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With
            With .Columns(5)
                .HeaderText = "Fat Kg"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With
            With .Columns(6)
                .HeaderText = "Snf"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            ' Here Amount sits at index 7 instead of 8, because this grid has no Clr column.
            With .Columns(7)
                .HeaderText = "Amount"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With

            With .Columns(8)
                .HeaderText = "Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(9)
                .HeaderText = "Fat"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(10)
                .HeaderText = "Price"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 50
            End With

            With .Columns(11)
                .HeaderText = "Fat Kg"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(12)
                .HeaderText = "Snf"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 60
            End With

            With .Columns(13)
                .HeaderText = "Amount"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With

            ' Any code that writes to Grid2 by index must use 14 and 15 for the totals, not 16 and
            ' 17 as in Grid1.
            With .Columns(14)
                .HeaderText = "Total Ltr"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 80
            End With

            With .Columns(15)
                .HeaderText = "Total Amt"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Width = 90
            End With
        End With

        ' The labels get white backgrounds so they show as read-only fields holding the picked
        ' account's details.
        lblMobile.BackColor = Color.White
        lblPrintName.BackColor = Color.White
        lblFarmerName.BackColor = Color.White
        ' The date limits must be set before maxdaterecord assigns today's date. A picker throws
        ' when its Value falls outside MinDate..MaxDate.
        datepickaa()
        maxdaterecord()
    End Sub

    ''' <summary>
    ''' Finds one account by party code. With no wildcard in the pattern, Like acts as an exact
    ''' comparison.
    ''' </summary>
    Public Function GetPickAccountID()
        Dim rsDao As DAO.Recordset
        rsDao = cnDao.OpenRecordset("Select * From Account Where (PartyCode Like '" & Replace(txtPartyCode.Text, "'", "''") & "')")
        ' If no account matches, nothing is changed, so the labels and txtAccountID keep whatever
        ' they showed before.
        If rsDao.EOF = False Then
            lblFarmerName.Text = rsDao.Fields("AccountName").Value
            txtAccountID.Text = rsDao.Fields("AccountID").Value
            lblPrintName.Text = rsDao.Fields("PrintName").Value & ""
            lblMobile.Text = rsDao.Fields("mobile").Value & ""
            ' Writing the stored code back into the box shows the code in the form it is saved in
            ' the table.
            txtPartyCode.Text = rsDao.Fields("PartyCode").Value
            ' Moving focus to the from-date picker lets the user go straight on to choosing the
            ' date range once an account is found.
            dtpFromDate.Focus()
        End If
        rsDao.Close()
    End Function

    ''' <summary>
    ''' Sets both pickers' MinDate and MaxDate from the FinancialYear table. Each row read
    ''' overwrites the limits, so with several rows the last one read decides them.
    ''' </summary>
    Public Function datepickaa()
        ' Setting MinDate above the current MaxDate throws an error. Under Resume Next that
        ' assignment is skipped and the loop carries on, so a later year whose start falls after
        ' the current end extends MaxDate but leaves MinDate where it was.
        On Error Resume Next
        Dim rsDao As DAO.Recordset
        rsDao = cnDao.OpenRecordset("Select * From [FinancialYear]")
        Do While rsDao.EOF = False
            dtpFromDate.MinDate = rsDao.Fields("StartDate").Value
            dtpFromDate.MaxDate = rsDao.Fields("EndDate").Value
            dtpToDate.MinDate = rsDao.Fields("StartDate").Value
            dtpToDate.MaxDate = rsDao.Fields("EndDate").Value
            rsDao.MoveNext()
        Loop
        ' The FinancialYear recordset is opened each time this runs, so it is closed once its rows
        ' are read.
        rsDao.Close()
    End Function

    ''' <summary>
    ''' Sets both pickers to today, so the default period is a single day.
    ''' </summary>
    Public Function maxdaterecord()
        ' If today falls outside the range set by datepickaa, the assignment throws. Resume Next
        ' then skips it and the picker keeps its earlier value.
        On Error Resume Next
        Dim Dtnull As DBNull = DBNull.Value
        ' Taking only the date part drops the time of day.
        dtpFromDate.Value = Now.Date
        ' The to-date also gets only the date part, so both pickers hold the same day with no time
        ' of day.
        dtpToDate.Value = Now.Date
    End Function
End Class
