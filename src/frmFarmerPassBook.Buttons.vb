' Fills two balance boxes for the chosen account and wires the buttons and date pickers to the
' loading and printing routines. Pressing Enter moves focus from the from-date picker to the
' to-date picker and then to OK, so a range can be entered and loaded without the mouse.
' GetAccountBalance reads both pickers and the account ID box, so they must be set before it is
' called.
Partial Public Class frmFarmerPassBook
    Inherits System.Windows.Forms.Form

    Public Function GetAccountBalance()
        Dim balance As Object
        Dim result As Object
        ' Passes the account number from txtAccountID as a number (Val gives 0 for blank text) and
        ' the date as dd-MMM-yy text.
        balance = GetTempAccBalFromDate(Val(txtAccountID.Text), Format(dtpFromDate.Value, "dd-MMM-yy"))
        ' A positive balance is shown as is with the "d" marker. Zero or negative is negated and
        ' shown with "c", so -150 becomes 150.00 followed by GetBalancePrint("c").
        If Val(balance) > 0 Then
            txtTotal4.Text = Format(Val(balance), "0.00") & GetBalancePrint("d")
        Else
            txtTotal4.Text = Format(-Val(balance), "0.00") & GetBalancePrint("c")
        End If

        ' The closing balance at the to-date follows the same sign rule.
        balance = GetTempAccBalToDate(Val(txtAccountID.Text), Format(dtpToDate.Value, "dd-MMM-yy"))
        If Val(balance) > 0 Then
            txtTotal5.Text = Format(Val(balance), "0.00") & GetBalancePrint("d")
        Else
            txtTotal5.Text = Format(-Val(balance), "0.00") & GetBalancePrint("c")
        End If
        Return result
    End Function
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Call Lv1Load()
    End Sub
    Private Sub dtpFromDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpToDate.Focus()
    End Sub
    Private Sub dtpFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged

    End Sub
    Private Sub dtpToDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub
    Private Sub dtpToDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpToDate.ValueChanged

    End Sub
    Private Sub frmFarmerPassBook_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged

    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Call GetPrintRecord()
    End Sub
    Private Sub cmdPrintSlips_Click(sender As Object, e As EventArgs) Handles cmdPrintSlips.Click
        Call GetPrintRecordSlip()
    End Sub
    Private Sub LvAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvAccount.SelectedIndexChanged

    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub


End Class
