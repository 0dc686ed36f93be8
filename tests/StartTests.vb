Imports Xunit

''' <summary>Every program starts and shows its form with the viewer's face.</summary>
Public Class StartTests
    Private Shared Function FaceColours(ByVal f As Form) As HashSet(Of Integer)
        Dim v = Viewer(f)
        Dim aColours As New HashSet(Of Integer)
        Using bmp As New Bitmap(v.Width, v.Height)
            v.DrawToBitmap(bmp, New Rectangle(0, 0, v.Width, v.Height))
            For y As Integer = 0 To bmp.Height - 1 Step 2
                For x As Integer = 0 To bmp.Width - 1 Step 2
                    aColours.Add(bmp.GetPixel(x, y).ToArgb())
                Next
            Next
        End Using
        Return aColours
    End Function

    <Fact>
    Public Sub EveryProgramShowsItsFormWithTheViewersFace()
        Dim aForms As Func(Of Form)() = {Function() Start(Of ExportDocumentToImages.Form1)(), Function() Start(Of FindText.Form1)(),
            Function() Start(Of ShowPage.Form1)(), Function() Start(Of Commands.Form1)(), Function() Start(Of JavaScript.Form1)(),
            Function() Start(Of OpenDocument.Form1)(), Function() Start(Of OpenDocumentFromStream.Form1)(),
            Function() Start(Of PDFViewerActiveXTestVBNet.Form1)(), Function() Start(Of PrintDocument.Form1)(),
            Function() Start(Of Settings_IO.Form1)(), Function() Start(Of TextOperations.Form1)()}
        Dim sPdf As String = MakePdf({New String() {"Face"}})
        For Each NewForm In aForms
            Dim f As Form = NewForm()
            Assert.True(f.Visible AndAlso Viewer(f).Visible)
            Assert.Empty(Messages)
            ' "Evaluation" in red on the face; the page in white once a document is open.
            Assert.Contains(Color.Red.ToArgb(), FaceColours(f))
            Assert.DoesNotContain(Color.White.ToArgb(), FaceColours(f))
            Viewer(f).OpenDocument(sPdf)
            Assert.Contains(Color.White.ToArgb(), FaceColours(f))
            f.Close()
        Next
    End Sub
End Class
