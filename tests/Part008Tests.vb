Imports System.IO
Imports Xunit
Imports PDFViewerActiveXTestVBNet

Public Class Part008Tests
    Private Shared Sub Open(ByVal f As Form, ByVal sFile As String, Optional ByVal sPassword As String = "")
        Ctl(f, "t_OpenDocFileName").Text = sFile
        Ctl(f, "t_OpenDocPass").Text = sPassword
        Click(f, "b_OpenDoc")
    End Sub

    Private Shared Function Check(ByVal f As Form, ByVal sName As String) As CheckBox
        Return CType(Ctl(f, sName), CheckBox)
    End Function

    Private Shared Function Items(ByVal f As Form, ByVal sList As String) As List(Of ListViewItem)
        Return CType(Ctl(f, sList), ListView).Items.Cast(Of ListViewItem).ToList()
    End Function

    <Fact>
    Public Sub StartsWithoutAnErrorAndListsBarsPanesAndCommands()
        Dim f = Start(Of Form1)()
        Assert.Empty(Messages)
        Assert.Equal({"File 101 Bar", "Standard 102 Bar", "Find 103 Bar", "Tab 104 Bar", "Promoting 105 Bar", "Zoom 106 Bar", "Properties 4 Pane", "Attachments 5 Pane"},
                     Items(f, "ListView_View1").Select(Function(i) i.Text & " " & i.SubItems(1).Text & " " & i.SubItems(2).Text))
        Assert.Equal("Supported commands list (total 9, displayed: 9)", Ctl(f, "l_CommandsListC").Text)
        Assert.False(Ctl(f, "b_ApplyAndExport").Enabled)
        Assert.Equal("<Default>", Ctl(f, "l_PrinterName").Text)
        Assert.Equal("Total Opened: 0", Ctl(f, "l_totalOpened").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DocumentsTabShowsTheActiveDocumentAndFollowsIt()
        Dim f = Start(Of Form1)()
        Open(f, DataFile("secret.pdf"), "secret")
        Assert.Empty(Messages)
        Assert.Equal("ID: 1", Ctl(f, "l_ID").Text)
        Assert.Equal("File Name: " & DataFile("secret.pdf"), Ctl(f, "l_FileName").Text)
        Assert.Matches("^Version: 1\.[0-9]$", Ctl(f, "l_Version").Text)
        Assert.Equal("Pages Count: 2", Ctl(f, "l_PagesCount").Text)
        Assert.Equal({"Secret Title", "Tester"}, {Ctl(f, "t_Title").Text, Ctl(f, "t_Author").Text})
        Assert.True(Ctl(f, "b_ApplyAndExport").Enabled)
        Dim sSecond As String = MakePdf({New String() {"1"}, New String() {"2"}, New String() {"3"}}, "Second")
        Open(f, sSecond)
        Assert.Equal("Total Opened: 2", Ctl(f, "l_totalOpened").Text)
        Assert.Equal({"ID: 2", "Second", "Pages Count: 3"}, {Ctl(f, "l_ID").Text, Ctl(f, "t_Title").Text, Ctl(f, "l_PagesCount").Text})
        Assert.Equal(2, CType(Ctl(f, "tb_ActiveDocs"), TrackBar).Value)
        Assert.Contains("Rulers", Items(f, "listView_View2").Select(Function(i) i.Text))
        CType(Ctl(f, "tb_ActiveDocs"), TrackBar).Value = 1
        Assert.Equal({"ID: 1", "Secret Title"}, {Ctl(f, "l_ID").Text, Ctl(f, "t_Title").Text})
        Assert.Equal(DataFile("secret.pdf"), Ctl(f, "t_OpenDocFileName").Text)
        Check(f, "cb_Modified").Checked = True
        Assert.Equal(1, Prop(f, "Documents[#1].Modified"))
        Click(f, "b_CloseActDoc")
        Assert.Equal({"Total Opened: 1", "ID: 2"}, {Ctl(f, "l_totalOpened").Text, Ctl(f, "l_ID").Text})
        Open(f, sSecond)
        Click(f, "b_CloseAllDocs")
        Assert.Equal({"Total Opened: 0", "ID: <None>"}, {Ctl(f, "l_totalOpened").Text, Ctl(f, "l_ID").Text})
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OpensWithoutUIThroughTheDialogAndByStreamAndSavesToAStream()
        Dim f = Start(Of Form1)()
        Check(f, "cb_OpenWithoutUI").Checked = True
        Open(f, "")
        Assert.Equal({"A file name is needed to open a document without UI"}, Messages)
        Messages.Clear()
        Click(f, "b_OpenDialog", FileAnswer(MakePdf({New String() {"x"}})))
        Assert.Equal("Total Opened: 1", Ctl(f, "l_totalOpened").Text)
        Ctl(f, "t_OpenDocFileName").Text = DataFile("secret.pdf")
        Ctl(f, "t_OpenDocPass").Text = "secret"
        Click(f, "b_openStream")
        Assert.Equal({"Total Opened: 2", "Secret Title"}, {Ctl(f, "l_totalOpened").Text, Ctl(f, "t_Title").Text})
        Dim sSaved As String = Path.Combine(TempDir(), "saved.pdf")
        Click(f, "b_saveStream", FileAnswer(sSaved))
        Assert.Equal(File.ReadAllBytes(DataFile("secret.pdf")), File.ReadAllBytes(sSaved))
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub PageLayoutAndZoomBoxesSetTheDocument()
        Dim f = Start(Of Form1)()
        Open(f, MakePdf({New String() {"1"}, New String() {"2"}, New String() {"3"}}))
        CType(Ctl(f, "nud_GoToPage"), NumericUpDown).Value = 3
        Assert.Equal(2, Prop(f, "Documents[#1].Pages.Current"))
        Assert.Equal("Current Page: 3", Ctl(f, "l_CurrentPage").Text)
        CType(Ctl(f, "cob_PagesLayout"), ComboBox).SelectedIndex = 3
        Assert.Equal("Facing", Prop(f, "Documents[#1].Pages.Layout", 4))
        Dim zoom = CType(Ctl(f, "cb_SelectPagesZoom"), ComboBox)
        zoom.SelectedIndex = 10
        Assert.Equal("12,5%", Prop(f, "Documents[#1].Pages.Zoom", 4))
        zoom.SelectedIndex = 14
        Assert.Equal("FitWidth", Prop(f, "Documents[#1].Pages.Zoom", 4))
        Assert.Equal("FitWidth", zoom.Text)
        Assert.Empty(Messages)
        ' Rules the boxes rest on: a page out of range, a layout or zoom the control doesn't know.
        Dim v = Viewer(f)
        For Each a In {New Object() {"Pages.Current", 3}, New Object() {"Pages.Layout", "Spread"}, New Object() {"Pages.Zoom", "huge"}, New Object() {"Pages.Count", 1}}
            Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() v.SetDocumentProperty(1, CStr(a(0)), a(1)))
        Next
        Assert.Equal("Facing", Prop(f, "Documents[#1].Pages.Layout", 4))
        f.Close()
    End Sub

    <Fact>
    Public Sub GeneralAndLanguageTabsSetTheControlAndFollowIt()
        Dim f = Start(Of Form1)()
        CType(Ctl(f, "rb_SDI"), RadioButton).Checked = True
        Assert.Equal(1, Prop(f, "General.DocumentInterface"))
        Open(f, MakePdf({New String() {"1"}}))
        Open(f, MakePdf({New String() {"2"}}))
        Assert.Equal("Total Opened: 1", Ctl(f, "l_totalOpened").Text)
        Ctl(f, "t_AppTitle").Text = "My viewer"
        Click(f, "button2")
        Assert.Equal("My viewer", Prop(f, "General.ApplicationTitle"))
        Check(f, "cb_EnableAllAccel").Checked = False
        Check(f, "cb_DenyContext").Checked = True
        Check(f, "cb_DenyProgressDisplaying").Checked = True
        Assert.Equal({0, 1, 1}, {Prop(f, "General.AllowAllAccelerators"), Prop(f, "General.DenyAllContextMenus"), Prop(f, "General.DenyProgressDisplaying")})
        Press(f, Viewer(f), Keys.Control Or Keys.O)
        ' Cached changes wait for Apply.
        Check(f, "cb_ChacheChanges").Checked = True
        Check(f, "cb_DenyExport").Checked = True
        Check(f, "cb_EnableAllAccel").Checked = True
        Assert.Equal({0, 0}, {Prop(f, "General.DenyAllExportOperations"), Prop(f, "General.AllowAllAccelerators")})
        Click(f, "button1")
        Assert.Equal({1, 1}, {Prop(f, "General.DenyAllExportOperations"), Prop(f, "General.AllowAllAccelerators")})
        ' The form follows changes made on the control.
        Viewer(f).SetProperty("General.DenyAllContextMenus", 0)
        Viewer(f).SetProperty("General.DocumentInterface", 0)
        Assert.False(Check(f, "cb_DenyContext").Checked)
        Assert.True(CType(Ctl(f, "rb_MDI"), RadioButton).Checked)
        Dim lang = CType(Ctl(f, "cob_Language"), ComboBox)
        lang.SelectedIndex = 2
        Assert.Equal(1031, Prop(f, "International.LocaleID"))
        Viewer(f).SetProperty("International.LocaleID", 1049)
        Assert.Equal(8, lang.SelectedIndex)
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub ViewTabSwitchesBarsAndPanes()
        Dim f = Start(Of Form1)()
        Assert.Equal({"File", "Standard", "Zoom"}, Items(f, "ListView_View1").Where(Function(i) i.Checked).Select(Function(i) i.Text))
        Dim find = Items(f, "ListView_View1").First(Function(i) i.Text = "Find")
        find.Checked = True
        Assert.Equal(1, Prop(f, "View.Bars[""Find""].Visible"))
        find.Checked = False
        Assert.Equal(0, Prop(f, "View.Bars[#103].Visible"))
        Viewer(f).SetProperty("View.Panes[#4].Visible", 1)
        Assert.True(Items(f, "ListView_View1").First(Function(i) i.Text = "Properties").Checked)
        Open(f, MakePdf({New String() {"1"}}))
        Dim aDoc = Items(f, "listView_View2")
        Assert.Equal({"Navigation True", "Rulers False", "Bookmarks True", "Thumbnails False", "Comments False"}, aDoc.Select(Function(i) i.Text & " " & i.Checked.ToString()))
        aDoc.First(Function(i) i.Text = "Thumbnails").Checked = True
        Assert.Equal(1, Prop(f, "Documents[#1].View.Panes[#205].Visible"))
        Assert.Equal(0, Prop(f, "View.Panes[#5].Visible"))
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub CommandsTabExecutesAndSwitchesCommands()
        Dim f = Start(Of Form1)()
        Open(f, MakePdf({New String() {"1"}, New String() {"Target word"}}))
        Dim lv = CType(Ctl(f, "listView1"), ListView)
        SelectCommand(lv, "Find")
        Ctl(f, "e_FindTextPrm").Text = "target"
        Click(f, "b_CommandExecute")
        Assert.Equal("Current Page: 2", Ctl(f, "l_CurrentPage").Text)
        Dim first = SelectCommand(lv, "FirstPage")
        Click(f, "b_CommandTurnOnOff")
        Assert.Equal("Offline", first.SubItems(1).Text)
        Click(f, "b_CommandExecute")
        Assert.Equal({"The command is offline"}, Messages)
        Click(f, "b_CommandTurnOnOff")
        Click(f, "b_CommandExecute")
        Assert.Equal("Current Page: 1", Ctl(f, "l_CurrentPage").Text)
        CType(Ctl(f, "cb_HideUnnamed"), CheckBox).Checked = True
        Assert.Equal("Supported commands list (total 9, displayed: 8)", Ctl(f, "l_CommandsListC").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub JavaScriptTabShowsTheResultOrTheError()
        Dim f = Start(Of Form1)()
        Ctl(f, "t_Jscript").Text = "6 * 7"
        Click(f, "b_JRun")
        Assert.Equal("42", Ctl(f, "t_Jresult").Text)
        Ctl(f, "t_Jscript").Text = "throw new Error('broken here')"
        Click(f, "b_JRun")
        Assert.Equal({"JavaScript error: broken here"}, Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportTabExportsFollowsTheSettingsAndIsRefusedWhileDenied()
        Dim f = Start(Of Form1)()
        Open(f, MakePdf({New String() {"1"}, New String() {"2"}}))
        Dim sFolder As String = TempDir()
        CType(Ctl(f, "cob_ImageType"), ComboBox).SelectedIndex = 8
        CType(Ctl(f, "cob_ExportMode"), ComboBox).SelectedIndex = 2
        Ctl(f, "cob_Resolution").Text = "36"
        Ctl(f, "t_exportDestination").Text = sFolder
        Ctl(f, "t_exportFileName").Text = "<File Name>-<Page Number>"
        Click(f, "b_ApplyAndExport")
        Assert.Equal({"doc-1.jpg", "doc-2.jpg"}, Directory.GetFiles(sFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))
        Using img As Image = Image.FromFile(Path.Combine(sFolder, "doc-1.jpg"))
            Assert.Equal(New Size(298, 421), img.Size)
        End Using
        Viewer(f).SetProperty("Export.Image.Type", "TIFF")
        Assert.Equal("TIFF - Tag Image File Format", Ctl(f, "cob_ImageType").Text)
        Viewer(f).SetProperty("Export.Image.FileName", "dialog")
        Click(f, "btn_ShowExportDialog", DialogAnswer())
        Assert.True(File.Exists(Path.Combine(sFolder, "dialog.tif")))
        Check(f, "cb_DenyExport").Checked = True
        Click(f, "b_ApplyAndExport")
        Click(f, "btn_ShowExportDialog")
        Assert.Equal({"Export operations are denied", "Export operations are denied"}, Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintTabPrintsTheChosenPages()
        Dim sFolder As String = Part009Tests.PrinterFolder()
        Dim f = Start(Of Form1)()
        Assert.False(Ctl(f, "b_Print").Enabled)
        Open(f, MakePdf({New String() {"1"}, New String() {"2"}, New String() {"3"}}))
        CType(Ctl(f, "rb_printExactly"), RadioButton).Checked = True
        Ctl(f, "t_printExactly").Text = "2-3"
        Check(f, "cb_printReverse").Checked = True
        Click(f, "b_Print")
        Assert.Equal({"job0001-001-page3.png", "job0001-002-page2.png"}, Part009Tests.Printed(sFolder))
        CType(Ctl(f, "rb_printCurr"), RadioButton).Checked = True
        Click(f, "b_Print")
        Click(f, "b_PrintDlg", DialogAnswer())
        Assert.Equal({"job0002-001-page1.png", "job0003-001-page1.png"}, Part009Tests.Printed(sFolder).Skip(2))
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsTabSavesAndLoadsThroughAFileAndTheRegistry()
        Dim sFile As String = Path.Combine(TempDir(), "ctrl.dat")
        Dim sKey As String = "HKCU\Software\ViewerTests\" & Guid.NewGuid().ToString("N")
        Dim f = Start(Of Form1)()
        Check(f, "cb_DenyContext").Checked = True
        Ctl(f, "t_ioRegDst").Text = sKey
        Click(f, "b_IOSave")
        CType(Ctl(f, "rb_IOFile"), RadioButton).Checked = True
        Ctl(f, "t_ioFileDst").Text = sFile
        Click(f, "b_IOSave")
        f.Close()
        For Each bRegistry In {True, False}
            Dim g = Start(Of Form1)()
            Assert.False(Check(g, "cb_DenyContext").Checked)
            CType(Ctl(g, If(bRegistry, "rb_IORegistry", "rb_IOFile")), RadioButton).Checked = True
            Ctl(g, "t_ioRegSrc").Text = sKey
            Ctl(g, "t_ioFileSrc").Text = sFile
            Click(g, "b_IOLoad")
            Assert.True(Check(g, "cb_DenyContext").Checked)
            g.Close()
        Next
        Assert.Empty(Messages)
    End Sub
End Class
