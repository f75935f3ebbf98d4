Imports DALNOREL

Public Class GeneralTests
    <Fact>
    Public Sub MakeFilterWrapsEachWordAndDropsALeadingDot()
        Assert.Equal("%abc%de%", General.MakeFilter("abc  de"))
        Assert.Equal("%abc%", General.MakeFilter(".abc"))
        Assert.Equal("", General.MakeFilter("   "))
    End Sub
End Class
