Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes
Imports System.IO

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Private Sub b_ApplyAndExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ApplyAndExport.Click

		Dim nDocID As Int32 = Me.g_nActiveDocID
		' A negative ID means there is no active document, so nothing is set or exported.
		If nDocID < 0 Then
			Return
		End If

		' When Cache Changes is ticked, 1 is ORed into the flags of every SetProperty below.
		Dim nCacheChanges As Integer  = 0
		If cb_ChacheChanges.Checked Then
			nCacheChanges = 1
		End If

		' Each property is set in its own Try so that one rejected value does not stop the rest.
		' Those failures are not reported; only a failed export is.
		Try
			Dim propertyName As String = "Export.Image.RangeType"
			Dim propertyValue As String = ""
			If rb_exportAll.Checked Then
				propertyValue = "All"
			ElseIf rb_exportCurr.Checked Then
				propertyValue = "Current"
			ElseIf rb_exportExactly.Checked Then
				propertyValue = "Exactly"
			End If
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.Resolution"
			' The resolution goes to the control as the raw combo text.
			Dim propertyValue As Object = Me.cob_Resolution.Text
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.Type"
			' The combo's item order must match aImageTypeName, and likewise the export mode combo
			' must match aExportModeName.
			Dim propertyValue As Object = aImageTypeName(Me.cob_ImageType.SelectedIndex)
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.Mode"
			Dim propertyValue As Object = aExportModeName(Me.cob_ExportMode.SelectedIndex)
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.RangeReverse"
			Dim propertyValue As Object
			If cb_exportReverse.Checked Then
				propertyValue = 1
			Else
				propertyValue = 0
			End If
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.Background"
			Dim propertyValue As Object = ""

			Dim nCurBkColor As Object = ""
			Try
				Me.AxCoPDFXCview1.GetProperty(propertyName, nCurBkColor, gc_nFlushCacheNormal)
			Finally
				' The top byte of the current colour is cleared when Transparent is ticked and set
				' to FF otherwise, and the low 24 bits are kept. For example, &H00C0C0C0 becomes
				' &HFFC0C0C0 when opaque, and &HFFC0C0C0 becomes &H00C0C0C0 when transparent.
				Dim nTemp32 As Int32 = CInt(nCurBkColor)
				If cb_Transparent.Checked Then
					propertyValue = (nTemp32 And &HFFFFFF)
				Else
					propertyValue = (nTemp32 Or &HFF000000)
				End If
				Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
			End Try
		Catch ex As Exception
		End Try

		Try
			Dim propertyName As String = "Export.Image.FolderName"
			Dim propertyValue As Object = Me.t_exportDestination.Text
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.FileName"
			Dim propertyValue As Object = Me.t_exportFileName.Text
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try
		Try
			Dim propertyName As String = "Export.Image.RangeText"
			Dim propertyValue As Object = Me.t_exportExactly.Text
			Me.AxCoPDFXCview1.SetProperty(propertyName, propertyValue, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
		End Try

		Try
			Me.AxCoPDFXCview1.ExportDocument(nDocID, 2)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try

	End Sub

	Public Sub OnPropertyChangedLanguage(ByVal pName As String)
		' "FullUpdate" resynchronises every property, the language included.
		If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "International.LocaleID") Then
			Dim nLocaleID As Object = 0
			Try
				Dim propName As String = "International.LocaleID"
				Me.AxCoPDFXCview1.GetProperty(propName, nLocaleID, gc_nFlushCacheNormal)
			Finally
				Dim i As Integer
				For i = 0 To aLangValue.Length - 1
					If aLangValue(i) = Int(nLocaleID) Then
						' Setting SelectedIndex raises cob_Language_SelectedIndexChanged, which
						' writes the same locale back to the control. If no entry of aLangValue
						' matches, the selection stays as it was.
						Me.cob_Language.SelectedIndex = i
						Exit For
					End If
				Next
			End Try
		End If
	End Sub

	Private Sub cob_Language_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cob_Language.SelectedIndexChanged
		Dim propName As String = "International.LocaleID"
		Dim value As Object = aLangValue(Me.cob_Language.SelectedIndex)
		Try
			Me.AxCoPDFXCview1.SetProperty(propName, value, gc_nFlushCacheNormal)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub cb_DenyProgressDisplaying_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_DenyProgressDisplaying.CheckedChanged
		Dim propName As String
		Dim nCacheChanges As Integer
		Dim value As Object
		Try
			If cb_ChacheChanges.Checked Then
				nCacheChanges = 1
			Else
				nCacheChanges = 0
			End If

			propName = "General.DenyProgressDisplaying"
			If cb_DenyProgressDisplaying.Checked Then
				value = 1
			Else
				value = 0
			End If
			Me.AxCoPDFXCview1.SetProperty(propName, value, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub cb_Modified_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Modified.CheckedChanged
		Dim propName As String
		Dim nCacheChanges As Integer
		Dim nDocID As Int32
		Dim value As Object
		Try
			nDocID = Me.g_nActiveDocID
			If nDocID < 0 Then Return

			If cb_ChacheChanges.Checked Then
				nCacheChanges = 1
			Else
				nCacheChanges = 0
			End If

			propName = "Modified"
			If cb_Modified.Checked Then
				value = 1
			Else
				value = 0
			End If
			Me.AxCoPDFXCview1.SetDocumentProperty(nDocID, propName, value, gc_nFlushCacheNormal Or nCacheChanges)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub ReloadCommandsList()
		listView1.Items.Clear()

		Dim i As Integer
		Dim nLen As Int32 = 0
		Dim nDisplCommands As Int32
		Dim propName As String
		Dim value As Object = 0

		Try
			propName = "Commands.Count"
			Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal)
		Catch ex As Exception
			Return
		End Try

		nLen = CInt(Int(value))
		nDisplCommands = 0
		Dim sCommandsItems As String = ""

		' Any failed read ends the loop and keeps the rows gathered so far, while the label still
		' reports the full Commands.Count as the total.
		For i = 0 To nLen - 1
			propName = "Commands[" + i.ToString + "].Name"
			value = 0
			Try
				Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal)
			Catch ex As Exception
				Exit For
			End Try
			sCommandsItems = value.ToString()
			' Unnamed commands are skipped before their ID is read, so nDisplCommands counts only
			' listed rows.
			If Me.cb_HideUnnamed.Checked And sCommandsItems = "" Then Continue For

			Dim lvi1 As ListViewItem
			propName = "Commands[" + i.ToString + "].ID"
			value = 0
			Try
				Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal)
			Catch ex As Exception
				Exit For
			End Try
			' The column layout is 0 ID, 1 State, 2 Name, 3 Title, 4 AdobeName. CommandExecute,
			' UpdateTurnButtonText, b_CommandTurnOnOff_Click and the Find checks read cells by
			' these positions.
			lvi1 = New ListViewItem(value.ToString)

			propName = "Commands[" + i.ToString + "].State"
			value = 0
			Try
				Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal Or gc_nNoFlushDoc)
			Catch ex As Exception
				Exit For
			End Try
			lvi1.SubItems.Add(value.ToString)

			lvi1.SubItems.Add(sCommandsItems)

			propName = "Commands[" + i.ToString + "].Title"
			value = 0
			Try
				Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal)
			Catch ex As Exception
				Exit For
			End Try
			lvi1.SubItems.Add(value.ToString)

			propName = "Commands[" + i.ToString + "].AdobeName"
			value = 0
			Try
				Me.AxCoPDFXCview1.GetProperty(propName, value, gc_nFlushCacheNormal)
			Catch ex As Exception
				Exit For
			End Try
			lvi1.SubItems.Add(value.ToString)
			listView1.Items.Add(lvi1)
			nDisplCommands += 1
		Next i

		' Column 2 is the command name.
		lvwColumnSorter.SortColumn = 2
		lvwColumnSorter.Order = SortOrder.Ascending
		'Perform the sort with these new sort options.
		listView1.Sort()

		l_CommandsListC.Text = "Supported commands list (total " + nLen.ToString + ", displayed: " + nDisplCommands.ToString + ")"
	End Sub

	Private Sub b_CommandsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CommandsRefresh.Click
		Me.ReloadCommandsList()
	End Sub

	Private Sub CommandExecute()
		If listView1.SelectedItems.Count = 0 Then
			Return
		End If

		Dim pValIn As Object
		Dim pLVItem As ListViewItem = listView1.SelectedItems.Item(0)
		' Find takes an array of the command ID, the search text and Nothing, while every other
		' command gets just its ID.
		If pLVItem.SubItems.Item(2).Text = "Find" Then
			pValIn = New Object() {Convert.ToInt32(pLVItem.SubItems.Item(0).Text), Me.e_FindTextPrm.Text, Nothing}
		Else
			pValIn = Convert.ToInt32(pLVItem.SubItems.Item(0).Text)
		End If
		Try
			Dim pValOut As Object = 0
			'pValOut[0] - status; pValOut[1] - activation (insufficient for this command)
			Me.AxCoPDFXCview1.DoVerb("", "ExecuteCommand", pValIn, pValOut, gc_nFlushCacheNormal)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub b_CommandExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CommandExecute.Click
		CommandExecute()
	End Sub
	Private Sub listView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listView1.MouseDoubleClick
		CommandExecute()
	End Sub

	Private Sub UpdateTurnButtonText()
		If listView1.SelectedItems.Count = 0 Then
			Return
		End If
		Dim pLVItem As ListViewItem = listView1.SelectedItems.Item(0)
		Dim sState As String = pLVItem.SubItems.Item(1).Text
		' Any state other than "Offline" counts as on.
		If sState = "Offline" Then
			Me.b_CommandTurnOnOff.Text = "Turn On"
		Else
			Me.b_CommandTurnOnOff.Text = "Turn Off"
		End If
	End Sub

	Private Sub listView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listView1.SelectedIndexChanged
		If listView1.SelectedItems.Count > 0 Then
			Me.b_CommandExecute.Enabled = True
			Me.b_CommandTurnOnOff.Enabled = True

			If listView1.SelectedItems.Item(0).SubItems.Item(2).Text = "Find" Then
				Me.lbl_FindText.Visible = True
				Me.e_FindTextPrm.Visible = True
			Else
				Me.lbl_FindText.Visible = False
				Me.e_FindTextPrm.Visible = False
			End If
		Else
			Me.b_CommandExecute.Enabled = False
			Me.b_CommandTurnOnOff.Enabled = False
		End If
		UpdateTurnButtonText()
	End Sub

	Private Sub rb_IORegistry_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_IORegistry.CheckedChanged
		' CheckedChanged fires on both check and uncheck, so this also covers switching to the
		' file option.
		Me.t_ioRegSrc.Enabled = Me.rb_IORegistry.Checked
		Me.t_ioRegDst.Enabled = Me.rb_IORegistry.Checked
		Me.t_ioFileSrc.Enabled = Not Me.rb_IORegistry.Checked
		Me.t_ioFileDst.Enabled = Not Me.rb_IORegistry.Checked
		Me.b_ioBrowse1.Enabled = Not Me.rb_IORegistry.Checked
		Me.b_ioBrowse2.Enabled = Not Me.rb_IORegistry.Checked
	End Sub

	Private Sub b_ioBrowse1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_ioBrowse1.Click
		Me.openFileDialog1.Filter = "All Files (*.*)|*.*"
		If Me.openFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			Me.t_ioFileSrc.Text = Me.openFileDialog1.FileName
		End If
		' The filter goes back to PDF files whether or not a file was picked.
		Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
	End Sub

	Private Sub b_ioBrowse2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_ioBrowse2.Click
		Me.openFileDialog1.Filter = "All Files (*.*)|*.*"
		If Me.openFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			Me.t_ioFileDst.Text = Me.openFileDialog1.FileName
		End If
		Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
	End Sub

	Private Sub b_IOLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_IOLoad.Click
		Dim pTarget As Object = ""
		If Me.rb_IORegistry.Checked Then
			pTarget = Me.t_ioRegSrc.Text
		Else
			pTarget = Me.t_ioFileSrc.Text
		End If

		Try
			Me.AxCoPDFXCview1.LoadSettings(pTarget)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
		' This is called even when loading failed, so the form is resynchronised with whatever
		' settings the control now holds.
		OnPropertyChanged("FullUpdate")
	End Sub

	Private Sub b_IOSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_IOSave.Click
		Dim pTarget As Object = ""
		If Me.rb_IORegistry.Checked Then
			pTarget = Me.t_ioRegDst.Text
		Else
			pTarget = Me.t_ioFileDst.Text
		End If

		Try
			Me.AxCoPDFXCview1.SaveSettings(pTarget)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub b_openStream_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_openStream.Click
		If Me.t_OpenDocFileName.Text = "" Then
			System.Windows.Forms.MessageBox.Show("Please, specify the file name for open by IStream.")
			Return
		End If

		Dim openFlags As Int32 = gc_nFlushCacheNormal
		' This replaces the default flags rather than adding to them.
		If Me.cb_OpenWithoutUI.Checked Then openFlags = gc_nNoFlushBars
		Dim pValIn As Object = "", pValOut As Object
		Dim fileStream As FileStream = New FileStream(t_OpenDocFileName.Text, FileMode.Open)
		pValIn = New Object() {New IStreamWrapper(fileStream), Me.t_OpenDocPass.Text, Nothing}
		pValOut = Nothing
		Try
			'pValOut[0] - error code; pValOut[1] - description
			Me.AxCoPDFXCview1.DoVerb(Nothing, "OpenDocument", pValIn, pValOut, openFlags)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
		' The stream is closed once DoVerb returns, so the control can use it only during the
		' call.
		fileStream.Close()
	End Sub

	Private Sub b_saveStream_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_saveStream.Click
		Dim fileName As String = ""
		If Me.saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
			fileName = Me.saveFileDialog1.FileName
		End If
		If fileName = "" Then Return

		Dim openFlags As Int32 = gc_nFlushCacheNormal
		If Me.cb_OpenWithoutUI.Checked Then openFlags = gc_nNoFlushBars
		Dim pValIn As Object = "", pValOut As Object
		' FileMode.Create overwrites an existing file of that name.
		Dim fileStream As FileStream = New FileStream(fileName, FileMode.Create)
		pValIn = New Object() {Me.g_nActiveDocID, New IStreamWrapper(fileStream), Nothing}
		pValOut = 0
		Try
			'pValOut[0] - error code; pValOut[1] - description
			Me.AxCoPDFXCview1.DoVerb(Nothing, "SaveDocument", pValIn, pValOut, openFlags)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
		fileStream.Close()
	End Sub

	Private Sub cb_HideUnnamed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_HideUnnamed.CheckedChanged
		ReloadCommandsList()
	End Sub

	Private Sub listView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listView1.ColumnClick
		' Determine whether the column is the same as the last column clicked.
		If e.Column = lvwColumnSorter.SortColumn Then
			' Reverse the current sort direction for this column.
			If lvwColumnSorter.Order = SortOrder.Ascending Then
				lvwColumnSorter.Order = SortOrder.Descending
			Else
				lvwColumnSorter.Order = SortOrder.Ascending
			End If
		Else
			' Set the column number that is to be sorted; default to ascending.
			lvwColumnSorter.SortColumn = e.Column
			lvwColumnSorter.Order = SortOrder.Ascending
		End If
		' Perform the sort with these new sort options.
		listView1.Sort()
	End Sub

	Private Sub listView_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles listView_View2.ItemChecked, ListView_View1.ItemChecked
		' While this is set, check changes on the lists are not passed to the control.
		If m_bSkipNotifications Then
			Return
		End If

		Dim vVisible As Object = 0
		Dim pPropName As String, bSkip As Boolean
		Try
			' Refreshes g_nActiveDocID before it goes into the property path.
			Me.AxCoPDFXCview1.GetActiveDocument(g_nActiveDocID)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
			Return
		End Try

		Dim sItemID As String = e.Item.SubItems(1).Text

		If e.Item.ListView.Name = ListView_View1.Name Then
			pPropName = "View."
		Else
			' View1 items map to global view properties and View2 items to those of the active
			' document. For example, item text "Pane" with ID 3 and active document 7 gives
			' "Documents[#7].View.Panes[#3].Visible".
			pPropName = "Documents[#" + Me.g_nActiveDocID.ToString + "].View."
		End If
		pPropName = pPropName + e.Item.SubItems(2).Text + "s[#" + sItemID + "].Visible"
		If Not TryGetProperty(pPropName, vVisible) Then Return

		Dim bCurState As Boolean
		If vVisible = 0 Then
			bCurState = False
		Else
			bCurState = True
		End If
		bSkip = (bCurState ^ e.Item.Checked) = 0
		If Not bSkip Then
			Dim vNewVisible As Object
			If e.Item.Checked Then
				vNewVisible = 1
			Else
				vNewVisible = 0
			End If

			Try
				Me.AxCoPDFXCview1.SetProperty(pPropName, vNewVisible)
			Catch ex As Exception
				ShowErrorMessage(Marshal.GetHRForException(ex))
			End Try
		End If
	End Sub

	Private Sub rb_printExactly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_printExactly.CheckedChanged
		' Checking the radio focuses its box, and entering the box checks the radio. The pair does
		' not loop, because setting Checked to its current value raises no event.
		If Me.rb_printExactly.Checked Then
			Me.t_printExactly.Focus()
		End If
	End Sub

	Private Sub t_printExactly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_printExactly.Enter
		Me.rb_printExactly.Checked = True
	End Sub

	Private Sub rb_exportExactly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_exportExactly.CheckedChanged
		' This uses the same radio and box pairing as the print range.
		If Me.rb_exportExactly.Checked Then
			Me.t_exportExactly.Focus()
		End If
	End Sub

	Private Sub t_exportExactly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_exportExactly.Enter
		Me.rb_exportExactly.Checked = True
	End Sub

	Private Sub b_CommandTurnOnOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_CommandTurnOnOff.Click
		If listView1.SelectedItems.Count = 0 Then
			Return
		End If
		Dim pLVItem As ListViewItem = listView1.SelectedItems.Item(0)
		Dim sState As String = pLVItem.SubItems.Item(1).Text
		Dim sCommand As String = pLVItem.SubItems.Item(2).Text
		Dim pPropName As String
		Dim vNewData As Object
		Dim sCommandID As String = pLVItem.SubItems.Item(0).Text

		' "[#ID]" addresses the command by its ID from column 0, whereas ReloadCommandsList
		' addresses commands by list position without "#".
		pPropName = "Commands[#" + sCommandID + "].State"

		If sState <> "Offline" Then
			Try
				vNewData = "Offline"
				Me.AxCoPDFXCview1.SetProperty(pPropName, vNewData, gc_nFlushCacheNormal)
			Catch ex As Exception
				ShowErrorMessage(Marshal.GetHRForException(ex))
			End Try
		Else
			Try
				vNewData = "Online"
				Me.AxCoPDFXCview1.SetProperty(pPropName, vNewData, gc_nFlushCacheNormal)
			Catch ex As Exception
				ShowErrorMessage(Marshal.GetHRForException(ex))
			End Try
		End If

		' The state is read back rather than assumed, so the list cell and the button text show
		' what the control actually holds.
		Dim nState As Object = 0
		Try
			Me.AxCoPDFXCview1.GetProperty(pPropName, nState, gc_nFlushCacheNormal Or gc_nNoFlushDoc)
			pLVItem.SubItems.Item(1).Text = nState.ToString
			UpdateTurnButtonText()
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub
End Class

''' <summary>
''' Adapts a .NET Stream to the COM IStream that the viewer takes for OpenDocument and SaveDocument.
''' Only Read, Write and Seek do work. Clone returns Nothing, Stat returns an empty STATSTG, and the
''' locking, commit, revert, size and copy members do nothing.
''' </summary>
Public Class IStreamWrapper
	Implements System.Runtime.InteropServices.ComTypes.IStream

	Private m_stream As Stream

	Public Sub New(ByVal inpStream As Stream)
		If inpStream Is Nothing Then Throw New ArgumentException("stream")
		m_stream = inpStream
	End Sub

	Private Sub Clone(ByRef ppstm As System.Runtime.InteropServices.ComTypes.IStream) Implements System.Runtime.InteropServices.ComTypes.IStream.Clone
		ppstm = Nothing
	End Sub

	Private Sub Commit(ByVal grfCommitFlags As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.Commit

	End Sub

	Private Sub CopyTo(ByVal pstm As System.Runtime.InteropServices.ComTypes.IStream, ByVal cb As Long, ByVal pcbRead As IntPtr, ByVal pcbWritten As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.CopyTo

	End Sub

	Private Sub LockRegion(ByVal libOffset As Long, ByVal cb As Long, ByVal dwLockType As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.LockRegion

	End Sub

	Private Sub Read(ByVal pv() As Byte, ByVal cb As Integer, ByVal pcbRead As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.Read
		' m_stream.Read may return fewer than cb bytes, and that count, not cb, is reported.
		Marshal.WriteInt64(pcbRead, m_stream.Read(pv, 0, cb))
	End Sub

	Private Sub Revert() Implements System.Runtime.InteropServices.ComTypes.IStream.Revert

	End Sub

	Private Sub Seek(ByVal dlibMove As Long, ByVal dwOrigin As Integer, ByVal plibNewPosition As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.Seek
		' COM seek origins 0, 1 and 2 match SeekOrigin.Begin, Current and End one to one, so a
		' plain cast is enough. The new absolute position is written back.
		Marshal.WriteInt64(plibNewPosition, m_stream.Seek(dlibMove, CType(dwOrigin, SeekOrigin)))
	End Sub

	Private Sub SetSize(ByVal dlibMove As Long) Implements System.Runtime.InteropServices.ComTypes.IStream.SetSize

	End Sub

	Private Sub Stat(ByRef pstatstg As System.Runtime.InteropServices.ComTypes.STATSTG, ByVal grfStatFlag As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.Stat
		pstatstg = New System.Runtime.InteropServices.ComTypes.STATSTG
	End Sub

	Private Sub UnlockRegion(ByVal libOffset As Long, ByVal cb As Long, ByVal dwLockType As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.UnlockRegion

	End Sub

	Private Sub Write(ByVal pv() As Byte, ByVal cb As Integer, ByVal pcbWritten As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.Write
		Try
			m_stream.Write(pv, 0, cb)
			Marshal.WriteInt64(pcbWritten, cb)
		Catch ex As Exception
			' Stream failures reach the COM caller as an HRESULT, and pcbWritten is set only after
			' the whole buffer was written.
			Marshal.ThrowExceptionForHR(Marshal.GetHRForException(ex))
		End Try
	End Sub
End Class
