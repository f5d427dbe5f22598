''' <summary>
''' Lists items from the Items table in a searchable, checkable ListView and lets the user open,
''' create or bulk-delete them. Load builds the columns, applies translated captions when the
''' language is not English, and fills the list; Lv1Load refills it on each activation and each key
''' released in the search box. Double-clicking a row hands its ID to the item editor through LyEdit
''' and LvEditItem. Bulk delete removes checked items that have no Transaction rows, then reloads
''' the list.
''' </summary>
Public Class frmItemsBook

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmItemsBook_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Call Lv1Load()
    End Sub

    Private Sub frmItemsBook_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Columns must exist before GetlblUnicode renames them by index and before Lv1Load adds
    ''' subitems in column order.
    ''' </summary>
    Private Sub frmItemsBook_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New Point(0, 0)
        With Lv1.Columns
            .Add("ID", 20)
            .Add("Item Name", 300)
            .Add("Unit", 150)
            .Add("Prch Price", 150, HorizontalAlignment.Right)
            .Add("Sale Price", 150, HorizontalAlignment.Right)
        End With
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If

        Call Lv1Load()
    End Sub
    ''' <summary>
    ''' Walks every LanguagePack row for the current language and matches each LabelText key to a
    ''' caption. It returns "End" on success or "Catch" if anything fails, leaving untranslated
    ''' captions unchanged.
    ''' </summary>
    Private Function GetlblUnicode()
        Try
            Dim rs As DAO.Recordset
            ' Doubling single quotes keeps a language name such as O'Brien from ending the SQL
            ' string early.
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            While Not rs.EOF
                If rs.Fields("LabelText").Value = "Item List" Then lblHeader.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Item Name" Then lblItemName.Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Close" Then cmdClose.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Item Name" Then Lv1.Columns(1).Text = rs.Fields("LanguageText").Value & ""
                If rs.Fields("LabelText").Value = "Rate" Then Lv1.Columns(2).Text = rs.Fields("LanguageText").Value & ""
                rs.MoveNext()
            End While
            rs.Close()
        Catch ex As Exception
            GetlblUnicode = "Catch"
            Exit Function
        End Try
        GetlblUnicode = "End"
    End Function
    ''' <summary>
    ''' Tests the lowest bit, so 4 And 1 = 0 gives True and 3 And 1 = 1 gives False.
    ''' </summary>
    Private Function isEven(numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    Private Sub SetAlternateColor( _
    ByVal lv As ListView, _
    ByVal c1 As System.Drawing.Color, _
    ByVal c2 As System.Drawing.Color)

        For i As Integer = 0 To lv.Items.Count - 1
            If i Mod 2 = 0 Then
                lv.Items(i).BackColor = c1
            Else
                lv.Items(i).BackColor = c2
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prefix search: Jet's Like treats * as a wildcard, so typing "Ri" matches "Rice" and
    ''' "Ribbon", and empty text matches every item, sorted by name.
    ''' </summary>
    Public Function Lv1Load()
        On Error GoTo PROC_ERR
        Dim X As ListViewItem
        Dim lvI, N As Integer
        Dim rs As DAO.Recordset
        ' Null prices come back as DBNull.Value, so comparing against it lets missing prices show
        ' as 0.00 instead of failing in Format.
        Dim dbn As DBNull = DBNull.Value
        rs = cnDao.OpenRecordset("Select * From Items where ItemName Like '" & Replace(txtSearch.Text, "'", "''") & "*' Order By ItemName")
        Lv1.Items.Clear()
        Do While Not rs.EOF
            X = Lv1.Items.Add(rs.Fields("ItemID").Value)
            X.SubItems.Add(rs.Fields("ItemName").Value & "")
            X.SubItems.Add(rs.Fields("UnitName").Value & "")
            ' A price of 12.5 is shown as "12.50".
            X.SubItems.Add(Format(IIf(rs.Fields("PurchasePrice").Value Is dbn, 0, rs.Fields("PurchasePrice").Value), "0.00"))
            X.SubItems.Add(Format(IIf(rs.Fields("SalePrice").Value Is dbn, 0, rs.Fields("SalePrice").Value), "0.00"))
            rs.MoveNext()
        Loop
        rs.Close()
        ' Rows 0 and 2 get White and rows 1 and 3 get AliceBlue, giving striped rows after each
        ' reload.
        For lvI = 0 To Lv1.Items.Count - 1
            If isEven(lvI) Then
                Lv1.Items(lvI).BackColor = Color.White
            Else
                Lv1.Items(lvI).BackColor = Color.AliceBlue
            End If
        Next
PROC_EXIT:
        Exit Function
' Any error shows its number and description, then leaves without finishing the list.
PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        GoTo PROC_EXIT
    End Function

    Private Sub txtSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyUp
        Call Lv1Load()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub Lv1_DoubleClick(sender As Object, e As EventArgs) Handles Lv1.DoubleClick
        If Val(Lv1.Items.Count) > 0 Then
            ' The ID is read from the first column of the first selected row and passed to the
            ' editor through LyEdit before LvEditItem runs.
            LyEdit = Val(Lv1.SelectedItems.Item(0).SubItems(0).Text)
            Call LvEditItem()
            frmItems.MdiParent = MDIParent1
            frmItems.Show()
        End If
    End Sub

    Private Sub Lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Returns True when no Transaction row refers to the item, and False when at least one row
    ''' does.
    ''' </summary>
    Function recordentry(ByVal GetItemID As Integer) As Boolean
        Dim ItempDataBase As DAO.Recordset
        'Check whether the item is used in the Transaction table
        ItempDataBase = cnDao.OpenRecordset("select * from [Transaction] where [ItemID] =" & Val(GetItemID) & "")
        If Not ItempDataBase.EOF Then
        Else
            ItempDataBase.Close()
            Return True
        End If
        ItempDataBase.Close()
        Return False
    End Function
    Private Sub cmdBulkDelete_Click(sender As Object, e As EventArgs) Handles cmdBulkDelete.Click
        If MsgBox("Are you sure to delete these items", MsgBoxStyle.Question + vbYesNo) = vbYes Then
            Dim S As String
            ' Deletion goes ahead only if the typed text matches the prompted confirmation string
            ' exactly; anything else, including Cancel, does nothing.
            S = InputBox("Enter 123456789 as captcha to confirm delete multiple entries", "Enter 123456789 to Confirm")
            If S = "123456789" Then
                For n As Integer = 0 To Lv1.Items.Count - 1
                    If Lv1.Items(n).Checked = True Then
                        ' Comparing a Boolean to Nothing tests for False, so items still used in
                        ' transactions are skipped and only unused ones are deleted.
                        If recordentry(Val(Lv1.Items(n).Text)) = Nothing Then
                        Else
                            cnDao.Execute("delete * From Items Where ItemID=" & Val(Lv1.Items(n).Text) & "")
                        End If
                    Else
                    End If
                Next
                MsgBox("Selected deleted are Deleted Sucessfully", MsgBoxStyle.Information)
                Call Lv1Load()
            End If
        End If
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        frmItems.Show()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every row currently listed, which is only the rows matching the search
    ''' text.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click

        If chkSelectAll.Checked = True Then
            For n As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(n).Checked = True
            Next
        Else
            For n As Integer = 0 To Lv1.Items.Count - 1
                Lv1.Items(n).Checked = False
            Next
        End If
    End Sub
End Class
