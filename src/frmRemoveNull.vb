' Sets to 0 the Null numbers that the program sums or compares without a Null guard: Tran.Amount, Tran.Amount1,
' Transaction1.Qty, Subtotal, FatKg, SNFKg, FatPercentage, Transaction.Qty, Subtotal, Voucher.TotalAmount, ON16, Ledger.Op1, Op2.
Public Class frmRemoveNull
    Private Sub frmRemoveNull_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdRemoveNull_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRemoveNull.Click
        For Each TC As String In New String() {"Tran.Amount", "Tran.Amount1", "Transaction1.Qty", "Transaction1.Subtotal", "Transaction1.FatKg", "Transaction1.SNFKg", "Transaction1.FatPercentage", "[Transaction].Qty", "[Transaction].Subtotal", "Voucher.TotalAmount", "Voucher.ON16", "Ledger.Op1", "Ledger.Op2"}
            Dim C As String() = TC.Split(".")
            cnDao.Execute("Update " & C(0) & " Set " & C(1) & "=0 Where " & C(1) & " Is Null")
        Next
        MsgBox("Null values removed", MsgBoxStyle.Information, "")
    End Sub
End Class
