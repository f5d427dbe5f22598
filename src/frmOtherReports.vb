' Opens the report screens that nothing else opens: frmFarmerBill2.
Public Class frmOtherReports
    Private Sub frmOtherReports_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frmFarmerBill2 is used through its default form instance, so repeated clicks show the same
    ''' window as a child of MDIParent1 instead of opening new copies.
    ''' </summary>
    Private Sub cmdFarmerBill2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFarmerBill2.Click
        frmFarmerBill2.MdiParent = MDIParent1
        frmFarmerBill2.Show()
    End Sub
End Class
