''' <summary>
''' Lists the commands exposed by the embedded PDF viewer control in a sortable ListView, and lets
''' the user run or switch on and off the selected one. ReloadCommandsList reads Commands.Count and
''' then each command's properties through GetProperty, building one row per command; the other
''' handlers read those rows back by sub-item position, so the column order is shared state. Running
''' and toggling a command both use the ID from the row's first column. Errors raised by the control
''' are caught as exceptions, and their HRESULT is passed to ShowErrorMessage.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Created and assigned in Form1_Load; both ReloadCommandsList and listView1_ColumnClick change
    ''' its SortColumn and Order before calling Sort.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

#Region "Shared Functions"

    ''' <summary>
    ''' A zero HResult shows nothing. A nonzero one is turned into text by the control itself, and
    ''' if that lookup throws, a fixed message is shown instead.
    ''' </summary>
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim ResultMessage As String = ""
        If HResult <> 0 Then
            Try
                AxCoPDFXCview1.GetTextFromResult(HResult, ResultMessage)
                MessageBox.Show(ResultMessage)
            Catch ex As Exception
                MessageBox.Show("Error in GetTextFromResult")
            End Try

        End If
    End Sub

#End Region

#Region "#Commands Control"

    Private Sub ReloadCommandsList()
        ' Each reload rebuilds the list from scratch, so any current selection is lost.
        listView1.Items.Clear()

        Dim PropValueStr As String
        Dim PropValue As Object

        Dim CommandsCount As Integer = 0
        PropValue = 0
        PropValueStr = "Commands.Count"
        Try
            AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 0)
        Catch e As Exception
            ' If the count can't be read, the list stays empty and the label keeps its old text.
            Return
        End Try
        CommandsCount = Int(PropValue)

        Dim ValidItemsCount As Integer = 0
        Dim NameStr As String = ""

        Dim i As Integer
        ' A failed read of any property leaves the loop through Exit For. Rows added before that
        ' point stay, and the label still reports the full count.
        For i = 0 To CommandsCount - 1
            PropValueStr = "Commands[" + i.ToString() + "].Name"
            PropValue = 0
            Try
                AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 0)
            Catch exName As Exception
                Exit For
            End Try

            NameStr = PropValue.ToString()
            ' Unnamed commands are skipped before their other properties are read, so they count
            ' toward the total but not toward the displayed number. For example, 10 commands with
            ' 3 unnamed and the box checked gives "total 10, displayed: 7".
            If cb_HideUnnamed.Checked And NameStr = "" Then
                Continue For
            End If

            PropValueStr = "Commands[" + i.ToString() + "].ID"
            PropValue = 0
            Try
                AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 0)
            Catch exID As Exception
                Exit For
            End Try

            ' The order of the adds fixes the columns as 0 ID, 1 State, 2 Name, 3 Title and 4
            ' AdobeName. CommandExecute, UpdateTurnButtonText and the toggle handler rely on these
            ' positions.
            Dim listViewLine As ListViewItem = New ListViewItem(PropValue.ToString())

            PropValueStr = "Commands[" + i.ToString() + "].State"
            PropValue = 0
            Try
                ' State is read with a last argument of 4, unlike the other properties. The reread
                ' in b_CommandTurnOnOff_Click uses the same value, so both produce the text later
                ' compared with "Offline".
                AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 4)
            Catch exState As Exception
                Exit For
            End Try

            listViewLine.SubItems.Add(PropValue.ToString())
            listViewLine.SubItems.Add(NameStr)

            PropValueStr = "Commands[" + i.ToString() + "].Title"
            PropValue = 0
            Try
                AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 0)
            Catch exTitle As Exception
                Exit For
            End Try

            listViewLine.SubItems.Add(PropValue.ToString())

            PropValueStr = "Commands[" + i.ToString() + "].AdobeName"
            PropValue = 0
            Try
                AxCoPDFXCview1.GetProperty(PropValueStr, PropValue, 0)
            Catch exAdobeName As Exception
                Exit For
            End Try

            listViewLine.SubItems.Add(PropValue.ToString())
            listView1.Items.Add(listViewLine)
            ValidItemsCount += 1

        Next i
        ' Column 2 is Name, so every reload resets the sort to name ascending, whatever column the
        ' user chose before.
        lvwColumnSorter.SortColumn = 2
        lvwColumnSorter.Order = SortOrder.Ascending
        listView1.Sort()
        l_CommandsListC.Text = "Supported commands list (total " & CommandsCount.ToString() & ", displayed: " & ValidItemsCount.ToString() & ")"
    End Sub

    Private Sub CommandExecute()
        If listView1.SelectedItems.Count = 0 Then Return
        Dim listViewLine As ListViewItem = listView1.SelectedItems(0)
        Dim param As Object
        ' Only the command named "Find" gets an array parameter: its ID, the text typed in
        ' e_FindTextPrm, and Nothing. Every other command gets just its integer ID.
        If listViewLine.SubItems(2).Text = "Find" Then
            param = New Object() {Convert.ToInt32(listViewLine.SubItems(0).Text), e_FindTextPrm.Text, Nothing}
        Else
            param = Convert.ToInt32(listViewLine.SubItems(0).Text)
        End If
        Try
            Dim res As Object = 0
            AxCoPDFXCview1.DoVerb("", "ExecuteCommand", param, res, 0)
        Catch exParamNotSupported As Exception
            ' GetHRForException recovers the HRESULT from the exception so that the control can
            ' describe it.
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(exParamNotSupported))
        End Try
    End Sub

    Private Sub UpdateTurnButtonText()
        If listView1.SelectedItems.Count = 0 Then Return
        Dim listViewLine As ListViewItem = listView1.SelectedItems(0)
        Dim state As String = listViewLine.SubItems(1).Text
        ' Any state text other than "Offline" counts as on.
        If state = "Offline" Then
            b_CommandTurnOnOff.Text = "Turn On"
        Else
            b_CommandTurnOnOff.Text = "Turn Off"
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Create an instance of a ListView column sorter and assign it 
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        listView1.ListViewItemSorter = lvwColumnSorter
        ' The sorter must be assigned first, because ReloadCommandsList sets properties on
        ' lvwColumnSorter.
        ReloadCommandsList()
    End Sub

    Private Sub cb_HideUnnamed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_HideUnnamed.CheckedChanged
        ReloadCommandsList()
    End Sub

    Private Sub listView1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles listView1.MouseDoubleClick
        CommandExecute()
    End Sub

    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listView1.SelectedIndexChanged
        If listView1.SelectedItems.Count > 0 Then
            b_CommandExecute.Enabled = True
            b_CommandTurnOnOff.Enabled = True
            ' The find-text box is shown only for the row named "Find", the same case
            ' CommandExecute builds an array parameter for.
            If listView1.SelectedItems(0).SubItems(2).Text = "Find" Then
                lbl_FindText.Visible = True
                e_FindTextPrm.Visible = True
            Else
                lbl_FindText.Visible = False
                e_FindTextPrm.Visible = False
            End If
        Else
            b_CommandExecute.Enabled = False
            b_CommandTurnOnOff.Enabled = False

        End If
        ' Also called when nothing is selected; it then returns at once and leaves the button text
        ' unchanged while the buttons are disabled.
        UpdateTurnButtonText()

    End Sub

    Private Sub b_CommandExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CommandExecute.Click
        CommandExecute()
    End Sub

    Private Sub b_CommandTurnOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CommandTurnOnOff.Click

        If listView1.SelectedItems.Count = 0 Then Return
        Dim listViewLine As ListViewItem = listView1.SelectedItems(0)
        Dim state As String = listViewLine.SubItems(1).Text
        Dim command As String = listViewLine.SubItems(2).Text

        Dim ActionID As String = listViewLine.SubItems(0).Text
        ' The reload uses a plain index, but here the bracket holds "#" followed by the row's ID,
        ' so the row's position after sorting or filtering doesn't matter.
        Dim PropNumberStr As String = "Commands[#" + ActionID + "].State"
        If state <> "Offline" Then
            Try
                Dim newState As Object = "Offline"
                AxCoPDFXCview1.SetProperty(PropNumberStr, newState, 0)
            Catch ex As Exception
                ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
            End Try
        Else
            Try
                Dim newState As Object = "Online"
                AxCoPDFXCview1.SetProperty(PropNumberStr, newState, 0)
            Catch ex As Exception
                ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
            End Try
        End If
        ' The state is read back instead of assumed. The row and the button text then show what
        ' the control reports, even if the SetProperty call above failed.
        Dim newState2 As Object = 0
        Try
            AxCoPDFXCview1.GetProperty(PropNumberStr, newState2, 4)
            listViewLine.SubItems(1).Text = newState2.ToString()
            UpdateTurnButtonText()
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

    End Sub

    Private Sub b_CommandsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CommandsRefresh.Click
        ReloadCommandsList()
    End Sub

    ''' <summary>
    ''' Because ReloadCommandsList leaves SortColumn at 2, the first click on the Name column after
    ''' a reload switches that column to descending.
    ''' </summary>
    Private Sub listView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles listView1.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        listView1.Sort()
    End Sub

#End Region

End Class
