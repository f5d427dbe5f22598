''' <summary>
''' Defines a class containing a private event-signature method that does nothing.
''' </summary>
Public Class frmPrint

    Private Sub AxCrystalReport1_Enter(sender As Object, e As EventArgs)

    End Sub
End Class
