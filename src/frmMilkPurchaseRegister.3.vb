Partial Public Class frmMilkPurchaseRegister
    Inherits System.Windows.Forms.Form

#Region "CONTROL EVENTS..."

    Private Sub cmdSelectExcelFile_Click(sender As Object, e As EventArgs) Handles cmdSelectExcelFile.Click
        ' Cleared first so a cancelled dialog leaves FileName empty, and the text box keeps its
        ' previous path.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Filter = "Excel files |*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            txtPath.Text = OpenFileDialog1.FileName
        End If
    End Sub

#End Region

End Class
