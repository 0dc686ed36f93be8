' Opens a document in the viewer control, then exports the active document to image files using
' options taken from the form. Browsing for a source file opens it. The export handler asks the
' control for the active document ID and stops if that ID is negative. It then writes each
' "Export.Image.*" property in its own Try block with an empty Catch, so a setting that fails is
' skipped and the export still runs. Only failures from opening, fetching the active document and
' exporting are reported through ShowErrorMessage.
Imports System.Runtime.InteropServices

Partial Public Class Form1

	''' <summary>
	''' Order must match the items of cob_ImageType, since the export handler indexes this array by
	''' SelectedIndex; index 0 gives "BMP".
	''' </summary>
	Private aImageTypeName As String() = New String() {"BMP", "PNG", "GIF", "PBM", "PGM", "PPM", "JBIG2", "JPEG2000", "JPEG", "WBMP", "JNG", "PCX", "DCX", "TGA", "TIFF"}
	''' <summary>
	''' Indexed by cob_ExportMode.SelectedIndex, so it must follow that combo box's item order.
	''' </summary>
	Private aExportModeName As String() = New String() {"AllToOneMultiImage", "EachRangeToOneMultiImage", "EachToOneImage"}

	''' <summary>
	''' A zero HResult shows nothing; any other value is turned into text by the viewer control and
	''' shown.
	''' </summary>
	Public Sub ShowErrorMessage(ByVal HResult As Integer)
		Dim ErrDescription As String = ""
		If HResult <> 0 Then
			Try
				AxCoPDFXCview1.GetTextFromResult(HResult, ErrDescription)
				MessageBox.Show(ErrDescription)
			Catch ex As Exception
				MessageBox.Show("Error in GetTextFromResult")
			End Try
		End If
	End Sub

	Private Sub BBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBrowseSource.Click
		If openFileDialog1.ShowDialog() = DialogResult.OK Then
			TBSourceFileName.Text = openFileDialog1.FileName
		Else
			' Cancelling the dialog leaves the previous path in the text box and opens nothing.
			Return
		End If

		Try
			Dim nDocID As Integer
			AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", nDocID, 0)
		Catch ex As Exception
			' Marshal.GetHRForException gives the HRESULT carried by the exception so the control
			' can describe it.
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try
	End Sub
	Private Sub b_exportBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exportBrowse.Click
		If folderBrowserDialog1.ShowDialog() = DialogResult.OK Then
			t_exportDestination.Text = folderBrowserDialog1.SelectedPath
		End If
	End Sub

	Private Sub b_ApplyAndExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ApplyAndExport.Click
		Dim nDocID As Integer
		Try
			AxCoPDFXCview1.GetActiveDocument(nDocID)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try

		If nDocID < 0 Then
			MessageBox.Show("There are no opened document.", "Error")
			Return
		End If

		Try
			' Set range type
			Dim RangeType As String = "Export.Image.RangeType"
			' If no radio button is checked, an empty string is sent as the range type.
			Dim RangeValue As String = ""
			If rb_exportAll.Checked Then
				RangeValue = "All"
			ElseIf rb_exportCurr.Checked Then
				RangeValue = "Current"
			ElseIf rb_exportExactly.Checked Then
				RangeValue = "Exactly"
			End If

			AxCoPDFXCview1.SetProperty(RangeType, RangeValue, 0)
		Catch ex As Exception
		End Try

		Try
			' Set resolution
			Dim sResolution As String = "Export.Image.Resolution"
			Dim oResolution As Object = cob_Resolution.Text
			AxCoPDFXCview1.SetProperty(sResolution, oResolution, 0)
		Catch ex As Exception
		End Try

		Try
			' Set Type
			Dim sImageType = "Export.Image.Type"
			' A SelectedIndex of -1 throws here, and the empty Catch skips only this setting.
			Dim oImageType As Object = aImageTypeName(cob_ImageType.SelectedIndex)
			AxCoPDFXCview1.SetProperty(sImageType, oImageType, 0)
		Catch ex As Exception
		End Try

		Try
			' Set Mode
			Dim sExportMode = "Export.Image.Mode"
			Dim oExportMode As Object = aExportModeName(cob_ExportMode.SelectedIndex)
			AxCoPDFXCview1.SetProperty(sExportMode, oExportMode, 0)
		Catch ex As Exception
		End Try

		Try
			'Set Range Reverse
			Dim sRangeReverse = "Export.Image.RangeReverse"
			Dim oRangeReverse As Object

			If cb_exportReverse.Checked Then
				' The checkbox is passed as the integer 1 or 0.
				oRangeReverse = 1
			Else
				oRangeReverse = 0
			End If
			AxCoPDFXCview1.SetProperty(sRangeReverse, oRangeReverse, 0)
		Catch ex As Exception
		End Try

		Try
			'Set Background
			Dim sBackground As String = "Export.Image.Background"
			Dim oBackground As Object = ""

			Dim oCurrentBackground As Object = ""
			' The Finally block runs even if GetProperty throws, but then the empty-string default
			' cannot convert to Integer, so the outer Catch skips the background setting.
			Try
				AxCoPDFXCview1.GetProperty(sBackground, oCurrentBackground, 0)
			Finally
				Dim nCurrentBackground As Integer = CType(oCurrentBackground, Integer)
				If cb_Transparent.Checked Then
					' Clearing the top byte marks transparency, for example &HFF336699 becomes
					' &H00336699, while the Else branch sets it again.
					oBackground = (nCurrentBackground And &HFFFFFF)
				Else
					oBackground = (nCurrentBackground Or &HFF000000)
				End If
				AxCoPDFXCview1.SetProperty(sBackground, oBackground, 0)
			End Try
		Catch ex As Exception
		End Try

		Try
			'Set Folder
			Dim sFolder = "Export.Image.FolderName"
			Dim oFolder As Object = t_exportDestination.Text
			AxCoPDFXCview1.SetProperty(sFolder, oFolder, 0)
		Catch ex As Exception
		End Try

		Try
			'Set Filename
			Dim sFileName = "Export.Image.FileName"
			Dim oFileName As Object = t_exportFileName.Text
			AxCoPDFXCview1.SetProperty(sFileName, oFileName, 0)
		Catch ex As Exception
		End Try

		Try
			'Set Range Text
			Dim sRangeText = "Export.Image.RangeText"
			' The range text is sent whatever range type is chosen.
			Dim oRangeText As Object = t_exportExactly.Text
			AxCoPDFXCview1.SetProperty(sRangeText, oRangeText, 0)
		Catch ex As Exception
		End Try


		Try
			'Export
			AxCoPDFXCview1.ExportDocument(nDocID, 2)
		Catch ex As Exception
			ShowErrorMessage(Marshal.GetHRForException(ex))
		End Try

	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		cob_ImageType.SelectedIndex = 0
		cob_ExportMode.SelectedIndex = 0
		cob_Resolution.SelectedIndex = 0
	End Sub
	Private Sub t_exportExactly_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_exportExactly.Enter
		' Typing a page range selects the Exactly option; since it is then already checked, the
		' focus call below does not re-raise this loop.
		rb_exportExactly.Checked = True
	End Sub

	Private Sub rb_exportExactly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_exportExactly.CheckedChanged
		If rb_exportExactly.Checked Then
			t_exportExactly.Focus()
		End If
	End Sub
End Class
