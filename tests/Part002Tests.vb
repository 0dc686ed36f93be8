Imports Xunit
Imports FindText

Public Class Part002Tests
    <Fact>
    Public Sub FindFindsTextFromTheDocumentStart()
        Dim f = Start(Of Form1)()
        Click(f, "BBrowseSource", FileAnswer(MakePdf({New String() {"Alpha beta"}, New String() {"Gamma delta", "Needle here"}})))
        Viewer(f).SetDocumentProperty(ActiveID(f), "Pages.Current", 1)
        Ctl(f, "TBFindText").Text = "ALPHA"
        Click(f, "BFind")
        Assert.Empty(Messages)
        Assert.Equal(0, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        Ctl(f, "TBFindText").Text = "needle"
        Click(f, "BFind")
        Assert.Equal(1, Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Current"))
        ' Words are joined by single spaces and lines are broken, so a phrase across lines isn't found.
        For Each sText In {"missing", "delta Needle", ""}
            Ctl(f, "TBFindText").Text = sText
            Click(f, "BFind")
        Next
        Assert.Equal({"The text was not found: missing", "The text was not found: delta Needle", "The text was not found"}, Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub ShowFindBarShowsTheFindBar()
        Dim f = Start(Of Form1)()
        Assert.Equal(0, Prop(f, "View.Bars[""Find""].Visible"))
        Click(f, "BShowFindBar")
        Assert.Empty(Messages)
        Assert.Equal(1, Prop(f, "View.Bars[""Find""].Visible"))
        Assert.Equal("Find", Prop(f, "View.Bars[#103].Name"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FindNeedsAnOpenDocument()
        Dim f = Start(Of Form1)()
        Ctl(f, "TBFindText").Text = "x"
        Click(f, "BFind")
        Assert.Equal({"The command needs an open document"}, Messages)
        f.Close()
    End Sub
End Class
