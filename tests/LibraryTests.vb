Imports Xunit

Public Class LibraryTests
    <Fact>
    Public Sub InStringsFindsAMatch()
        Assert.True(BRIROVO.Utility.General.InStrings("5", "5", "11"))
    End Sub
End Class
