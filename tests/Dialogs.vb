' Answers the program's message and input boxes as a user would, and keeps what they said.
Module Dialogs
    Public Said As New List(Of String)
    Private Answers As New Queue(Of String)
    Private Poller As Threading.Timer
    Private Busy As Integer
    Private Replied As Form
    ' While Hold() is true, boxes wait unanswered (a user still reading them).
    Public Hold As Func(Of Boolean)

    ' Each answer is a button's text ("Yes", "No", "OK"), or the text typed into an input box before OK.
    ' A box with no answer left gets OK, or else its last button.
    Sub Answer(ParamArray Replies() As String)
        Said.Clear()
        Answers.Clear()
        For Each r In Replies : Answers.Enqueue(r) : Next
        If Poller Is Nothing Then Poller = New Threading.Timer(AddressOf Poll, Nothing, 50, 50)
    End Sub

    Private Sub Poll(ByVal State As Object)
        If Hold IsNot Nothing AndAlso Hold() Then Exit Sub
        If Threading.Interlocked.Exchange(Busy, 1) = 1 Then Exit Sub
        Try
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If f.Modal AndAlso f.Visible AndAlso Not f.GetType().FullName.StartsWith("MilkDiaryManagement") Then
                    f.Invoke(New Action(Sub() Reply(f)))
                    Exit For
                End If
            Next
        Catch
        Finally
            Busy = 0
        End Try
    End Sub

    ' A poll queued while the last box was closing could otherwise answer it again with the next test step's reply.
    Private Sub Reply(ByVal f As Form)
        If Not f.Visible OrElse f Is Replied Then Exit Sub
        Replied = f
        Dim text = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.Name = "msgbox_text").Select(Function(x) CStr(x.GetValue(f))).FirstOrDefault()
        Dim all = Controls(f).ToList()
        If text Is Nothing Then text = String.Join(" ", all.OfType(Of Label)().Select(Function(l) l.Text))
        Said.Add(text)
        Dim a = If(Answers.Count > 0, Answers.Dequeue(), "")
        Dim buttons = all.OfType(Of Button)().ToList()
        Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = a)
        If b Is Nothing Then
            Dim box = all.OfType(Of TextBox)().FirstOrDefault()
            If box IsNot Nothing Then box.Text = a
            b = If(buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK"), buttons.Last())
        End If
        b.PerformClick()
    End Sub

    Private Iterator Function Controls(ByVal c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y In Controls(x) : Yield y : Next
        Next
    End Function
End Module
