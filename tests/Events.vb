' Shared test helpers: a control's events raised as a user would, and what the print and wa stand-ins wrote awaited.
Module Events
    ' Calls c's On<Name> ("Click" or "OnClick"), as the control does when the user acts.
    Sub Raise(c As Control, Name As String, Optional e As EventArgs = Nothing)
        c.GetType().GetMethod(If(Name.StartsWith("On"), "", "On") & Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    Sub Raise(c As Control, Name As String, k As Keys)
        Raise(c, Name, New KeyEventArgs(k))
    End Sub

    ' Waits for a file beside the program (Print.txt unless named) to be written, and returns it.
    Function Written(Optional Name As String = "/Print.txt") As String
        Dim f = Application.StartupPath & Name
        For i = 1 To 100
            If File.Exists(f) AndAlso New FileInfo(f).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(200)
        Return File.ReadAllText(f)
    End Function

    ' Path.OT7/OT11 and the Printing rows as they were before a print.
    Sub Unprint()
        cnDAOPrinting.Execute("Update Path Set OT7='', OT11=''")
        cnDAOPrinting.Execute("Delete From Printing")
    End Sub
End Module
