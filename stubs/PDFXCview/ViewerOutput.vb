' A plain stand-in for the viewer ActiveX control, not the control: its face, and export and print
' of pages drawn the plain way (the words at their positions). No page renderer is rebuilt here.
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports BitMiracle.LibTiff.Classic

Namespace AxPDFXCviewAxLib

    Partial Public Class AxCoPDFXCview

        Private Function ActiveDoc() As ViewerDocument
            Return m_Docs.FirstOrDefault(Function(d) d.ID = m_ActiveID)
        End Function

        ''' <summary>The face: title, document, page N of M, layout and zoom, the visible bars, "Evaluation" and the active page.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(Color.DimGray)
            Dim doc As ViewerDocument = ActiveDoc()
            Dim aLines As New List(Of String) From {CStr(m_Props("General.ApplicationTitle"))}
            Dim aBars = m_Bars.Where(Function(b) b.Visible <> 0).Select(Function(b) b.Name).ToList()
            If doc Is Nothing Then
                aLines.Add("No document")
                If CInt(m_Props("General.AllowAllAccelerators")) <> 0 Then aLines.Add("Ctrl+O opens a document")
            Else
                aLines.Add(If(doc.FileName = "", "(opened from a stream)", Path.GetFileName(doc.FileName)))
                aLines.Add("Page " & (doc.Current + 1) & " of " & doc.PageCount & "   " & ViewerDocument.Layouts(doc.Layout) & "   " & doc.Zoom)
                aBars.AddRange(doc.Bars.Where(Function(b) b.Visible <> 0).Select(Function(b) b.Name))
            End If
            aLines.Add("Bars: " & String.Join(", ", aBars))
            Dim nTop As Single = 4
            Using f As New Font(FontFamily.GenericSansSerif, 9)
                g.FillRectangle(Brushes.WhiteSmoke, 0, 0, Width, aLines.Count * (f.Height + 2) + 8)
                For Each s As String In aLines
                    g.DrawString(s, f, Brushes.Black, 4, nTop)
                    nTop += f.Height + 2
                Next
                Dim szEval As SizeF = g.MeasureString("Evaluation", f)
                g.DrawString("Evaluation", f, Brushes.Red, Width - szEval.Width - 4, 4)
            End Using
            nTop += 12
            If doc Is Nothing OrElse Height - nTop < 20 Then Return
            Dim sz As SizeF = doc.PageSize(doc.Current)
            Dim nScale As Single = Math.Min((Width - 24) / sz.Width, (Height - nTop - 12) / sz.Height)
            Dim rc As New RectangleF((Width - sz.Width * nScale) / 2, nTop, sz.Width * nScale, sz.Height * nScale)
            g.FillRectangle(Brushes.White, rc)
            DrawPage(g, doc, doc.Current, rc, True)
        End Sub

        ''' <summary>Draws a page into rc: its markups, the selection when asked, and its words at their positions.</summary>
        Friend Sub DrawPage(ByVal g As Graphics, ByVal doc As ViewerDocument, ByVal nPage As Integer, ByVal rc As RectangleF, ByVal bSelection As Boolean)
            Dim nScale As Single = rc.Width / doc.PageSize(nPage).Width
            Dim ToView = Function(b As RectangleF) New RectangleF(rc.X + b.X * nScale, rc.Y + b.Y * nScale, b.Width * nScale, b.Height * nScale)
            Dim aSpans = doc.Markups.Where(Function(s) s.Page = nPage).ToList()
            If bSelection AndAlso doc.Selection IsNot Nothing AndAlso doc.Selection.Page = nPage Then aSpans.Add(doc.Selection)
            For Each span As TextSpan In aSpans
                For Each b As RectangleF In doc.Boxes(span)
                    Dim r As RectangleF = ToView(b)
                    Using pen As New Pen(span.Color, Math.Max(1, r.Height / 10))
                        Select Case span.Kind
                            Case "StrikeOut" : g.DrawLine(pen, r.Left, r.Top + r.Height / 2, r.Right, r.Top + r.Height / 2)
                            Case "Underline" : g.DrawLine(pen, r.Left, r.Bottom + pen.Width, r.Right, r.Bottom + pen.Width)
                            Case "Highlight"
                                Using br As New SolidBrush(span.Color)
                                    g.FillRectangle(br, r)
                                End Using
                            Case Else
                                Using br As New SolidBrush(Color.FromArgb(110, SystemColors.Highlight))
                                    g.FillRectangle(br, r)
                                End Using
                        End Select
                    End Using
                Next
            Next
            Dim pt As PageText = doc.Text(nPage)
            For Each w As TextSpan In pt.Words
                Dim r As RectangleF = ToView(w.Box)
                Using f As New Font(FontFamily.GenericSansSerif, Math.Max(1, r.Height * 0.8F), GraphicsUnit.Pixel)
                    g.DrawString(pt.Text.Substring(w.Offset, w.Length), f, Brushes.Black, r.X, r.Y)
                End Using
            Next
        End Sub

        Friend Function RenderPage(ByVal doc As ViewerDocument, ByVal nPage As Integer, ByVal nDpi As Integer, ByVal clrBack As Color) As Bitmap
            Dim sz As SizeF = doc.PageSize(nPage)
            Dim bmp As New Bitmap(Math.Max(1, CInt(Math.Round(sz.Width * nDpi / 72))), Math.Max(1, CInt(Math.Round(sz.Height * nDpi / 72))), PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(clrBack)
                DrawPage(g, doc, nPage, New RectangleF(0, 0, bmp.Width, bmp.Height), False)
            End Using
            Return bmp
        End Function

        ''' <summary>The pages of RangeType All / Current / Exactly (RangeText as "1, 3, 5-12", counted from 1), reversed with RangeReverse.</summary>
        Private Function PageRanges(ByVal doc As ViewerDocument, ByVal sPrefix As String) As List(Of List(Of Integer))
            Dim aRanges As New List(Of List(Of Integer))
            Select Case CInt(m_Props(sPrefix & "RangeType"))
                Case 0 : aRanges.Add(Enumerable.Range(0, doc.PageCount).ToList())
                Case 1 : aRanges.Add(New List(Of Integer) From {doc.Current})
                Case Else
                    For Each sPart As String In CStr(m_Props(sPrefix & "RangeText")).Split(","c)
                        Dim m As Match = Regex.Match(sPart.Trim(), "^(\d+)(?:\s*-\s*(\d+))?$")
                        If Not m.Success Then Fail(E_RANGE)
                        Dim nFrom As Integer = CInt(m.Groups(1).Value)
                        Dim nTo As Integer = If(m.Groups(2).Success, CInt(m.Groups(2).Value), nFrom)
                        If nFrom < 1 OrElse nTo < nFrom OrElse nFrom > doc.PageCount Then Fail(E_RANGE)
                        aRanges.Add(Enumerable.Range(nFrom - 1, Math.Min(nTo, doc.PageCount) - nFrom + 1).ToList())
                    Next
            End Select
            If CInt(m_Props(sPrefix & "RangeReverse")) <> 0 Then
                aRanges.Reverse()
                aRanges.ForEach(Sub(r) r.Reverse())
            End If
            Return aRanges
        End Function

        ''' <summary>Shows the settings of sPrefix in a plain dialog; False when it is cancelled.</summary>
        Private Function ConfirmSettings(ByVal sTitle As String, ByVal sPrefix As String) As Boolean
            Dim aLines = m_Props.Keys.Where(Function(k) k.StartsWith(sPrefix)).Select(Function(k) k.Substring(sPrefix.Length) & ": " & Access(k, False, Nothing, 4, "").ToString())
            Return ViewerDialog.Ask(Me, sTitle, String.Join(Environment.NewLine, aLines), False) IsNot Nothing
        End Function

        ''' <summary>Writes the pages to image files from the Export.Image settings; flag 2 skips the dialog.</summary>
        Public Sub ExportDocument(ByVal DocID As Integer, Optional ByVal Flags As Integer = 0)
            Dim doc As ViewerDocument = GetDoc(DocID)
            If CInt(m_Props("General.DenyAllExportOperations")) = 1 Then Fail(E_DENIED)
            If (Flags And 2) = 0 AndAlso Not ConfirmSettings("Export", "Export.Image.") Then Return
            Dim aRanges As List(Of List(Of Integer)) = PageRanges(doc, "Export.Image.")
            Dim sType As String = ImageTypes(CInt(m_Props("Export.Image.Type")))
            Dim nFormat As Integer = Array.IndexOf({"BMP", "PNG", "GIF", "JPEG", "TIFF"}, sType)
            If nFormat < 0 Then Fail(E_TYPE, sType)
            Dim fmt As ImageFormat = {ImageFormat.Bmp, ImageFormat.Png, ImageFormat.Gif, ImageFormat.Jpeg, ImageFormat.Tiff}(nFormat)
            Dim sExt As String = {".bmp", ".png", ".gif", ".jpg", ".tif"}(nFormat)
            Dim sFolder As String = CStr(m_Props("Export.Image.FolderName"))
            If sFolder = "" OrElse Not Directory.Exists(sFolder) Then Fail(E_FOLDER)
            ' Only TIFF holds several pages: the multi-image modes write a file a page for the other types.
            Dim aFiles As New List(Of List(Of Integer))
            Dim nMode As Integer = CInt(m_Props("Export.Image.Mode"))
            If sType <> "TIFF" OrElse nMode = 2 Then
                aFiles = aRanges.SelectMany(Function(r) r).Select(Function(p) New List(Of Integer) From {p}).ToList()
            ElseIf nMode = 0 Then
                aFiles.Add(aRanges.SelectMany(Function(r) r).ToList())
            Else
                aFiles = aRanges
            End If
            Dim sBase As String = If(doc.FileName = "", "Document", Path.GetFileNameWithoutExtension(doc.FileName))
            Dim nDpi As Integer = CInt(m_Props("Export.Image.Resolution"))
            Dim clrBack As Color = Color.FromArgb(CInt(m_Props("Export.Image.Background")))
            For Each aPages As List(Of Integer) In aFiles
                Dim sFile As String = CStr(m_Props("Export.Image.FileName")).Replace("<File Name>", sBase).Replace("<Page Number>", (aPages(0) + 1).ToString())
                Dim aImages = aPages.Select(Function(p) RenderPage(doc, p, nDpi, clrBack)).ToList()
                SaveImages(aImages, Path.Combine(sFolder, sFile & sExt), fmt)
                aImages.ForEach(Sub(i) i.Dispose())
            Next
        End Sub

        ''' <summary>One page through System.Drawing; several pages into one TIFF through LibTiff.Net, since libgdiplus adds no frames.</summary>
        Private Shared Sub SaveImages(ByVal aImages As List(Of Bitmap), ByVal sFile As String, ByVal fmt As ImageFormat)
            If aImages.Count = 1 Then
                aImages(0).Save(sFile, fmt)
                Return
            End If
            Using tif As Tiff = Tiff.Open(sFile, "w")
                For i As Integer = 0 To aImages.Count - 1
                    Dim bmp As Bitmap = aImages(i)
                    tif.SetField(TiffTag.IMAGEWIDTH, bmp.Width)
                    tif.SetField(TiffTag.IMAGELENGTH, bmp.Height)
                    tif.SetField(TiffTag.SAMPLESPERPIXEL, 4)
                    tif.SetField(TiffTag.BITSPERSAMPLE, 8)
                    tif.SetField(TiffTag.EXTRASAMPLES, 1, New Short() {CShort(ExtraSample.UNASSALPHA)})
                    tif.SetField(TiffTag.PHOTOMETRIC, Photometric.RGB)
                    tif.SetField(TiffTag.PLANARCONFIG, PlanarConfig.CONTIG)
                    tif.SetField(TiffTag.COMPRESSION, Compression.LZW)
                    tif.SetField(TiffTag.ROWSPERSTRIP, bmp.Height)
                    tif.SetField(TiffTag.SUBFILETYPE, FileType.PAGE)
                    tif.SetField(TiffTag.PAGENUMBER, i, aImages.Count)
                    Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                    Dim aRow(bmp.Width * 4 - 1) As Byte
                    For y As Integer = 0 To bmp.Height - 1
                        Runtime.InteropServices.Marshal.Copy(data.Scan0 + y * data.Stride, aRow, 0, aRow.Length)
                        For x As Integer = 0 To aRow.Length - 1 Step 4
                            ' BGRA in memory, RGBA in the file.
                            Dim b As Byte = aRow(x)
                            aRow(x) = aRow(x + 2)
                            aRow(x + 2) = b
                        Next
                        tif.WriteScanline(aRow, y)
                    Next
                    bmp.UnlockBits(data)
                    tif.WriteDirectory()
                Next
            End Using
        End Sub

        ''' <summary>Prints the pages from the Print settings on the printer stand-in; flag 2 skips the dialog.</summary>
        Public Sub PrintDocument(ByVal DocID As Integer, Optional ByVal Flags As Integer = 0)
            Dim doc As ViewerDocument = GetDoc(DocID)
            If (Flags And 2) = 0 AndAlso Not ConfirmSettings("Print", "Print.") Then Return
            Dim aPages As List(Of Integer) = PageRanges(doc, "Print.").SelectMany(Function(r) r).ToList()
            Dim bGray As Boolean = CInt(m_Props("Print.AsGrayscale")) <> 0
            ViewerPrinter.Print(aPages.Select(Function(p) RenderPage(doc, p, 100, Color.White)).ToList(), aPages, bGray)
        End Sub
    End Class

    ''' <summary>
    ''' The printer stand-in: it prints each page as a PNG file into the folder that the environment
    ''' variable VIEWER_PRINTER_DIR names (default: viewer-printer under the temp folder), named
    ''' job-sequence-page so that the print order shows.
    ''' </summary>
    Friend Module ViewerPrinter
        Friend Function Folder() As String
            Dim sFolder As String = Environment.GetEnvironmentVariable("VIEWER_PRINTER_DIR")
            If String.IsNullOrEmpty(sFolder) Then sFolder = Path.Combine(Path.GetTempPath(), "viewer-printer")
            Directory.CreateDirectory(sFolder)
            Return sFolder
        End Function

        Friend Sub Print(ByVal aImages As List(Of Bitmap), ByVal aPages As List(Of Integer), ByVal bGray As Boolean)
            Dim sFolder As String = Folder()
            Dim nJob As Integer = Directory.GetFiles(sFolder, "job*-001-*.png").Length + 1
            Dim gray As New ColorMatrix(New Single()() {New Single() {0.3F, 0.3F, 0.3F, 0, 0}, New Single() {0.59F, 0.59F, 0.59F, 0, 0},
                New Single() {0.11F, 0.11F, 0.11F, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
            For i As Integer = 0 To aImages.Count - 1
                Dim img As Bitmap = aImages(i)
                If bGray Then
                    Dim grayImg As New Bitmap(img.Width, img.Height)
                    Using g As Graphics = Graphics.FromImage(grayImg), ia As New ImageAttributes
                        ia.SetColorMatrix(gray)
                        g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
                    End Using
                    img.Dispose()
                    img = grayImg
                End If
                img.Save(Path.Combine(sFolder, String.Format("job{0:0000}-{1:000}-page{2}.png", nJob, i + 1, aPages(i) + 1)), ImageFormat.Png)
                img.Dispose()
            Next
        End Sub
    End Module
End Namespace
