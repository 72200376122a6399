Public Class SmokeTests
    <Fact>
    Public Sub Builds()
        Assert.True(True)
    End Sub
End Class
