Imports Xunit

Public Class BigaTests
    <Fact>
    Public Sub Placeholder()
        Assert.True(True)
    End Sub
End Class
