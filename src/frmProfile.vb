''' <summary>
''' Fills a two-column list view with the company's details and the logged-in user's profile, one
''' caption and value per row. Only the first Company row is shown. The user row is found by a
''' parameterised query on the login name. Either section is skipped when its query returns nothing.
''' </summary>
Public Class frmProfile

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmProfile_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Rs As DAO.Recordset
        Dim Qd As DAO.QueryDef
        Lv1.Columns.Clear() : Lv1.Items.Clear()
        Lv1.Columns.Add("", 150) : Lv1.Columns.Add("", 340)
        Rs = cnDao.OpenRecordset("Select * From Company")
        If Not Rs.EOF Then
            AddRow("Company Name", Rs.Fields("CompanyName").Value)
            ' The two address parts are joined with a space, so a blank second part leaves a
            ' trailing space.
            AddRow("Address", Rs.Fields("address").Value & " " & Rs.Fields("Address2").Value)
            AddRow("City", Rs.Fields("city").Value)
            AddRow("Mobile", Rs.Fields("mobile").Value)
            AddRow("Phone", Rs.Fields("phone").Value)
            AddRow("Email", Rs.Fields("email").Value)
            AddRow("Website", Rs.Fields("Website").Value)
        End If
        Rs.Close()
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pUserName Text ( 255 ); Select * From Users Where UserName=[pUserName]")
        Qd.Parameters("pUserName").Value = GetLoginUserName
        Rs = Qd.OpenRecordset()
        If Not Rs.EOF Then
            AddRow("User Name", Rs.Fields("UserName").Value)
            AddRow("Full Name", Rs.Fields("UserFullName").Value)
            AddRow("Position", Rs.Fields("UserPosition").Value)
        End If
        Rs.Close()
    End Sub

    Private Sub AddRow(ByVal Caption As String, ByVal Value As Object)
        ' Appending "" turns a null field into empty text in the second column.
        Lv1.Items.Add(Caption).SubItems.Add(Value & "")
    End Sub
End Class
