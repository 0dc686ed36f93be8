Imports Xunit
Imports ShowPage

Public Class Part003Tests
    Private Shared Function Opened() As Form1
        Dim f = Start(Of Form1)()
        Click(f, "BBrowseSource", FileAnswer(MakePdf({New String() {"one"}, New String() {"two"}, New String() {"three"}})))
        Return f
    End Function

    <Fact>
    Public Sub GoSetsTheCurrentPageAndRefusesOneOutOfRange()
        Dim f = Opened()
        CType(Ctl(f, "NUDGoToPage"), NumericUpDown).Value = 3
        Click(f, "BGoToPage")
        Assert.Empty(Messages)
        Assert.Equal(2, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        CType(Ctl(f, "NUDGoToPage"), NumericUpDown).Value = 4
        Click(f, "BGoToPage")
        Assert.Equal({"The page number is out of range"}, Messages)
        Assert.Equal(2, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RunGoesToThePageTypedInThePrompt()
        Dim f = Opened()
        Click(f, "BRunGoTo", DialogAnswer("2"))
        Assert.Empty(Messages)
        Assert.Equal(1, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        Click(f, "BRunGoTo", DialogAnswer("9"))
        Click(f, "BRunGoTo", DialogAnswer("3", False))
        Assert.Equal({"The page number is out of range"}, Messages)
        Assert.Equal(1, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        f.Close()
    End Sub

    <Fact>
    Public Sub GoWithoutADocumentSaysSo()
        Dim f = Start(Of Form1)()
        Click(f, "BGoToPage")
        Assert.Equal({"There are no opened document."}, Messages)
        f.Close()
    End Sub
End Class
