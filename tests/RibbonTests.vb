Imports MilkDiaryManagement.My
' Behind the licence checks: the first user logs in and each ribbon button opens its form.
Public Class RibbonTests
    <Fact>
    Public Sub EachButtonOpensItsForm()
        NewCompany()
        ' The user who logs in must exist as user 2, with this password, in the new company's
        ' Users table.
        cnDao.Execute("Insert Into Users (UserID, UserName, [Password]) Values (2, 'admin', 'pw')")
        Dim m = MyProject.Forms.MDIParent1
        m.Show()
        Dim l = MyProject.Forms.frmLogin
        l.MdiParent = m
        l.Show()
        l.txtUserName.Text = "admin"
        l.txtPassword.Text = "pw"
        l.cmdLogin.PerformClick()
        Assert.True(m.Ribbon1.Visible)
        Dim failed As New List(Of String)
        ' Gathers every RibbonButton across all tabs and panels. The count of 37 fails if buttons
        ' are added or removed without this test being updated.
        Dim buttons = From t In m.Ribbon1.Tabs.Cast(Of RibbonTab)() From p In t.Panels.Cast(Of RibbonPanel)() From b In p.Items.OfType(Of RibbonButton)() Select b
        Assert.Equal(37, buttons.Count())
        ' Failures are collected rather than asserted, so one run reports every broken button. A
        ' button fails if it throws, if any message starts with "Error", or if the open-form count
        ' does not rise.
        For Each b In buttons
            Dim before = Application.OpenForms.Count
            Answer("next")
            Try
                b.PerformClick()
            Catch ex As Exception
                failed.Add(b.Text & ": " & ex.Message)
            End Try
            If Said.Any(Function(s) s.StartsWith("Error")) Then failed.Add(b.Text & ": " & String.Join(" ", Said))
            If Application.OpenForms.Count <= before Then failed.Add(b.Text & ": nothing opened")
            ' Every form except the main window is closed after each click, so the next count
            ' starts from the same base.
            For Each c In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot m).ToList() : c.Close() : Next
        Next
        Assert.Empty(failed)
    End Sub
End Class
