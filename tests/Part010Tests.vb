Imports System.IO
Imports Xunit
Imports Settings_IO

Public Class Part010Tests
    Private Shared Sub Change(ByVal f As Form)
        Dim v = Viewer(f)
        v.SetProperty("General.ApplicationTitle", "Saved title")
        v.SetProperty("View.Bars[""Find""].Visible", 1)
        v.SetProperty("Commands[#32892].State", "Offline")
        v.SetProperty("Print.RangeType", "Exactly")
        v.SetProperty("Export.Image.Resolution", 300)
    End Sub

    Private Shared Sub AssertChanged(ByVal f As Form)
        Assert.Equal("Saved title", Prop(f, "General.ApplicationTitle"))
        Assert.Equal(1, Prop(f, "View.Bars[""Find""].Visible"))
        Assert.Equal("Offline", Prop(f, "Commands[#32892].State", 4))
        Assert.Equal("Exactly", Prop(f, "Print.RangeType", 4))
        Assert.Equal(300, Prop(f, "Export.Image.Resolution"))
    End Sub

    <Fact>
    Public Sub SettingsSavedToAFileLoadBackIntoAFreshControl()
        Dim sFile As String = Path.Combine(TempDir(), "CtrlSettings.dat")
        Dim f = Start(Of Form1)()
        Change(f)
        CType(Ctl(f, "rb_IOFile"), RadioButton).Checked = True
        Ctl(f, "t_ioFileDst").Text = sFile
        Click(f, "b_IOSave")
        f.Close()
        Dim g = Start(Of Form1)()
        Assert.Equal(0, Prop(g, "View.Bars[""Find""].Visible"))
        Dim aNames As New List(Of String)
        AddHandler Viewer(g).OnEvent, Sub(s, e) aNames.Add(e.name)
        CType(Ctl(g, "rb_IOFile"), RadioButton).Checked = True
        Ctl(g, "t_ioFileSrc").Text = sFile
        Click(g, "b_IOLoad")
        Assert.Empty(Messages)
        AssertChanged(g)
        Assert.Contains("View.Bars[#103].Visible", aNames)
        Ctl(g, "t_ioFileSrc").Text = sFile & ".missing"
        Click(g, "b_IOLoad")
        Assert.Equal({"The settings source does not exist"}, Messages)
        Ctl(g, "t_ioFileDst").Text = "/nonexistent/dir/x.dat"
        Click(g, "b_IOSave")
        Assert.StartsWith("The settings target can't be written: ", Messages(1))
        g.Close()
    End Sub

    <Fact>
    Public Sub SettingsSavedToTheRegistryLoadBackIntoAFreshControl()
        Dim sKey As String = "HKCU\Software\ViewerTests\" & Guid.NewGuid().ToString("N")
        Dim f = Start(Of Form1)()
        Change(f)
        Ctl(f, "t_ioRegDst").Text = sKey
        Click(f, "b_IOSave")
        f.Close()
        Dim g = Start(Of Form1)()
        Click(g, "BBrowseSource", FileAnswer(MakePdf({New String() {"x"}})))
        Assert.True(ActiveID(g) > 0)
        Ctl(g, "t_ioRegSrc").Text = sKey
        Click(g, "b_IOLoad")
        Assert.Empty(Messages)
        AssertChanged(g)
        Ctl(g, "t_ioRegSrc").Text = sKey & "Missing"
        Click(g, "b_IOLoad")
        Assert.Equal({"The settings source does not exist"}, Messages)
        g.Close()
    End Sub
End Class
