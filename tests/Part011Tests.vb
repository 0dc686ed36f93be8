Imports System.IO
Imports Xunit
Imports TextOperations

Public Class Part011Tests
    Private Shared Function Opened() As Form1
        Dim f = Start(Of Form1)()
        Click(f, "bOpen", FileAnswer(MakePdf({New String() {"Alpha beta", "gamma"}, New String() {"Second page"}})))
        Return f
    End Function

    Private Shared Function Span(ByVal o As Object) As String
        Return Field(o, "Offset").ToString() & "+" & Field(o, "Length").ToString()
    End Function

    <Fact>
    Public Sub SelectNextWordWalksThePageAndStartsAgain()
        Dim f = Start(Of Form1)()
        Click(f, "bSelection")
        Click(f, "bHighltight")
        Assert.Equal({"No open document", "No open document"}, Messages)
        f.Close()
        f = Opened()
        Assert.True(ActiveID(f) > 0)
        Dim aSelected As New List(Of String)
        For i As Integer = 1 To 5
            Click(f, "bSelection")
            aSelected.Add(Span(Field(ActiveDocument(f), "Selection")))
        Next
        ' "Alpha beta\ngamma": words at 0, 6 and 11; the fourth click says "End of page" and keeps the selection.
        Assert.Equal({"0+5", "6+4", "11+5", "11+5", "0+5"}, aSelected)
        Assert.Equal({"End of page"}, Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub HighlightNextWordMarksEachWayInBlue()
        Dim f = Opened()
        Dim combo = CType(Ctl(f, "comboBox1"), ComboBox)
        For i As Integer = 0 To 2
            combo.SelectedIndex = i
            Click(f, "bHighltight")
        Next
        Dim aMarks = CType(Field(ActiveDocument(f), "Markups"), IEnumerable).Cast(Of Object).ToList()
        Assert.Equal({"Highlight 0+5", "StrikeOut 6+4", "Underline 11+5"}, aMarks.Select(Function(m) Field(m, "Kind").ToString() & " " & Span(m)))
        Assert.All(aMarks, Sub(m) Assert.Equal(Color.Blue.ToArgb() And &HFFFFFF, CType(Field(m, "Color"), Color).ToArgb() And &HFFFFFF))
        Assert.Equal(1, Prop(f, "Documents[#" & ActiveID(f) & "].Modified"))
        Click(f, "bHighltight")
        Assert.Equal({"End of page"}, Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExtractTextWritesTheTextOfEveryPage()
        Dim f = Start(Of Form1)()
        Click(f, "bGetAllText")
        Assert.Equal({"No open document"}, Messages)
        f.Close()
        f = Opened()
        Dim sFile As String = Path.Combine(TempDir(), "text.txt")
        Click(f, "bGetAllText", FileAnswer(sFile))
        Assert.Equal("Alpha beta" & vbLf & "gammaSecond page", File.ReadAllText(sFile))
        f.Close()
    End Sub
End Class
