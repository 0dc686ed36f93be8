Imports Xunit
Imports OpenDocument

Public Class Part006Tests
    <Fact>
    Public Sub BrowseOpensDocumentWithPassword()
        Dim f = Start(Of Form1)()
        Ctl(f, "TextBoxPassword").Text = "secret"
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Assert.Empty(Messages)
        Dim nID As Integer
        Dim viewer = CType(Field(f, "AxCoPDFXCview1"), AxPDFXCviewAxLib.AxCoPDFXCview)
        viewer.GetActiveDocument(nID)
        Assert.True(nID > 0)
        Dim title As Object = Nothing
        viewer.GetDocumentProperty(nID, "Title", title)
        Assert.Equal("Secret Title", title)
        f.Close()
    End Sub
End Class
