Imports System.IO
Imports System.Reflection
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the programs' forms as a user would: fields, clicks, and the modal windows they open.</summary>
Public Module Helpers
    ''' <summary>The texts of the message boxes closed while the last click ran.</summary>
    Public Messages As New List(Of String)
    Private s_Answers As New Queue(Of Action(Of Form))

    Public Function Start(Of T As {Form, New})() As T
        Messages.Clear()
        s_Answers.Clear()
        Dim f As New T()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Field(ByVal o As Object, ByVal sName As String) As Object
        Dim t As Type = o.GetType()
        Do While t IsNot Nothing
            Dim fi As FieldInfo = t.GetField(sName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            Dim pi As PropertyInfo = t.GetProperty(sName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
            If pi IsNot Nothing Then Return pi.GetValue(o)
            t = t.BaseType
        Loop
        Throw New ArgumentException(sName)
    End Function

    ''' <summary>A control by its Name, or by its field.</summary>
    Public Function Ctl(ByVal f As Form, ByVal sName As String) As Control
        Dim c As Control = AllControls(f).FirstOrDefault(Function(x) x.Name = sName)
        Return If(c, CType(Field(f, sName), Control))
    End Function

    Public Function Viewer(ByVal f As Form) As AxPDFXCviewAxLib.AxCoPDFXCview
        Return CType(Field(f, "AxCoPDFXCview1"), AxPDFXCviewAxLib.AxCoPDFXCview)
    End Function

    Public Function Prop(ByVal f As Form, ByVal sName As String, Optional ByVal nFlags As Integer = 0) As Object
        Dim v As Object = Nothing
        Viewer(f).GetProperty(sName, v, nFlags)
        Return v
    End Function

    Public Function ActiveID(ByVal f As Form) As Integer
        Dim n As Integer
        Viewer(f).GetActiveDocument(n)
        Return n
    End Function

    ''' <summary>Clicks a button; the queued answers handle the modal windows it opens, and message boxes are read and closed.</summary>
    Public Sub Click(ByVal f As Form, ByVal sName As String, ParamArray aAnswers As Action(Of Form)())
        Answering(f, aAnswers, Sub()
                                   Dim b As Button = CType(Ctl(f, sName), Button)
                                   ' A user first brings the button's tab to the front.
                                   Dim c As Control = b
                                   Do While c IsNot Nothing
                                       If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                                       c = c.Parent
                                   Loop
                                   b.PerformClick()
                               End Sub)
    End Sub

    ''' <summary>Gives a control the focus and presses a key on it, answering modal windows as Click does.</summary>
    Public Sub Press(ByVal f As Form, ByVal c As Control, ByVal keyData As Keys, ParamArray aAnswers As Action(Of Form)())
        c.Focus()
        Answering(f, aAnswers, Sub() Raise(c, "OnKeyDown", New KeyEventArgs(keyData)))
    End Sub

    Private Sub Answering(ByVal f As Form, ByVal aAnswers As Action(Of Form)(), ByVal act As Action)
        For Each a In aAnswers
            s_Answers.Enqueue(a)
        Next
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub() AnswerModal(f)
            t.Start()
            act()
            t.Stop()
        End Using
        Application.DoEvents()
    End Sub

    Private Sub AnswerModal(ByVal main As Form)
        For Each m As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If m Is main OrElse Not m.Visible OrElse Not m.Modal Then Continue For
            If m.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(m, "msgbox_text")))
                m.Close()
            ElseIf s_Answers.Count > 0 Then
                s_Answers.Dequeue()(m)
            Else
                Messages.Add("Unexpected window: " & m.Text)
                m.Close()
            End If
            Return
        Next
    End Sub

    Private Iterator Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In AllControls(child)
                Yield d
            Next
        Next
    End Function

    Private Sub PressButton(ByVal m As Form, ParamArray aTexts As String())
        AllControls(m).OfType(Of Button).First(Function(b) aTexts.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    ''' <summary>Answers a file dialog with a path.</summary>
    Public Function FileAnswer(ByVal sPath As String) As Action(Of Form)
        Return Sub(m)
                   AllControls(m).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sPath
                   PressButton(m, "Open", "Save", "OK")
               End Sub
    End Function

    ''' <summary>Answers the stand-in's plain dialog: types the text, if any, and presses OK or Cancel.</summary>
    Public Function DialogAnswer(Optional ByVal sText As String = Nothing, Optional ByVal bOK As Boolean = True) As Action(Of Form)
        Return Sub(m)
                   If sText IsNot Nothing Then AllControls(m).OfType(Of TextBox).First().Text = sText
                   PressButton(m, If(bOK, "OK", "Cancel"))
               End Sub
    End Function

    Public Function TempDir() As String
        Dim s As String = Path.Combine(Path.GetTempPath(), "viewer-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(s)
        Return s
    End Function

    ''' <summary>Writes a PDF whose pages hold the given lines of text, 20 points apart from the top.</summary>
    Public Function MakePdf(ByVal aPages As String()(), Optional ByVal sTitle As String = "") As String
        Dim b As New PdfDocumentBuilder()
        Dim font = b.AddStandard14Font(Standard14Font.Helvetica)
        For Each aLines In aPages
            Dim page = b.AddPage(PageSize.A4)
            For i As Integer = 0 To aLines.Length - 1
                page.AddText(aLines(i), 12, New UglyToad.PdfPig.Core.PdfPoint(50, 780 - 20 * i), font)
            Next
        Next
        b.DocumentInformation.Title = sTitle
        b.DocumentInformation.Author = "Tester"
        Dim sPath As String = Path.Combine(TempDir(), "doc.pdf")
        File.WriteAllBytes(sPath, b.Build())
        Return sPath
    End Function

    ''' <summary>Data shipped with the tests: secret.pdf opens with the password "secret".</summary>
    Public Function DataFile(ByVal sName As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(Helpers).Assembly.Location), "data", sName)
    End Function
End Module

Public Module StandInState
    ''' <summary>The stand-in's record of the active document (its selection and markups), read for checks.</summary>
    Public Function ActiveDocument(ByVal f As Form) As Object
        Dim aDocs = CType(Field(Viewer(f), "m_Docs"), IEnumerable).Cast(Of Object)()
        Return aDocs.First(Function(d) CInt(Field(d, "ID")) = ActiveID(f))
    End Function

    ''' <summary>Selects the row of a command list (004, 008) whose Name column holds sName.</summary>
    Public Function SelectCommand(ByVal lv As ListView, ByVal sName As String) As ListViewItem
        Dim item = lv.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = sName)
        item.Selected = True
        Application.DoEvents()
        Return item
    End Function

    ''' <summary>Raises a protected event method of a control, e.g. OnColumnClick.</summary>
    Public Sub Raise(ByVal c As Control, ByVal sMethod As String, ByVal e As EventArgs)
        c.GetType().GetMethod(sMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub
End Module
