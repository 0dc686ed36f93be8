Imports Xunit
Imports OpenDocumentFromStream

Public Class Part007Tests
    <Fact>
    Public Sub BrowseOpensFromAStreamWithPasswordAndCloseClosesIt()
        Dim f = Start(Of Form1)()
        Ctl(f, "TextBoxPassword").Text = "secret"
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Assert.Empty(Messages)
        Dim nID As Integer = ActiveID(f)
        Assert.True(nID > 0)
        Assert.Equal(2, Prop(f, "Documents[#" & nID & "].Pages.Count"))
        Assert.Equal("", Prop(f, "Documents[#" & nID & "].FileName"))
        Ctl(f, "TextBoxPassword").Text = ""
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Assert.Equal({"The password is wrong or missing"}, Messages)
        Click(f, "ButtonCloseActiveDocument")
        Assert.Equal(-1, ActiveID(f))
        ' Closing with no document open refuses the ID.
        Messages.Clear()
        Click(f, "ButtonCloseActiveDocument")
        Assert.Equal({"There is no open document with this ID"}, Messages)
        f.Close()
    End Sub
End Class
