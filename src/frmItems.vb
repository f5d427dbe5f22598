' Item master: adds (ItemID Max+1), updates and deletes Items rows; an item with Transaction rows is kept, as in frmItemsBook.
Public Class frmItems
    Private Sub frmItems_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmItems_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Location = New Point(0, 0)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The empty name makes a temporary query that is not saved in the database. The ID always
    ''' comes from txtItemID, so that box must hold the chosen item first, and Val turns empty text
    ''' into 0.
    ''' </summary>
    Private Function ItemQuery(ByVal SQL As String) As DAO.QueryDef
        ItemQuery = cnDao.CreateQueryDef("", "PARAMETERS pItemID Long; " & SQL)
        ItemQuery.Parameters("pItemID").Value = Val(txtItemID.Text)
    End Function

    ''' <summary>
    ''' The caller must already have called AddNew or Edit on Rs. This commits the row and closes
    ''' the recordset, so Rs cannot be used after the call. The HSN code is stored in OT1.
    ''' </summary>
    Private Sub PutFields(ByVal Rs As DAO.Recordset)
        Rs.Fields("ItemName").Value = txtItemName.Text
        Rs.Fields("UnitName").Value = txtUnitName.Text
        Rs.Fields("SalePrice").Value = Val(txtSalePrice.Text)
        Rs.Fields("PurchasePrice").Value = Val(txtPurchasePrice.Text)
        Rs.Fields("OT1").Value = txtHSNCode.Text
        Rs.Update()
        Rs.Close()
    End Sub

    ' Clears the fields for a new item and reloads the item list of the entry form that opened this one with F3.
    Private Sub Clean()
        txtItemID.Text = "" : txtItemName.Text = "" : txtUnitName.Text = "" : txtSalePrice.Text = "" : txtPurchasePrice.Text = "" : txtHSNCode.Text = ""
        ' Only Save is left enabled, so a cleared form can add a new item but not update or delete
        ' one.
        cmdSave.Enabled = True : cmdUpdate.Enabled = False : cmdDelete.Enabled = False
        If txtEntryFocus.Text = "Purchase" Then frmPurchase.LoadAllItem()
        If txtEntryFocus.Text = "Sale" Then frmSale.LoadAllItem()
        txtItemName.Focus()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        If txtItemName.Text = "" Then
            MsgBox("Enter Item Name", MsgBoxStyle.Information, "")
            txtItemName.Focus()
            Exit Sub
        End If
        Dim Rs As DAO.Recordset = cnDao.OpenRecordset("Select Max(ItemID) From Items")
        ' Max is Null on an empty table, which gives ID 1. Otherwise the largest ID plus one is
        ' used, so a highest ID of 41 gives 42.
        txtItemID.Text = IIf(Rs.Fields(0).Value Is DBNull.Value, 0, Rs.Fields(0).Value) + 1
        Rs.Close()
        Rs = cnDao.OpenRecordset("Select * From Items")
        Rs.AddNew()
        Rs.Fields("ItemID").Value = Val(txtItemID.Text)
        PutFields(Rs)
        MsgBox("Item Saved", MsgBoxStyle.Information, "")
        Clean()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdUpdate.Click
        If txtItemName.Text = "" Then
            MsgBox("Enter Item Name", MsgBoxStyle.Information, "")
            txtItemName.Focus()
            Exit Sub
        End If
        Dim Rs As DAO.Recordset = ItemQuery("Select * From Items Where ItemID=[pItemID]").OpenRecordset()
        ' When no row has the ID in txtItemID, nothing is written.
        If Rs.EOF = False Then
            Rs.Edit()
            PutFields(Rs)
        End If
        MsgBox("Item Updated", MsgBoxStyle.Information, "")
        Clean()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        If MsgBox("Are you sure to delete this item", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete") = MsgBoxResult.Yes Then
            ' Any Transaction row using this item stops the delete, so it runs only when that
            ' query returns no rows.
            If ItemQuery("Select * From [Transaction] Where ItemID=[pItemID]").OpenRecordset().EOF = False Then
                MsgBox("This Item Can't be Deleted Because it is used in Transactions", MsgBoxStyle.Critical, "Can't be Delete")
                Exit Sub
            End If
            ItemQuery("Delete * From Items Where ItemID=[pItemID]").Execute()
            MsgBox("Item has been deleted sucessfully", MsgBoxStyle.Information, "")
            Clean()
        End If
    End Sub
End Class
