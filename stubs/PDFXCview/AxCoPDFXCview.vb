' A plain stand-in for the viewer ActiveX control, not the control. It holds the documents,
' properties, view collections and commands that the forms use, reads PDF files through PdfPig,
' and raises OnEvent after each change. It has no licence: it stays in its evaluation state.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes
Imports System.Text.RegularExpressions

Namespace AxPDFXCviewAxLib

    Public Class _IPDFXCviewEvents_OnEventEvent
        Public type As Integer
        Public name As String
        Public Sub New(ByVal nType As Integer, ByVal sName As String)
            type = nType : name = sName
        End Sub
    End Class

    Public Delegate Sub _IPDFXCviewEvents_OnEventEventHandler(ByVal sender As Object, ByVal e As _IPDFXCviewEvents_OnEventEvent)

    Friend Class ViewerCommand
        Public ID As Integer
        Public Name As String
        Public Title As String
        Public AdobeName As String
        Public State As Integer
        Public Sub New(ByVal nID As Integer, ByVal sName As String, ByVal sTitle As String, ByVal sAdobeName As String)
            ID = nID : Name = sName : Title = sTitle : AdobeName = sAdobeName
        End Sub
    End Class

    Partial Public Class AxCoPDFXCview
        Inherits Control
        Implements ISupportInitialize

        Public Event OnEvent As _IPDFXCviewEvents_OnEventEventHandler

        Private Shared ReadOnly RangeTypes As String() = {"All", "Current", "Exactly"}
        Private Shared ReadOnly ImageTypes As String() = {"BMP", "PNG", "GIF", "PBM", "PGM", "PPM", "JBIG2", "JPEG2000", "JPEG", "WBMP", "JNG", "PCX", "DCX", "TGA", "TIFF"}
        Private Shared ReadOnly ExportModes As String() = {"AllToOneMultiImage", "EachRangeToOneMultiImage", "EachToOneImage"}
        Private Shared ReadOnly States As String() = {"Online", "Offline"}
        Private Shared ReadOnly Zooms As String() = {"8,33%", "12,5%", "25%", "50%", "100%", "200%", "400%", "800%", "1600%", "2400%", "3200%", "6400%"}
        Private Shared ReadOnly FitZooms As String() = {"ActualSize", "FitPage", "FitWidth"}
        Private Shared ReadOnly Enums As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
            {"Print.RangeType", RangeTypes}, {"Export.Image.RangeType", RangeTypes}, {"Export.Image.Type", ImageTypes}, {"Export.Image.Mode", ExportModes}}

        Private ReadOnly m_Props As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"General.DocumentInterface", 0}, {"General.ApplicationTitle", "Viewer Control Stand-in"},
            {"General.AllowAllAccelerators", 1}, {"General.DenyAllContextMenus", 0},
            {"General.DenyAllExportOperations", 0}, {"General.DenyProgressDisplaying", 0}, {"International.LocaleID", 0},
            {"Print.RangeType", 0}, {"Print.RangeText", ""}, {"Print.RangeReverse", 0}, {"Print.AsGrayscale", 0}, {"Print.PrinterName", ""},
            {"Export.Image.RangeType", 0}, {"Export.Image.RangeText", ""}, {"Export.Image.RangeReverse", 0},
            {"Export.Image.Resolution", 150}, {"Export.Image.Type", 1}, {"Export.Image.Mode", 2}, {"Export.Image.Background", -1},
            {"Export.Image.FolderName", Path.GetTempPath()}, {"Export.Image.FileName", "<File Name>_<Page Number>"}}
        Private ReadOnly m_Bars As New List(Of ViewItem) From {New ViewItem("File", 101, 1), New ViewItem("Standard", 102, 1),
            New ViewItem("Find", 103, 0), New ViewItem("Tab", 104, 0), New ViewItem("Promoting", 105, 0), New ViewItem("Zoom", 106, 1)}
        Private ReadOnly m_Panes As New List(Of ViewItem) From {New ViewItem("Main", 1, 1), New ViewItem("Properties", 4, 0), New ViewItem("Attachments", 5, 0)}
        Private ReadOnly m_Commands As New List(Of ViewerCommand) From {New ViewerCommand(&HE124, "Find", "Find...", "Find"),
            New ViewerCommand(32889, "GoToPage", "Go To Page...", "GoToPage"), New ViewerCommand(32890, "FirstPage", "First Page", "FirstPage"),
            New ViewerCommand(32891, "PrevPage", "Previous Page", "PrevPage"), New ViewerCommand(32892, "NextPage", "Next Page", "NextPage"),
            New ViewerCommand(32893, "LastPage", "Last Page", "LastPage"), New ViewerCommand(32894, "ZoomIn", "Zoom In", "ZoomViewIn"),
            New ViewerCommand(32895, "ZoomOut", "Zoom Out", "ZoomViewOut"), New ViewerCommand(32896, "", "Separator", "")}
        Private ReadOnly m_Docs As New List(Of ViewerDocument)
        Private ReadOnly m_Cached As New List(Of KeyValuePair(Of String, Object))
        Private m_ActiveID As Integer = -1
        Private m_NextID As Integer = 1
        Private m_OcxState As AxHost.State

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property OcxState As AxHost.State
            Get
                Return m_OcxState
            End Get
            Set(ByVal value As AxHost.State)
                m_OcxState = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Accepts no key: the stand-in stays in its evaluation state.</summary>
        Public Sub SetDevInfo(ByVal Key As String, ByVal DevCode As String)
        End Sub

        Public Sub GetTextFromResult(ByVal hr As Integer, ByRef Text As String)
            Text = TextOf(hr)
        End Sub

        Friend Sub Notify(ByVal sName As String)
            Invalidate()
            RaiseEvent OnEvent(Me, New _IPDFXCviewEvents_OnEventEvent(1, sName))
        End Sub

#Region "Documents"
        Public Sub OpenDocument(ByVal FileName As String, Optional ByVal Password As String = "", Optional ByRef DocID As Integer = 0, Optional ByVal Flags As Integer = 0)
            Dim bDialog As Boolean = FileName = ""
            If bDialog Then
                If (Flags And 2) <> 0 Then Fail(E_NOUI)
                Using dlg As New OpenFileDialog With {.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"}
                    If dlg.ShowDialog(Me) <> DialogResult.OK Then Fail(E_CANCEL)
                    FileName = dlg.FileName
                End Using
            End If
            If Not File.Exists(FileName) Then Fail(E_FILE)
            Dim aBytes As Byte() = File.ReadAllBytes(FileName)
            Try
                DocID = AddDocument(FileName, aBytes, Password)
            Catch ex As COMException When bDialog AndAlso Password = "" AndAlso ex.ErrorCode = E_PASSWORD
                ' A document chosen in the own dialog asks for the password it needs.
                Password = ViewerDialog.Ask(Me, "Password", "Password of " & Path.GetFileName(FileName) & ":")
                If Password Is Nothing Then Fail(E_CANCEL)
                DocID = AddDocument(FileName, aBytes, Password)
            End Try
        End Sub

        ''' <summary>Ctrl+O opens a document through the own dialog while General.AllowAllAccelerators is 1.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyData <> (Keys.Control Or Keys.O) OrElse CInt(m_Props("General.AllowAllAccelerators")) = 0 Then Return
            Try
                OpenDocument("")
            Catch ex As COMException
                MessageBox.Show(Me, ex.Message, CStr(m_Props("General.ApplicationTitle")))
            End Try
        End Sub

        ''' <summary>A click on the face gives it the focus, so that its keys reach it.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Private Function AddDocument(ByVal sFileName As String, ByVal aBytes As Byte(), ByVal sPassword As String) As Integer
            Dim doc As New ViewerDocument(m_NextID, sFileName, aBytes, sPassword)
            m_NextID += 1
            If CInt(m_Props("General.DocumentInterface")) = 1 Then
                ' A single document interface keeps one document: the new one replaces it.
                For Each d As ViewerDocument In m_Docs
                    d.Pdf.Dispose()
                Next
                m_Docs.Clear()
            End If
            m_Docs.Add(doc)
            m_ActiveID = doc.ID
            Notify("Documents.Count")
            Notify("Documents.Active")
            Return doc.ID
        End Function

        Friend Function GetDoc(ByVal nID As Integer) As ViewerDocument
            Dim doc As ViewerDocument = m_Docs.FirstOrDefault(Function(d) d.ID = nID)
            If doc Is Nothing Then Fail(E_DOCID)
            Return doc
        End Function

        Public Sub CloseDocument(ByVal DocID As Integer, Optional ByVal Flags As Integer = 0)
            Dim doc As ViewerDocument = GetDoc(DocID)
            m_Docs.Remove(doc)
            doc.Pdf.Dispose()
            Notify("Documents.Count")
            If m_ActiveID = DocID Then
                m_ActiveID = If(m_Docs.Count > 0, m_Docs(m_Docs.Count - 1).ID, -1)
                Notify("Documents.Active")
            End If
        End Sub

        Public Sub CloseAllDocuments(Optional ByVal Flags As Integer = 0)
            Do While m_Docs.Count > 0
                CloseDocument(m_Docs(0).ID)
            Loop
        End Sub

        Public Sub GetDocumentsCount(ByRef Count As Integer)
            Count = m_Docs.Count
        End Sub

        Public Sub GetDocumentIndex(ByVal DocID As Integer, ByRef Index As Integer)
            Index = m_Docs.IndexOf(GetDoc(DocID))
        End Sub

        Public Sub GetDocumentID(ByVal Index As Integer, ByRef DocID As Integer)
            If Index < 0 OrElse Index >= m_Docs.Count Then Fail(E_INDEX)
            DocID = m_Docs(Index).ID
        End Sub

        Public Sub ActivateDocument(ByVal DocID As Integer, Optional ByVal Flags As Integer = 0)
            GetDoc(DocID)
            If m_ActiveID <> DocID Then
                m_ActiveID = DocID
                Notify("Documents.Active")
            End If
        End Sub

        Public Sub GetActiveDocument(ByRef DocID As Integer)
            DocID = m_ActiveID
        End Sub

        Public Sub GetDocumentProperty(ByVal DocID As Integer, ByVal Name As String, ByRef Value As Object, Optional ByVal Flags As Integer = 0)
            GetProperty("Documents[#" & GetDoc(DocID).ID & "]." & Name, Value, Flags)
        End Sub

        Public Sub SetDocumentProperty(ByVal DocID As Integer, ByVal Name As String, ByVal Value As Object, Optional ByVal Flags As Integer = 0)
            SetProperty("Documents[#" & GetDoc(DocID).ID & "]." & Name, Value, Flags)
        End Sub
#End Region

#Region "Properties"
        Public Sub GetProperty(ByVal Name As String, ByRef Value As Object, Optional ByVal Flags As Integer = 0)
            Value = Access(Name, False, Nothing, Flags, "")
        End Sub

        ''' <summary>Flag 1 holds the change until ApplyAllCachedChanges.</summary>
        Public Sub SetProperty(ByVal Name As String, ByVal Value As Object, Optional ByVal Flags As Integer = 0)
            If (Flags And 1) <> 0 Then
                Access(Name, False, Nothing, 0, "")
                m_Cached.Add(New KeyValuePair(Of String, Object)(Name, Value))
                Return
            End If
            Dim sFull As String = Name
            Access(Name, True, Value, Flags, sFull)
            Notify(sFull)
        End Sub

        Public Sub ApplyAllCachedChanges()
            Dim aCached = m_Cached.ToList()
            m_Cached.Clear()
            For Each kv In aCached
                SetProperty(kv.Key, kv.Value)
            Next
        End Sub

        Friend Shared Function ToInt(ByVal Value As Object) As Integer
            Dim n As Integer
            If TypeOf Value Is String Then
                If Not Integer.TryParse(CStr(Value).Trim(), n) Then Fail(E_VALUE)
                Return n
            End If
            Try
                Return CInt(Value)
            Catch ex As Exception
                Throw Fail(E_VALUE)
            End Try
        End Function

        ''' <summary>An enumeration takes its text or its position, and gives its text with flag 4.</summary>
        Private Shared Function EnumIndex(ByVal aValues As String(), ByVal Value As Object) As Integer
            Dim n As Integer = -1
            If TypeOf Value Is String Then
                n = Array.FindIndex(aValues, Function(s) String.Equals(s, CStr(Value).Trim(), StringComparison.OrdinalIgnoreCase))
            ElseIf Value IsNot Nothing Then
                n = ToInt(Value)
            End If
            If n < 0 OrElse n >= aValues.Length Then Fail(E_VALUE)
            Return n
        End Function

        Private Shared Function EnumOut(ByVal aValues As String(), ByVal n As Integer, ByVal nFlags As Integer) As Object
            If (nFlags And 4) <> 0 Then Return aValues(n)
            Return n
        End Function

        ''' <summary>Reads or sets a property by its full name; sFull gets the name that notifications carry.</summary>
        Private Function Access(ByVal sName As String, ByVal bSet As Boolean, ByVal Value As Object, ByVal nFlags As Integer, ByRef sFull As String) As Object
            Dim m As Match = Regex.Match(sName, "^Documents\[#(\d+)\]\.(.+)$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim doc As ViewerDocument = GetDoc(CInt(m.Groups(1).Value))
                Dim sRest As String = m.Groups(2).Value
                Dim r As Object = DocAccess(doc, sRest, bSet, Value, nFlags, sRest)
                sFull = "Documents[#" & doc.ID & "]." & sRest
                Return r
            End If
            If sName.StartsWith("View.", StringComparison.OrdinalIgnoreCase) Then Return ViewAccess(m_Bars, m_Panes, sName, bSet, Value, nFlags, sFull)
            m = Regex.Match(sName, "^Commands(?:\.Count|\[(#?)(\d+)\]\.(Name|ID|Title|AdobeName|State))$", RegexOptions.IgnoreCase)
            If m.Success Then
                If Not m.Groups(2).Success Then
                    If bSet Then Fail(E_READONLY)
                    Return m_Commands.Count
                End If
                Dim n As Integer = CInt(m.Groups(2).Value)
                Dim cmd As ViewerCommand = If(m.Groups(1).Value = "#", m_Commands.FirstOrDefault(Function(c) c.ID = n), m_Commands.ElementAtOrDefault(n))
                If cmd Is Nothing Then Fail(E_INDEX)
                Dim sMember As String = m.Groups(3).Value
                sFull = "Commands[#" & cmd.ID & "]." & sMember
                If bSet AndAlso Not String.Equals(sMember, "State", StringComparison.OrdinalIgnoreCase) Then Fail(E_READONLY)
                Select Case sMember.ToLowerInvariant()
                    Case "name" : Return cmd.Name
                    Case "id" : Return cmd.ID
                    Case "title" : Return cmd.Title
                    Case "adobename" : Return cmd.AdobeName
                    Case Else
                        If bSet Then cmd.State = EnumIndex(States, Value)
                        Return EnumOut(States, cmd.State, nFlags)
                End Select
            End If
            If Not m_Props.ContainsKey(sName) Then Fail(E_NAME, sName)
            sFull = m_Props.Keys.First(Function(k) String.Equals(k, sName, StringComparison.OrdinalIgnoreCase))
            If Enums.ContainsKey(sName) Then
                If bSet Then m_Props(sName) = EnumIndex(Enums(sName), Value)
                Return EnumOut(Enums(sName), CInt(m_Props(sName)), nFlags)
            End If
            If bSet Then
                If TypeOf m_Props(sName) Is Integer Then
                    Dim n As Integer = ToInt(Value)
                    If String.Equals(sName, "Export.Image.Resolution", StringComparison.OrdinalIgnoreCase) AndAlso n <= 0 Then Fail(E_VALUE)
                    m_Props(sName) = n
                Else
                    m_Props(sName) = If(Value Is Nothing, "", Value.ToString())
                End If
            End If
            Return m_Props(sName)
        End Function

        Private Function DocAccess(ByVal doc As ViewerDocument, ByVal sName As String, ByVal bSet As Boolean, ByVal Value As Object, ByVal nFlags As Integer, ByRef sFull As String) As Object
            If sName.StartsWith("View.", StringComparison.OrdinalIgnoreCase) Then Return ViewAccess(doc.Bars, doc.Panes, sName, bSet, Value, nFlags, sFull)
            Select Case sName.ToLowerInvariant()
                Case "pages.current"
                    If bSet Then
                        Dim n As Integer = ToInt(Value)
                        If n < 0 OrElse n >= doc.PageCount Then Fail(E_PAGE)
                        doc.Current = n
                    End If
                    Return doc.Current
                Case "pages.layout"
                    If bSet Then doc.Layout = EnumIndex(ViewerDocument.Layouts, Value)
                    Return EnumOut(ViewerDocument.Layouts, doc.Layout, nFlags)
                Case "pages.zoom"
                    If bSet Then
                        Dim s As String = If(Value Is Nothing, "", Value.ToString().Trim())
                        Dim nFit As Integer = Array.FindIndex(FitZooms, Function(f) String.Equals(f, s, StringComparison.OrdinalIgnoreCase))
                        If nFit >= 0 Then
                            s = FitZooms(nFit)
                        ElseIf ZoomPercent(s) <= 0 Then
                            Fail(E_VALUE)
                        End If
                        doc.Zoom = s
                    End If
                    Return doc.Zoom
                Case "modified"
                    If bSet Then doc.Modified = If(ToInt(Value) <> 0, 1, 0)
                    Return doc.Modified
            End Select
            If bSet Then Fail(E_READONLY)
            Select Case sName.ToLowerInvariant()
                Case "filename" : Return doc.FileName
                Case "title", "author", "subject", "keywords", "producer", "creator" : Return doc.Info(Char.ToUpper(sName(0)) & sName.Substring(1).ToLowerInvariant())
                Case "version" : Return doc.Version()
                Case "pages.count" : Return doc.PageCount
            End Select
            Throw Fail(E_NAME, sName)
        End Function

        ''' <summary>View.Bars and View.Panes: Count, and members by position [i], by ID [#ID] or by name ["Find"].</summary>
        Private Function ViewAccess(ByVal aBars As List(Of ViewItem), ByVal aPanes As List(Of ViewItem), ByVal sName As String, ByVal bSet As Boolean, ByVal Value As Object, ByVal nFlags As Integer, ByRef sFull As String) As Object
            Dim m As Match = Regex.Match(sName, "^View\.(Bars|Panes)(?:\.Count|\[(#?)(\d+|""[^""]*"")\]\.(Name|ID|Visible))$", RegexOptions.IgnoreCase)
            If Not m.Success Then Fail(E_NAME, sName)
            Dim aItems As List(Of ViewItem) = If(String.Equals(m.Groups(1).Value, "Bars", StringComparison.OrdinalIgnoreCase), aBars, aPanes)
            If Not m.Groups(3).Success Then
                If bSet Then Fail(E_READONLY)
                Return aItems.Count
            End If
            Dim sKey As String = m.Groups(3).Value
            Dim item As ViewItem
            If sKey.StartsWith("""") Then
                item = aItems.FirstOrDefault(Function(v) String.Equals(v.Name, sKey.Trim(""""c), StringComparison.OrdinalIgnoreCase))
            ElseIf m.Groups(2).Value = "#" Then
                item = aItems.FirstOrDefault(Function(v) v.ID = CInt(sKey))
            Else
                item = aItems.ElementAtOrDefault(CInt(sKey))
            End If
            If item Is Nothing Then Fail(E_INDEX)
            Dim sMember As String = m.Groups(4).Value
            sFull = "View." & m.Groups(1).Value & "[#" & item.ID & "]." & sMember
            If bSet AndAlso Not String.Equals(sMember, "Visible", StringComparison.OrdinalIgnoreCase) Then Fail(E_READONLY)
            Select Case sMember.ToLowerInvariant()
                Case "name" : Return item.Name
                Case "id" : Return If((nFlags And 4) <> 0, CObj(item.ID.ToString()), item.ID)
                Case Else
                    If bSet Then item.Visible = If(ToInt(Value) <> 0, 1, 0)
                    Return item.Visible
            End Select
        End Function

        ''' <summary>Splits Documents[#ID].rest: pos is where rest starts; otherwise DocID stays as it was and pos is 0.</summary>
        Public Sub GetDocumentFromName(ByVal Name As String, ByRef DocID As Integer, ByRef Pos As Integer)
            Pos = 0
            Dim m As Match = Regex.Match(Name, "^Documents\[#(\d+)\]\.", RegexOptions.IgnoreCase)
            If m.Success Then
                DocID = CInt(m.Groups(1).Value)
                Pos = m.Length
            End If
        End Sub

        ''' <summary>For a member of a view collection: its ID in Index, and in Len the length up to the member's own name; Index -1 otherwise.</summary>
        Public Sub GetViewObjectFromName(ByVal Name As String, ByRef Group As Integer, ByRef Index As Integer, ByRef Prefix As String, ByRef Len As Integer)
            Index = -1
            Dim m As Match = Regex.Match(Name, "^((?:Documents\[#\d+\]\.)?View\.(Bars|Panes))\[#(\d+)\]\.", RegexOptions.IgnoreCase)
            If m.Success Then
                Group = If(String.Equals(m.Groups(2).Value, "Bars", StringComparison.OrdinalIgnoreCase), 1, 2)
                Index = CInt(m.Groups(3).Value)
                Prefix = m.Groups(1).Value
                Len = m.Length
            End If
        End Sub
#End Region

#Region "Verbs, commands and JavaScript"
        Public Sub DoVerb(ByVal Name As String, ByVal Verb As String, Optional ByVal DataIn As Object = Nothing, Optional ByRef DataOut As Object = Nothing, Optional ByVal Flags As Integer = 0)
            Select Case Verb.ToUpperInvariant()
                Case "SET"
                    SetProperty(Name, DataIn, Flags)
                Case "OPENDOCUMENT"
                    Dim aIn As Object() = CType(DataIn, Object())
                    Dim st As IStream = CType(aIn(0), IStream)
                    Dim ms As New MemoryStream
                    Dim aBuffer(65535) As Byte
                    Dim pCount As IntPtr = Marshal.AllocHGlobal(8)
                    Try
                        Do
                            Marshal.WriteInt64(pCount, 0)
                            st.Read(aBuffer, aBuffer.Length, pCount)
                            Dim n As Integer = Marshal.ReadInt32(pCount)
                            If n <= 0 Then Exit Do
                            ms.Write(aBuffer, 0, n)
                        Loop
                    Finally
                        Marshal.FreeHGlobal(pCount)
                    End Try
                    AddDocument("", ms.ToArray(), If(aIn.Length > 1 AndAlso aIn(1) IsNot Nothing, aIn(1).ToString(), ""))
                Case "SAVEDOCUMENT"
                    Dim aIn As Object() = CType(DataIn, Object())
                    Dim doc As ViewerDocument = GetDoc(ToInt(aIn(0)))
                    Dim pCount As IntPtr = Marshal.AllocHGlobal(8)
                    Try
                        CType(aIn(1), IStream).Write(doc.Bytes, doc.Bytes.Length, pCount)
                    Finally
                        Marshal.FreeHGlobal(pCount)
                    End Try
                Case "EXECUTECOMMAND"
                    ExecuteCommand(DataIn)
                Case ".SP"
                    DataOut = Global.PDFXCviewAxLib.SmartPoint.Create(Me, Name)
                Case Else
                    Fail(E_VERB, Verb)
            End Select
        End Sub

        Private Sub ExecuteCommand(ByVal DataIn As Object)
            Dim sText As String = ""
            Dim nID As Integer
            If TypeOf DataIn Is Object() Then
                Dim aIn As Object() = CType(DataIn, Object())
                nID = ToInt(aIn(0))
                If aIn.Length > 1 AndAlso aIn(1) IsNot Nothing Then sText = aIn(1).ToString()
            Else
                nID = ToInt(DataIn)
            End If
            Dim cmd As ViewerCommand = m_Commands.FirstOrDefault(Function(c) c.ID = nID)
            If cmd Is Nothing Then Fail(E_COMMAND)
            If cmd.State = 1 Then Fail(E_OFFLINE)
            If cmd.Name = "" Then Return
            If m_ActiveID < 0 Then Fail(E_NODOC)
            Dim doc As ViewerDocument = GetDoc(m_ActiveID)
            Select Case cmd.Name
                Case "Find"
                    If sText = "" Then Fail(E_NOTFOUND)
                    For nPage As Integer = 0 To doc.PageCount - 1
                        Dim nAt As Integer = doc.Text(nPage).Text.IndexOf(sText, StringComparison.OrdinalIgnoreCase)
                        If nAt >= 0 Then
                            doc.Selection = New TextSpan With {.Page = nPage, .Offset = nAt, .Length = sText.Length}
                            SetDocumentProperty(doc.ID, "Pages.Current", nPage)
                            Return
                        End If
                    Next
                    Fail(E_NOTFOUND, sText)
                Case "GoToPage"
                    Dim sPage As String = ViewerDialog.Ask(Me, "Go To Page", "Page number (1 - " & doc.PageCount & "):")
                    If sPage Is Nothing Then Return
                    SetDocumentProperty(doc.ID, "Pages.Current", ToInt(sPage) - 1)
                Case "FirstPage" : SetDocumentProperty(doc.ID, "Pages.Current", 0)
                Case "PrevPage" : SetDocumentProperty(doc.ID, "Pages.Current", Math.Max(0, doc.Current - 1))
                Case "NextPage" : SetDocumentProperty(doc.ID, "Pages.Current", Math.Min(doc.PageCount - 1, doc.Current + 1))
                Case "LastPage" : SetDocumentProperty(doc.ID, "Pages.Current", doc.PageCount - 1)
                Case Else
                    ' ZoomIn and ZoomOut step through the percentages from the current one.
                    Dim nPercent As Double = ZoomPercent(doc.Zoom)
                    If nPercent <= 0 Then nPercent = 100
                    Dim aValues = Zooms.Select(AddressOf ZoomPercent).ToList()
                    Dim n As Integer = If(cmd.Name = "ZoomIn", aValues.FindIndex(Function(v) v > nPercent + 0.001), aValues.FindLastIndex(Function(v) v < nPercent - 0.001))
                    If n >= 0 Then SetDocumentProperty(doc.ID, "Pages.Zoom", Zooms(n))
            End Select
        End Sub

        ''' <summary>The percentage of a zoom such as "12,5%"; 0 for one that is no percentage.</summary>
        Private Shared Function ZoomPercent(ByVal sZoom As String) As Double
            Dim nPercent As Double
            If sZoom.EndsWith("%") AndAlso Double.TryParse(sZoom.TrimEnd("%"c).Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, nPercent) Then Return nPercent
            Return 0
        End Function

        ''' <summary>Evaluates the script with Jint; the result is its completion value as text.</summary>
        Public Sub RunJavaScript(ByVal Script As String, ByRef Result As String, Optional ByVal Flags As Integer = 0, Optional ByVal Reserved As Integer = 0)
            Try
                Result = New Jint.Engine().Evaluate(Script).ToString()
            Catch ex As Exception
                Fail(E_SCRIPT, ex.Message)
            End Try
        End Sub
#End Region
    End Class
End Namespace
