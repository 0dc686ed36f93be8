Imports System.Drawing.Imaging
Imports System.IO
Imports Xunit
Imports ExportDocumentToImages

Public Class Part001Tests
    Private Shared ReadOnly ThreePages As String()() = {New String() {"Page one"}, New String() {"Page two"}, New String() {"Page three"}}

    Private Shared Function Opened(ByVal sPdf As String) As Form1
        Dim f = Start(Of Form1)()
        Click(f, "BBrowseSource", FileAnswer(sPdf))
        Return f
    End Function

    Private Shared Function Export(ByVal f As Form1, ByVal nType As Integer, ByVal nMode As Integer, Optional ByVal sRange As String = Nothing) As String
        Dim sFolder As String = TempDir()
        CType(Ctl(f, "cob_ImageType"), ComboBox).SelectedIndex = nType
        CType(Ctl(f, "cob_ExportMode"), ComboBox).SelectedIndex = nMode
        Ctl(f, "cob_Resolution").Text = "72"
        Ctl(f, "t_exportDestination").Text = sFolder
        Ctl(f, "t_exportFileName").Text = "Image_<File Name>_<Page Number>"
        If sRange IsNot Nothing Then
            CType(Ctl(f, "rb_exportExactly"), RadioButton).Checked = True
            Ctl(f, "t_exportExactly").Text = sRange
        End If
        Click(f, "b_ApplyAndExport")
        Return sFolder
    End Function

    <Fact>
    Public Sub ApplyAndExportWritesAPngForEachPage()
        Dim f = Opened(MakePdf(ThreePages))
        Dim sFolder As String = Export(f, 1, 2)
        Assert.Empty(Messages)
        Assert.Equal({"Image_doc_1.png", "Image_doc_2.png", "Image_doc_3.png"}, Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))
        Using img As Image = Image.FromFile(Path.Combine(sFolder, "Image_doc_1.png"))
            Assert.Equal(New Size(595, 842), img.Size)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ExactRangeReversedTransparentAndCurrentPage()
        Dim f = Opened(MakePdf(ThreePages))
        CType(Ctl(f, "cb_exportReverse"), CheckBox).Checked = True
        CType(Ctl(f, "cb_Transparent"), CheckBox).Checked = True
        ' BMP keeps the page order in the names; the range is read from 1.
        Dim sFolder As String = Export(f, 0, 2, "1, 3")
        Assert.Empty(Messages)
        Assert.Equal({"Image_doc_1.bmp", "Image_doc_3.bmp"}, Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))
        Assert.Equal(&HFFFFFF, CInt(Prop(f, "Export.Image.Background")))
        Assert.Equal("Exactly", Prop(f, "Export.Image.RangeType", 4))
        ' The current page alone.
        Viewer(f).SetDocumentProperty(ActiveID(f), "Pages.Current", 1)
        CType(Ctl(f, "rb_exportCurr"), RadioButton).Checked = True
        sFolder = Export(f, 1, 2)
        Assert.Equal({"Image_doc_2.png"}, Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)))
        Using bmp As New Bitmap(Path.Combine(sFolder, "Image_doc_2.png"))
            Assert.Equal(0, bmp.GetPixel(0, 0).A)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub TiffModesWriteMultiPageFiles()
        Dim f = Opened(MakePdf(ThreePages))
        Dim sFolder As String = Export(f, 14, 0)
        Using img As Image = Image.FromFile(Directory.GetFiles(sFolder).Single())
            Assert.Equal(3, img.GetFrameCount(FrameDimension.Page))
        End Using
        sFolder = Export(f, 14, 1, "1-2, 3")
        Assert.Equal({"Image_doc_1.tif", "Image_doc_3.tif"}, Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))
        Using img As Image = Image.FromFile(Path.Combine(sFolder, "Image_doc_1.tif"))
            Assert.Equal(2, img.GetFrameCount(FrameDimension.Page))
        End Using
        ' A multi-image mode writes a file a page for a type that holds one page.
        sFolder = Export(f, 2, 0)
        Assert.Equal(3, Directory.GetFiles(sFolder, "*.gif").Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub RefusedTypeBadRangeAndMissingFolderShowTheErrorText()
        Dim f = Opened(MakePdf(ThreePages))
        Dim sFolder As String = Export(f, 3, 2)
        Assert.Equal({"The stand-in doesn't write this image type: PBM"}, Messages)
        Assert.Empty(Directory.GetFiles(sFolder))
        For Each sRange In {"4", "2-x", "3-1", ""}
            Messages.Clear()
            Export(f, 1, 2, sRange)
            Assert.Equal({"The page range names no page of the document or can't be read"}, Messages)
        Next
        Messages.Clear()
        Export(f, 1, 2, "2-9")
        Assert.Empty(Messages)
        Messages.Clear()
        Ctl(f, "t_exportDestination").Text = "/no/such/folder"
        Click(f, "b_ApplyAndExport")
        Assert.Equal({"The destination folder does not exist"}, Messages)
        ' Text that is no number is refused as a resolution; the value before it stays.
        Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() Viewer(f).SetProperty("Export.Image.Resolution", "many"))
        Viewer(f).SetProperty("Export.Image.Resolution", "144")
        Assert.Equal(144, Prop(f, "Export.Image.Resolution"))
        f.Close()
    End Sub
End Class
