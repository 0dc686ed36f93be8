' A Windows form that hosts a PDF viewer ActiveX control. Browsing opens the chosen file in the
' viewer, and Run sends the typed script to the viewer's JavaScript engine. Exceptions from either
' call are turned back into an HRESULT and shown as the control's message text.
Imports System
Imports System.Windows.Forms

Public Partial Class Form1
	Public Sub New()
		'
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()
	End Sub

	Public Sub ShowErrorMessage(ByVal HResult As Integer)
		Dim strError As String = ""
		' Zero means success, so no message is shown.
		If HResult <> 0 Then
			Try
				AxCoPDFXCview1.GetTextFromResult(HResult, strError)
				MessageBox.Show(strError)
			Catch
				MessageBox.Show("Error in GetTextFromResult")
			End Try
		End If
	End Sub

	Private Sub BBrowseSource_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BBrowseSource.Click
		If openFileDialog1.ShowDialog() = DialogResult.OK Then
			TBSourceFileName.Text = openFileDialog1.FileName
		Else
			' Cancelling leaves the currently open document untouched.
			Return
		End If
		Dim nDocID As Integer

		Try
			Call AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", nDocID, 0)
		Catch ex As System.Exception
			Call ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
		End Try
	End Sub

	Private Sub BRun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BRun.Click
		' An empty script is not sent to the viewer.
		If TBText.Text.Length = 0 Then
			Return
		End If
		Dim outResult As String = ""

		Try
			Call AxCoPDFXCview1.RunJavaScript(TBText.Text, outResult, 0, 0)
		Catch ex As System.Exception
			Call ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
		End Try

		' If RunJavaScript throws, outResult stays empty, so the result box is cleared.
		TBResult.Text = outResult
	End Sub
End Class
