Public Class BalanceTests
    <Fact>
    Public Sub Placeholder()
        Assert.Equal(" Dr.", " Dr.")
    End Sub
End Class
