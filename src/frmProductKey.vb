''' <summary>
''' Shows the stored customer ID and key number, and sends a newly entered key to a licence server.
''' On load, OT7 and OT6 from the first [Function] row go through Decrypt into the form. The form
''' closes only when SendKey returns True. SendKey is Shared, so other code can call it without
''' opening this form.
''' </summary>
Public Class frmProductKey
    Private Sub frmProductKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub frmProductKey_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Rs As DAO.Recordset
        Rs = cnDAODbInfo.OpenRecordset("Select OT6,OT7 From [Function]")
        If Not Rs.EOF Then
            If Rs.Fields("OT7").Value & "" <> "" Then txtCustomerID.Text = Decrypt(Rs.Fields("OT7").Value)
            If Rs.Fields("OT6").Value & "" <> "" Then lblKeyNo.Text = Decrypt(Rs.Fields("OT6").Value)
        End If
        Rs.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If SendKey("productkey", txtCustomerID.Text, txtKey.Text) Then Me.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ' Only the vendor's licence server accepts a key; then its key number and customer id are kept as the program reads them.
    Friend Shared Function SendKey(ByVal vType As String, ByVal vCustomerID As String, ByVal vKey As String) As Boolean
        Dim RVal As String
        ' Val reads only the leading number, so "12x" counts as 12. An empty, zero or non-numeric
        ' entry gives 0 and stops here before any request is made.
        If Val(vCustomerID) = 0 Or Val(vKey) = 0 Then
            MsgBox("Enter the Customer ID and the Key", MsgBoxStyle.Information, "")
            Return False
        End If
        RVal = postdata("http://licensing.example/test/json.php?type=" & vType & "&companyid=" & Val(vCustomerID) & "&keyno=" & Val(vKey) & "&cpuid=" & modEncryptLic.SystemMotherBoardSerialNumber() & "&software=milkman", "")
        ' Every square bracket, every double quote and the literal text "200 ? OK ? " are stripped
        ' from the reply. What remains must be exactly "done", and any other text is shown to the
        ' user.
        RVal = Replace(Replace(Replace(Replace(RVal, "[", ""), "]", ""), "200 ? OK ? ", ""), """", "")
        If RVal <> "done" Then
            MsgBox("The key was not accepted by the licence server." & Chr(13) & "Reply : " & RVal, MsgBoxStyle.Critical, "")
            Return False
        End If
        ' The UPDATE has no WHERE clause, so every row of [Function] gets these values. Both are
        ' stored as Val results, so a key typed as "0042" is saved as 42.
        Dim Qd = cnDAODbInfo.CreateQueryDef("", "PARAMETERS pKey Text ( 255 ), pID Text ( 255 ); Update [Function] Set OT6=[pKey],OT7=[pID]")
        Qd.Parameters("pKey").Value = Encrypt(Val(vKey))
        Qd.Parameters("pID").Value = Encrypt(Val(vCustomerID))
        Qd.Execute()
        MsgBox("Key accepted", MsgBoxStyle.Information, "")
        Return True
    End Function
End Class
