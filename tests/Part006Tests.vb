Imports System.IO
Imports Xunit
Imports OpenDocument

Public Class Part006Tests
    <Fact>
    Public Sub BrowseOpensDocumentWithPassword()
        Dim f = Start(Of Form1)()
        Ctl(f, "TextBoxPassword").Text = "secret"
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Assert.Empty(Messages)
        Assert.True(ActiveID(f) > 0)
        Dim title As Object = Nothing
        Viewer(f).GetDocumentProperty(ActiveID(f), "Title", title)
        Assert.Equal("Secret Title", title)
        f.Close()
    End Sub

    <Fact>
    Public Sub WrongOrMissingPasswordAndNoPdfAreErrors()
        Dim f = Start(Of Form1)()
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Ctl(f, "TextBoxPassword").Text = "wrong"
        Click(f, "ButtonBrowseSource", FileAnswer(DataFile("secret.pdf")))
        Dim sText As String = Path.Combine(TempDir(), "text.pdf")
        File.WriteAllText(sText, "no PDF here")
        Click(f, "ButtonBrowseSource", FileAnswer(sText))
        Assert.Equal({"The password is wrong or missing", "The password is wrong or missing", "The file is not a PDF document"}, Messages)
        Assert.Equal(-1, ActiveID(f))
        Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() Viewer(f).OpenDocument(Path.Combine(TempDir(), "missing.pdf")))
        Dim sError As String = ""
        Viewer(f).GetTextFromResult(Runtime.InteropServices.Marshal.GetHRForException(Record.Exception(Sub() Viewer(f).OpenDocument("/no/file.pdf"))), sError)
        Assert.Equal("The file does not exist", sError)
        Assert.ThrowsAny(Of Exception)(Sub() Viewer(f).GetTextFromResult(&H80004005, sError))
        f.Close()
    End Sub

    <Fact>
    Public Sub ShowOpenDialogOpensThroughTheViewersDialogAndCloseClosesIt()
        Dim f = Start(Of Form1)()
        Click(f, "ButtonBrowseControl", FileAnswer(DataFile("secret.pdf")), DialogAnswer("wrong"))
        Click(f, "ButtonBrowseControl", FileAnswer(DataFile("secret.pdf")), DialogAnswer("secret"))
        Assert.Equal({"The password is wrong or missing"}, Messages)
        Messages.Clear()
        Dim title As Object = Nothing
        Viewer(f).GetDocumentProperty(ActiveID(f), "Title", title)
        Assert.Equal("Secret Title", title)
        Click(f, "ButtonCloseActiveDocument")
        Click(f, "ButtonBrowseControl", FileAnswer(MakePdf({New String() {"x"}})))
        Click(f, "ButtonBrowseControl", FileAnswer(MakePdf({New String() {"y"}})))
        Assert.Empty(Messages)
        Dim nCount As Integer
        Viewer(f).GetDocumentsCount(nCount)
        Assert.Equal(2, nCount)
        Dim nSecond As Integer = ActiveID(f)
        Click(f, "ButtonCloseActiveDocument")
        Viewer(f).GetDocumentsCount(nCount)
        Assert.Equal(1, nCount)
        Assert.True(ActiveID(f) > 0 AndAlso ActiveID(f) <> nSecond)
        Click(f, "ButtonCloseActiveDocument")
        Assert.Equal(-1, ActiveID(f))
        Click(f, "ButtonCloseActiveDocument")
        Assert.Empty(Messages)
        f.Close()
    End Sub
End Class
