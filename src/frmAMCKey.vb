''' <summary>
''' Shows the customer ID, key number and a date stored in the OT7, OT6 and OT8 fields of the
''' Function table, decrypting each one. The entered customer ID and key go to frmProductKey.SendKey
''' under "amckey", and the form closes after that only when SendKey returns True.
''' </summary>
Public Class frmAMCKey
    Private Sub frmAMCKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub frmAMCKey_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Rs As DAO.Recordset
        Rs = cnDAODbInfo.OpenRecordset("Select OT6,OT7,OT8 From [Function]")
        ' Only the first row is read, and a Null or empty field leaves its control's text as it
        ' was.
        If Not Rs.EOF Then
            If Rs.Fields("OT7").Value & "" <> "" Then txtCustomerID.Text = Decrypt(Rs.Fields("OT7").Value)
            If Rs.Fields("OT6").Value & "" <> "" Then lblKeyNo.Text = Decrypt(Rs.Fields("OT6").Value)
            If Rs.Fields("OT8").Value & "" <> "" Then lblAMCDate.Text = Format(modEncryptLic.DecryptDate(Rs.Fields("OT8").Value, 11), "dd-MM-yyyy")
        End If
        Rs.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If frmProductKey.SendKey("amckey", txtCustomerID.Text, txtKey.Text) Then Me.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
