Imports System.IO
Imports System.Xml
Imports Xunit
Imports PrintDocument
Imports PrintDocument.LibsTrizProduct

Public Class Sample
    Public Name As String
    Public Count As Integer
    Public Items As New List(Of String)
End Class

Public Class Part009Tests
    Public Shared Function PrinterFolder() As String
        Dim s As String = TempDir()
        Environment.SetEnvironmentVariable("VIEWER_PRINTER_DIR", s)
        Return s
    End Function

    Public Shared Function Printed(ByVal sFolder As String) As String()
        Return Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Highlights the first word of page 1 in blue through a smart point.</summary>
    Public Shared Sub HighlightFirstWord(ByVal f As Form)
        Dim sp As Object = Nothing
        Viewer(f).DoVerb("Documents[#" & ActiveID(f) & "].Pages[0].Text", ".SP", Nothing, sp)
        CType(sp, PDFXCviewAxLib.IPDFXCsmartp).DoVerb("", "Highlight", New Object() {0, 4, &HFF0000, 1.0, Nothing, Nothing}, Nothing, 0)
    End Sub

    Public Shared Function HasColour(ByVal sFile As String) As Boolean
        Using bmp As New Bitmap(sFile)
            For y As Integer = 0 To bmp.Height - 1 Step 2
                For x As Integer = 0 To bmp.Width - 1 Step 2
                    Dim c = bmp.GetPixel(x, y)
                    If c.R <> c.G OrElse c.G <> c.B Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    <Fact>
    Public Sub ApplyAndPrintPrintsTheChosenPagesInOrderGrayWhenAsked()
        Dim sFolder As String = PrinterFolder()
        Dim f = Start(Of Form1)()
        Click(f, "BBrowseSource", FileAnswer(MakePdf({New String() {"Blue one"}, New String() {"two"}, New String() {"three"}})))
        HighlightFirstWord(f)
        CType(Ctl(f, "rb_printExactly"), RadioButton).Checked = True
        Ctl(f, "t_printExactly").Text = "1, 3"
        CType(Ctl(f, "cb_printReverse"), CheckBox).Checked = True
        Click(f, "b_Print")
        Assert.Empty(Messages)
        Assert.Equal({"job0001-001-page3.png", "job0001-002-page1.png"}, Printed(sFolder))
        Assert.True(HasColour(Path.Combine(sFolder, "job0001-002-page1.png")))
        CType(Ctl(f, "cb_printReverse"), CheckBox).Checked = False
        CType(Ctl(f, "cb_printGrayscale"), CheckBox).Checked = True
        Ctl(f, "t_printExactly").Text = "1"
        Click(f, "b_Print")
        Assert.Equal("job0002-001-page1.png", Printed(sFolder).Last())
        Assert.False(HasColour(Path.Combine(sFolder, "job0002-001-page1.png")))
        Assert.Equal("", Prop(f, "Print.PrinterName"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ShowPrintDialogPrintsThroughThePlainDialog()
        Dim sFolder As String = PrinterFolder()
        Dim f = Start(Of Form1)()
        Click(f, "b_PrintDlg")
        Assert.Equal({"There are no opened document."}, Messages)
        Click(f, "BBrowseSource", FileAnswer(MakePdf({New String() {"one"}, New String() {"two"}})))
        Click(f, "b_PrintDlg", DialogAnswer(Nothing, False))
        Assert.Empty(Printed(sFolder))
        Click(f, "b_PrintDlg", DialogAnswer())
        Assert.Equal({"job0001-001-page1.png", "job0001-002-page2.png"}, Printed(sFolder))
        Assert.Single(Messages)
        Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() Viewer(f).PrintDocument(ActiveID(f) + 1, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub XmlUtilityRoundTripsAnObjectThroughEachForm()
        Dim o As New Sample With {.Name = "Printer", .Count = 3, .Items = New List(Of String) From {"a", "b"}}
        Dim sType As String = GetType(Sample).ToString()
        Dim Same = Sub(r As Object)
                       Dim s = CType(r, Sample)
                       Assert.Equal({"Printer", "3", "a,b"}, {s.Name, s.Count.ToString(), String.Join(",", s.Items)})
                   End Sub
        Dim sXml As String = cXmlUtility.Serialize(o)
        Same(cXmlUtility.Deserialize(sType, GetType(Sample), sXml))
        Dim sFile As String = Path.Combine(TempDir(), "o.xml")
        cXmlUtility.Serialize(o, sFile)
        Same(cXmlUtility.Deserialize(sType, GetType(Sample), File.ReadAllText(sFile)))
        Using ms As New MemoryStream
            cXmlUtility.Serialize(o, ms)
            ms.Position = 0
            Same(cXmlUtility.Deserialize(sType, GetType(Sample), ms))
        End Using
        Dim doc As New XmlDocument
        Dim node As XmlNode = doc.AppendChild(doc.CreateElement("holder"))
        cXmlUtility.Serialize(o, node)
        Same(cXmlUtility.Deserialize(sType, GetType(Sample), node.FirstChild))
    End Sub
End Class
