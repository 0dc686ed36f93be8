Imports Xunit
Imports Commands

Public Class Part004Tests
    Private Shared Function Names(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray()
    End Function

    <Fact>
    Public Sub ListHidesUnnamedAndSortsByTheClickedColumn()
        Dim f = Start(Of Form1)()
        Dim lv = CType(Ctl(f, "listView1"), ListView)
        Assert.Equal("Supported commands list (total 9, displayed: 9)", Ctl(f, "l_CommandsListC").Text)
        Assert.Equal("", Names(lv)(0))
        CType(Ctl(f, "cb_HideUnnamed"), CheckBox).Checked = True
        Assert.Equal("Supported commands list (total 9, displayed: 8)", Ctl(f, "l_CommandsListC").Text)
        Assert.Equal({"Find", "FirstPage", "GoToPage", "LastPage", "NextPage", "PrevPage", "ZoomIn", "ZoomOut"}, Names(lv))
        Raise(lv, "OnColumnClick", New ColumnClickEventArgs(2))
        Assert.Equal("ZoomOut", Names(lv)(0))
        Raise(lv, "OnColumnClick", New ColumnClickEventArgs(0))
        Assert.Equal("Find", Names(lv)(7))
        Assert.Equal("57636", lv.Items(7).SubItems(0).Text)
        Assert.Equal("GoToPage", Names(lv)(0))
        Assert.Equal({"Online"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).Distinct())
        f.Close()
    End Sub

    <Fact>
    Public Sub ExecuteRunsTheSelectedCommandAndAnOfflineOneRefuses()
        Dim f = Start(Of Form1)()
        Press(f, Viewer(f), Keys.Control Or Keys.O, FileAnswer(MakePdf({New String() {"first"}, New String() {"second"}, New String() {"third needle"}})))
        Assert.True(ActiveID(f) > 0)
        Dim sCurrent As String = "Documents[#" & ActiveID(f) & "].Pages.Current"
        Dim lv = CType(Ctl(f, "listView1"), ListView)
        SelectCommand(lv, "Find")
        Assert.True(Ctl(f, "e_FindTextPrm").Visible)
        Ctl(f, "e_FindTextPrm").Text = "Needle"
        Click(f, "b_CommandExecute")
        Assert.Equal(2, Prop(f, sCurrent))
        SelectCommand(lv, "PrevPage")
        Raise(lv, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Assert.Equal(1, Prop(f, sCurrent))
        Dim item = SelectCommand(lv, "NextPage")
        Assert.Equal("Turn Off", Ctl(f, "b_CommandTurnOnOff").Text)
        Click(f, "b_CommandTurnOnOff")
        Assert.Equal("Offline", item.SubItems(1).Text)
        Assert.Equal("Turn On", Ctl(f, "b_CommandTurnOnOff").Text)
        Click(f, "b_CommandExecute")
        Assert.Equal({"The command is offline"}, Messages)
        Click(f, "b_CommandTurnOnOff")
        Assert.Equal("Online", item.SubItems(1).Text)
        Click(f, "b_CommandExecute")
        Assert.Equal(2, Prop(f, sCurrent))
        SelectCommand(lv, "ZoomIn")
        Click(f, "b_CommandExecute")
        Assert.Equal("200%", Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Zoom", 4))
        SelectCommand(lv, "ZoomOut")
        Click(f, "b_CommandExecute")
        Click(f, "b_CommandExecute")
        Assert.Equal("50%", Prop(f, "Documents[#" & ActiveID(f) & "].Pages.Zoom", 4))
        Assert.Single(Messages)
        Dim outValue As Object = Nothing
        Assert.Throws(Of Runtime.InteropServices.COMException)(Sub() Viewer(f).DoVerb("", "ExecuteCommand", 12345, outValue))
        f.Close()
    End Sub
End Class
