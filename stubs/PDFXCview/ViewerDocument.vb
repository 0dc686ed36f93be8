' A plain stand-in for the viewer ActiveX control, not the control: one open document, read by PdfPig.
Imports System.Collections.Generic
Imports System.Linq
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.Content

Namespace AxPDFXCviewAxLib

    ''' <summary>A bar or pane of a view collection.</summary>
    Friend Class ViewItem
        Public Name As String
        Public ID As Integer
        Public Visible As Integer
        Public Sub New(ByVal sName As String, ByVal nID As Integer, ByVal nVisible As Integer)
            Name = sName : ID = nID : Visible = nVisible
        End Sub
    End Class

    ''' <summary>A stretch of a page's text: a word, the selection or a markup.</summary>
    Friend Class TextSpan
        Public Page As Integer
        Public Offset As Integer
        Public Length As Integer
        Public Kind As String
        Public Color As Color
        Public Box As RectangleF
    End Class

    ''' <summary>The text of a page: its words in reading order, one space between words and a line break between lines.</summary>
    Friend Class PageText
        Public Text As String = ""
        Public Words As New List(Of TextSpan)
    End Class

    Friend Class ViewerDocument
        Public Shared ReadOnly Layouts As String() = {"SinglePage", "Continuous", "Continuous-Facing", "Facing"}

        Public ID As Integer
        Public FileName As String
        Public Bytes As Byte()
        Public Pdf As PdfDocument
        Public Current As Integer
        Public Layout As Integer = 1
        Public Zoom As String = "100%"
        Public Modified As Integer
        Public Bars As New List(Of ViewItem) From {New ViewItem("Navigation", 201, 1), New ViewItem("Rulers", 202, 0)}
        Public Panes As New List(Of ViewItem) From {New ViewItem("Page View", 2, 1), New ViewItem("Bookmarks", 204, 1), New ViewItem("Thumbnails", 205, 0), New ViewItem("Comments", 206, 0)}
        Public Selection As TextSpan
        Public Markups As New List(Of TextSpan)
        Private ReadOnly m_Texts As New Dictionary(Of Integer, PageText)

        ''' <summary>Opens the bytes of a PDF; a wrong or missing password and bytes that are no PDF are errors.</summary>
        Public Sub New(ByVal nID As Integer, ByVal sFileName As String, ByVal aBytes As Byte(), ByVal sPassword As String)
            ID = nID : FileName = sFileName : Bytes = aBytes
            Try
                Pdf = PdfDocument.Open(aBytes, New ParsingOptions With {.Password = If(sPassword, "")})
                Dim nCount As Integer = Pdf.NumberOfPages
            Catch ex As UglyToad.PdfPig.Exceptions.PdfDocumentEncryptedException
                Fail(E_PASSWORD)
            Catch ex As Exception
                Fail(E_NOTPDF)
            End Try
        End Sub

        Public ReadOnly Property PageCount As Integer
            Get
                Return Pdf.NumberOfPages
            End Get
        End Property

        Public Function PageSize(ByVal nPage As Integer) As SizeF
            Dim p As Page = Pdf.GetPage(nPage + 1)
            Return New SizeF(CSng(p.Width), CSng(p.Height))
        End Function

        Public Function Info(ByVal sName As String) As String
            Dim inf = Pdf.Information
            Select Case sName
                Case "Title" : Return If(inf.Title, "")
                Case "Author" : Return If(inf.Author, "")
                Case "Subject" : Return If(inf.Subject, "")
                Case "Keywords" : Return If(inf.Keywords, "")
                Case "Producer" : Return If(inf.Producer, "")
                Case Else : Return If(inf.Creator, "")
            End Select
        End Function

        ''' <summary>The PDF version as major and minor in the high and low four bits: 1.4 gives &amp;H14.</summary>
        Public Function Version() As Integer
            Dim nVersion As Decimal = Pdf.Version
            Dim nMajor As Integer = CInt(Math.Floor(nVersion))
            Return (nMajor << 4) Or CInt(Math.Round((nVersion - nMajor) * 10))
        End Function

        Public Function Text(ByVal nPage As Integer) As PageText
            If m_Texts.ContainsKey(nPage) Then Return m_Texts(nPage)
            Dim pt As New PageText
            Dim p As Page = Pdf.GetPage(nPage + 1)
            Dim aWords As List(Of Word) = p.GetWords().Where(Function(w) w.Text.Trim() <> "").OrderByDescending(Function(w) w.BoundingBox.Bottom).ToList()
            ' Words whose baselines lie within half a word's height of each other form a line.
            Dim lines As New List(Of List(Of Word))
            For Each w As Word In aWords
                Dim line = lines.LastOrDefault()
                If line Is Nothing OrElse Math.Abs(line(0).BoundingBox.Bottom - w.BoundingBox.Bottom) > Math.Max(w.BoundingBox.Height, 1) / 2 Then
                    line = New List(Of Word)
                    lines.Add(line)
                End If
                line.Add(w)
            Next
            Dim sb As New System.Text.StringBuilder
            For Each line In lines
                If sb.Length > 0 Then sb.Append(ControlChars.Lf)
                Dim bFirst As Boolean = True
                For Each w As Word In line.OrderBy(Function(x) x.BoundingBox.Left)
                    If Not bFirst Then sb.Append(" "c)
                    bFirst = False
                    ' The box spans the font's size from above the baseline, so all words of a line have one height.
                    Dim b = w.BoundingBox
                    Dim nSize As Double = w.Letters.Max(Function(l) l.PointSize)
                    If nSize <= 0 Then nSize = b.Height
                    pt.Words.Add(New TextSpan With {.Page = nPage, .Offset = sb.Length, .Length = w.Text.Length,
                        .Box = New RectangleF(CSng(b.Left), CSng(p.Height - w.Letters(0).StartBaseLine.Y - nSize * 0.8), CSng(b.Width), CSng(nSize))})
                    sb.Append(w.Text)
                Next
            Next
            pt.Text = sb.ToString()
            m_Texts(nPage) = pt
            Return pt
        End Function

        ''' <summary>The boxes of the words that a stretch of the page's text touches, in page points from the top left.</summary>
        Public Function Boxes(ByVal span As TextSpan) As List(Of RectangleF)
            Return Text(span.Page).Words.Where(Function(w) w.Offset < span.Offset + span.Length AndAlso span.Offset < w.Offset + w.Length).Select(Function(w) w.Box).ToList()
        End Function
    End Class
End Namespace
