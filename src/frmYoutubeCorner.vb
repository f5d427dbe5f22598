' Lists Package.mdb's MainVideos; choosing one opens its VideoLink.
Public Class frmYoutubeCorner
    Private Sub frmYoutubeCorner_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Link column has width 0, so each URL sits in its row unseen, and the double-click
    ''' handler reads it back from sub-item 2.
    ''' </summary>
    Private Sub frmYoutubeCorner_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        With Lv1.Columns
            .Add("Title", 250)
            .Add("Description", 500)
            .Add("Link", 0)
        End With
        Dim X As ListViewItem
        Dim Rs As DAO.Recordset = cnDAOPackage.OpenRecordset("Select * From MainVideos")
        Do While Rs.EOF = False
            ' Appending "" turns a Null field into an empty string, so rows with a missing title,
            ' description or link still load.
            X = Lv1.Items.Add(Rs.Fields("title").Value & "")
            X.SubItems.Add(Rs.Fields("Description").Value & "")
            X.SubItems.Add(Rs.Fields("VideoLink").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    Private Sub Lv1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Lv1.DoubleClick
        ' An empty link is skipped; any other text goes to Process.Start, which opens it with the
        ' program the system assigns.
        If Lv1.SelectedItems.Count > 0 AndAlso Lv1.SelectedItems(0).SubItems(2).Text <> "" Then Process.Start(Lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
End Class
