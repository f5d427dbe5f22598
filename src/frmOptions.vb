Imports System.IO.Ports

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Private WithEvents cboOT7 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The form gets Escape here only when it sees keys before its focused control, which in
    ''' Windows Forms needs KeyPreview set to True; otherwise the control consumes the key and this
    ''' handler never runs.
    ''' </summary>
    Private Sub frmOptions_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is pinned to the top-left corner of the screen on every load, whatever position
        ' it was last shown at.
        Me.Location = New Point(0, 0)
        Call GetOptions()

    End Sub


    ''' <summary>
    ''' The label is updated when a key is released in the combo box or when the selected item
    ''' changes, including a choice made with the mouse.
    ''' </summary>
    Private Sub cboInputMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInputMethod.SelectedIndexChanged
        cboInputMethod_KeyUp(sender, Nothing)
    End Sub

    Private Sub cboInputMethod_KeyUp(sender As Object, e As KeyEventArgs) Handles cboInputMethod.KeyUp
        ' The comparison is exact and case-sensitive: only the text "FAT/SNF" shows SNF, and any
        ' other text, including an empty box, shows CLR.
        If cboInputMethod.Text = "FAT/SNF" Then
            lblSNF.Text = "SNF"
        Else
            lblSNF.Text = "CLR"
        End If
    End Sub

End Class
