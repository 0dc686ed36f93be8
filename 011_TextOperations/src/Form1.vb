' A Windows form drives a PDF viewer ActiveX control. It opens a document, walks the words of page
' 0 one at a time to select or mark them, and writes the character codes of every page to a text
' file. The two word buttons share m_CurrWord as a cursor, which GetWordInfo uses to fetch each
' word's offset and length through the control's smart-point objects. The cursor goes back to 0
' when a document opens or when a zero-length word marks the end of the page.
Imports PDFXCviewAxLib
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Index of the next word on page 0 to act on. It rises by one after each select or mark.
    ''' </summary>
    Dim m_CurrWord As Integer
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboBox1.SelectedIndex = 0
    End Sub

    Private Sub bOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOpen.Click
        Try
            ' If OpenDocument throws, the exception is swallowed and m_CurrWord keeps its old
            ' value.
            AxCoPDFXCview1.OpenDocument("")
            m_CurrWord = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gets a smart point on page 0's text for DocID and reads the Words[WordIndex] sub-point's
    ''' Offset and Length into the ByRef outputs. For example, WordIndex 3 builds the path
    ''' "Words[3]". The sub-point is released here, but the returned page-text point must be
    ''' released by the caller.
    ''' </summary>
    Public Overloads Function GetWordInfo(ByVal DocID As Integer, ByVal WordIndex As Integer, ByRef nOffset As Integer, ByRef nLength As Integer) As IPDFXCsmartp
        nOffset = 0
        nLength = 0
        Dim vRet As Object
        vRet = Nothing

        Dim vPar As Object
        vPar = Nothing
        ' The ".SP" verb places the smart point for the given path into vRet.
        AxCoPDFXCview1.DoVerb("Documents[#" + DocID.ToString() + "].Pages[0].Text", ".SP", vPar, vRet, 0)
        Dim mainspPnt As IPDFXCsmartp

        mainspPnt = vRet


        Dim subspPnt As IPDFXCsmartp
        subspPnt = Nothing
        mainspPnt.GetSubPoint("Words[" + WordIndex.ToString() + "]", subspPnt)


        subspPnt.GetProperty("Offset", vRet, 0)
        nOffset = Int(vRet)
        subspPnt.GetProperty("Length", vRet, 0)
        nLength = Int(vRet)


        System.Runtime.InteropServices.Marshal.ReleaseComObject(subspPnt)

        Return mainspPnt
    End Function

    Private Sub bSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSelection.Click
        Dim DocID As Integer
        AxCoPDFXCview1.GetActiveDocument(DocID)
        If (DocID < 0) Then
            MessageBox.Show("No open document")
            Return
        End If


        Dim nOffset As Integer = Nothing
        Dim nLength As Integer = Nothing
        Dim spPnt As IPDFXCsmartp = GetWordInfo(DocID, m_CurrWord, nOffset, nLength)

        ' A zero length is taken to mean the cursor has passed the last word, so it wraps to 0.
        ' Because this uses And rather than AndAlso, both sides are always evaluated.
        If (spPnt IsNot Nothing And nLength = 0) Then
            MessageBox.Show("End of page")
            m_CurrWord = 0
            System.Runtime.InteropServices.Marshal.ReleaseComObject(spPnt)
            Return
        End If

        m_CurrWord += 1

        Dim vPar As Object
        Dim vRet As Object
        vRet = Nothing
        ' The word's offset and length come first, so Select spans exactly that word's characters.
        Dim ar() As Object = {nOffset, nLength, 1, Nothing}
        vPar = ar

        spPnt.DoVerb("", "Select", vPar, vRet, 0)

        System.Runtime.InteropServices.Marshal.ReleaseComObject(spPnt)
    End Sub

    Private Sub bHighltight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bHighltight.Click
        Dim DocID As Integer
        AxCoPDFXCview1.GetActiveDocument(DocID)
        If (DocID < 0) Then
            MessageBox.Show("No open document")
            Return
        End If

        Dim nOffset As Integer = Nothing
        Dim nLength As Integer = Nothing
        Dim vRet As Object
        Dim spPnt As IPDFXCsmartp = GetWordInfo(DocID, m_CurrWord, nOffset, nLength)

        If (spPnt IsNot Nothing And nLength = 0) Then
            MessageBox.Show("End of page")
            m_CurrWord = 0
            System.Runtime.InteropServices.Marshal.ReleaseComObject(spPnt)
            Return
        End If

        m_CurrWord += 1
        vRet = Nothing

        Dim vPar As Object
        ' Color.Blue is converted to a Win32 color integer. Slot 4 stays Nothing except for
        ' Underline, which sets it to 1.
        Dim ar() As Object = {nOffset, nLength, ColorTranslator.ToWin32(Color.Blue), 0.75, Nothing, Nothing}

        Dim strCommand As String = ""

        ' Combo indexes 0, 1 and 2 map to Highlight, StrikeOut and Underline. Any other index
        ' leaves the verb name empty.
        If comboBox1.SelectedIndex = 0 Then
            strCommand = "Highlight"
        Else
            If comboBox1.SelectedIndex = 1 Then
                strCommand = "StrikeOut"
            Else
                If comboBox1.SelectedIndex = 2 Then
                    strCommand = "Underline"
                    ar(4) = 1

                End If
            End If
        End If


        vPar = ar
        spPnt.DoVerb("", strCommand, vPar, vRet, 0)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(spPnt)
    End Sub

    Private Sub bGetAllText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bGetAllText.Click
        Dim DocID As Integer
        AxCoPDFXCview1.GetActiveDocument(DocID)
        If (DocID < 0) Then
            MessageBox.Show("No open document")
            Return
        Else
            If saveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        Dim strText As String = ""

        Dim vRet As Object
        vRet = Nothing

        Dim vPar As Object
        vPar = Nothing
        AxCoPDFXCview1.DoVerb("Documents[#" + DocID.ToString() + "]", ".SP", vPar, vRet, 0)
        Dim docsp As IPDFXCsmartp
        docsp = vRet

        vRet = Nothing
        ' The page count bounds the outer loop. A count of 0 writes an empty file.
        docsp.GetProperty("Pages.Count", vRet, 0)

        Dim nPages As Integer = Int(vRet)

        For nPageIndex As Integer = 0 To nPages - 1
            Dim charssp As IPDFXCsmartp = Nothing
            docsp.GetSubPoint("Pages[" + nPageIndex.ToString() + "].Text.Chars", charssp)
            vRet = Nothing
            charssp.GetProperty("Count", vRet, 0)
            Dim nCount As Integer = Int(vRet)
            vRet = Nothing


            For i As Integer = 0 To nCount - 1
                Dim charsp As IPDFXCsmartp = Nothing
                charssp.GetItemPointByIndex(i, charsp)
                ' Items that come back as Nothing are skipped and add no character.
                If (charsp Is Nothing) Then
                    Continue For
                End If


                charsp.GetProperty("Code", vRet, 0)
                ' Each Code is turned into a character with ChrW, so a code of 65 appends "A".
                ' Concatenation builds a new string for every character.
                Dim ch As Char = ChrW(Int(vRet))
                strText += ch


                System.Runtime.InteropServices.Marshal.ReleaseComObject(charsp)
            Next

            System.Runtime.InteropServices.Marshal.ReleaseComObject(charssp)
        Next

        System.Runtime.InteropServices.Marshal.ReleaseComObject(docsp)


        ' File.CreateText overwrites any existing file at the chosen path and writes UTF-8.
        Using sw As StreamWriter = File.CreateText(saveFileDialog1.FileName)
            sw.Write(strText)
        End Using

    End Sub

End Class
