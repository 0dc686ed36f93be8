' A plain stand-in for the viewer ActiveX control, not the control: its smart points, which walk a
' document's page text. They are handed out as real COM objects, so Marshal.ReleaseComObject takes them.
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports AxPDFXCviewAxLib

Namespace PDFXCviewAxLib

    <ComImport(), Guid("6A2F4C31-8E0B-4D7A-9C55-2B1E7F3A9D10"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Public Interface IPDFXCsmartp
        Sub GetSubPoint(ByVal Name As String, ByRef SubPoint As Object)
        Sub GetItemPointByIndex(ByVal Index As Integer, ByRef ItemPoint As Object)
        Sub GetProperty(ByVal Name As String, ByRef Value As Object, ByVal Flags As Integer)
        Sub DoVerb(ByVal Name As String, ByVal Verb As String, ByVal DataIn As Object, ByRef DataOut As Object, ByVal Flags As Integer)
    End Interface

    ''' <summary>A point of a document: the document, a page's text, its Chars or Words, or one char or word.</summary>
    Public Class SmartPoint
        Implements IPDFXCsmartp

        Private ReadOnly m_Owner As AxCoPDFXCview
        Private ReadOnly m_Doc As ViewerDocument
        Private ReadOnly m_Page As Integer
        Private ReadOnly m_Kind As String
        Private ReadOnly m_Index As Integer

        Friend Sub New(ByVal owner As AxCoPDFXCview, ByVal doc As ViewerDocument, ByVal nPage As Integer, ByVal sKind As String, ByVal nIndex As Integer)
            m_Owner = owner : m_Doc = doc : m_Page = nPage : m_Kind = sKind : m_Index = nIndex
        End Sub

        ''' <summary>The point of Documents[#ID] or Documents[#ID].Pages[N].Text.</summary>
        Friend Shared Function Create(ByVal owner As AxCoPDFXCview, ByVal sName As String) As Object
            Dim m As Match = Regex.Match(If(sName, ""), "^Documents\[#(\d+)\](\..+)?$", RegexOptions.IgnoreCase)
            If Not m.Success Then Fail(E_NAME, sName)
            Dim doc As ViewerDocument = owner.GetDoc(CInt(m.Groups(1).Value))
            Return New SmartPoint(owner, doc, -1, "Document", 0).SubPoint(m.Groups(2).Value.TrimStart("."c))
        End Function

        ''' <summary>Pages[N].Text, then Chars or Words, then [i]; a word past the last has Length 0.</summary>
        Private Function SubPoint(ByVal sName As String) As Object
            If sName = "" Then Return Wrap(Me)
            Dim m As Match = Regex.Match(sName, "^(?:Pages\[(\d+)\]\.Text)?\.?(?:(Chars|Words)(?:\[(\d+)\])?)?$", RegexOptions.IgnoreCase)
            If Not m.Success OrElse m.Groups(1).Success <> (m_Kind = "Document") OrElse (m_Kind <> "Document" AndAlso m_Kind <> "Text") Then Fail(E_NAME, sName)
            Dim nPage As Integer = m_Page
            If m.Groups(1).Success Then
                nPage = CInt(m.Groups(1).Value)
                If nPage >= m_Doc.PageCount Then Fail(E_PAGE)
            End If
            If Not m.Groups(2).Success Then Return Wrap(New SmartPoint(m_Owner, m_Doc, nPage, "Text", 0))
            Dim sKind As String = If(m.Groups(2).Value.ToLowerInvariant() = "chars", "Chars", "Words")
            If Not m.Groups(3).Success Then Return Wrap(New SmartPoint(m_Owner, m_Doc, nPage, sKind, 0))
            Return Wrap(New SmartPoint(m_Owner, m_Doc, nPage, sKind.TrimEnd("s"c), CInt(m.Groups(3).Value)))
        End Function

        Public Sub GetSubPoint(ByVal Name As String, ByRef SubPoint As Object) Implements IPDFXCsmartp.GetSubPoint
            SubPoint = Me.SubPoint(Name)
        End Sub

        Private Function Count() As Integer
            Dim pt As PageText = m_Doc.Text(m_Page)
            Return If(m_Kind = "Chars", pt.Text.Length, pt.Words.Count)
        End Function

        ''' <summary>The item of Chars or Words at Index; an index past the last fails, as the control's other lists do.</summary>
        Public Sub GetItemPointByIndex(ByVal Index As Integer, ByRef ItemPoint As Object) Implements IPDFXCsmartp.GetItemPointByIndex
            If m_Kind <> "Chars" AndAlso m_Kind <> "Words" Then Fail(E_NAME)
            If Index < 0 OrElse Index >= Count() Then Fail(E_INDEX)
            ItemPoint = Wrap(New SmartPoint(m_Owner, m_Doc, m_Page, m_Kind.TrimEnd("s"c), Index))
        End Sub

        Public Sub GetProperty(ByVal Name As String, ByRef Value As Object, ByVal Flags As Integer) Implements IPDFXCsmartp.GetProperty
            Dim sKey As String = m_Kind & "." & Name.ToLowerInvariant()
            Select Case sKey
                Case "Document.pages.count" : Value = m_Doc.PageCount
                Case "Chars.count", "Words.count" : Value = Count()
                Case "Char.code" : Value = AscW(m_Doc.Text(m_Page).Text(m_Index))
                Case "Word.offset", "Word.length"
                    Dim pt As PageText = m_Doc.Text(m_Page)
                    Dim w As TextSpan = If(m_Index < pt.Words.Count, pt.Words(m_Index), New TextSpan With {.Offset = pt.Text.Length})
                    Value = If(sKey = "Word.offset", w.Offset, w.Length)
                Case Else
                    Fail(E_NAME, Name)
            End Select
        End Sub

        ''' <summary>Select {offset, length, …}; Highlight, StrikeOut, Underline {offset, length, colour &amp;H00BBGGRR, opacity, style, …}.</summary>
        Public Sub DoVerb(ByVal Name As String, ByVal Verb As String, ByVal DataIn As Object, ByRef DataOut As Object, ByVal Flags As Integer) Implements IPDFXCsmartp.DoVerb
            If m_Kind <> "Text" Then Fail(E_VERB, Verb)
            Dim aIn As Object() = CType(DataIn, Object())
            Dim span As New TextSpan With {.Page = m_Page, .Offset = AxCoPDFXCview.ToInt(aIn(0)), .Length = AxCoPDFXCview.ToInt(aIn(1))}
            If span.Offset < 0 OrElse span.Length < 0 OrElse span.Offset + span.Length > m_Doc.Text(m_Page).Text.Length Then Fail(E_VALUE)
            Select Case Verb
                Case "Select"
                    m_Doc.Selection = span
                    m_Owner.Invalidate()
                Case "Highlight", "StrikeOut", "Underline"
                    Dim nOpacity As Double = If(aIn.Length > 3 AndAlso aIn(3) IsNot Nothing, CDbl(aIn(3)), 1)
                    span.Kind = Verb
                    span.Color = Color.FromArgb(CInt(Math.Max(0, Math.Min(1, nOpacity)) * 255), ColorTranslator.FromWin32(AxCoPDFXCview.ToInt(aIn(2))))
                    m_Doc.Markups.Add(span)
                    m_Doc.Modified = 1
                    m_Owner.Notify("Documents[#" & m_Doc.ID & "].Modified")
                Case Else
                    Fail(E_VERB, Verb)
            End Select
        End Sub

#Region "COM object"
        <UnmanagedFunctionPointer(CallingConvention.StdCall)>
        Private Delegate Function QueryInterfaceProc(ByVal pThis As IntPtr, ByRef iid As Guid, ByRef ppv As IntPtr) As Integer

        Private Shared ReadOnly s_QueryInterface As QueryInterfaceProc = AddressOf QueryInterface
        Private Shared ReadOnly IID_IUnknown As New Guid("00000000-0000-0000-C000-000000000046")

        Private Shared Function QueryInterface(ByVal pThis As IntPtr, ByRef iid As Guid, ByRef ppv As IntPtr) As Integer
            If iid = IID_IUnknown OrElse iid = GetType(IPDFXCsmartp).GUID Then
                Marshal.AddRef(pThis)
                ppv = pThis
                Return 0
            End If
            ppv = IntPtr.Zero
            Return &H80004002
        End Function

        ''' <summary>Hands a point out as a System.__ComObject: Mono's callable wrapper with a QueryInterface of its own.</summary>
        Private Shared Function Wrap(ByVal sp As SmartPoint) As Object
            Dim p As IntPtr = Marshal.GetComInterfaceForObject(sp, GetType(IPDFXCsmartp))
            Dim nSlots As Integer = 3 + 4
            Dim pTable As IntPtr = Marshal.AllocHGlobal(nSlots * IntPtr.Size)
            Dim pOriginal As IntPtr = Marshal.ReadIntPtr(p)
            For i As Integer = 0 To nSlots - 1
                Marshal.WriteIntPtr(pTable, i * IntPtr.Size, Marshal.ReadIntPtr(pOriginal, i * IntPtr.Size))
            Next
            Marshal.WriteIntPtr(pTable, 0, Marshal.GetFunctionPointerForDelegate(s_QueryInterface))
            Dim pBlock As IntPtr = Marshal.AllocHGlobal(2 * IntPtr.Size)
            Marshal.WriteIntPtr(pBlock, 0, pTable)
            Marshal.WriteIntPtr(pBlock, IntPtr.Size, Marshal.ReadIntPtr(p, IntPtr.Size))
            Return Marshal.GetObjectForIUnknown(pBlock)
        End Function
#End Region
    End Class
End Namespace
