Imports Xunit
Imports JavaScript

Public Class Part005Tests
    <Fact>
    Public Sub RunShowsTheResultOrTheInterpretersMessage()
        Dim f = Start(Of Form1)()
        Ctl(f, "TBText").Text = "var a = [1, 2, 3]; a.map(function (x) { return x * 2; }).join('-')"
        Click(f, "BRun")
        Assert.Empty(Messages)
        Assert.Equal("2-4-6", Ctl(f, "TBResult").Text)
        Ctl(f, "TBText").Text = "undefinedFunction()"
        Click(f, "BRun")
        Assert.Equal("", Ctl(f, "TBResult").Text)
        Assert.Single(Messages)
        Assert.StartsWith("JavaScript error: ", Messages(0))
        Assert.Contains("undefinedFunction", Messages(0))
        Messages.Clear()
        Ctl(f, "TBText").Text = "var x = ;"
        Click(f, "BRun")
        Assert.StartsWith("JavaScript error: ", Messages.Single())
        f.Close()
    End Sub

    <Fact>
    Public Sub BrowseOpensADocument()
        Dim f = Start(Of Form1)()
        Click(f, "BBrowseSource", FileAnswer(MakePdf({New String() {"x"}})))
        Assert.Empty(Messages)
        Assert.True(ActiveID(f) > 0)
        f.Close()
    End Sub
End Class
