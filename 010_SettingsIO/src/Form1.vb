' Loads and saves the viewer control's settings to either a registry location or a file, chosen by
' a radio button. Browse buttons fill the path boxes, and the load and save buttons pass the
' chosen path to the control. COM failures are converted back to HRESULT codes and shown as text
' by ShowErrorMessage.
Imports System.Runtime.InteropServices
Public Class Form1

  Public Sub ShowErrorMessage(ByVal HResult As Integer)
    Dim ErrorMessage As String = ""

    ' A zero HRESULT means success, so nothing is shown.
    If (HResult <> 0) Then
      Try
        ' The control fills ErrorMessage by reference; if this lookup itself throws, a fixed
        ' message is shown instead.
        AxCoPDFXCview1.GetTextFromResult(HResult, ErrorMessage)
        MessageBox.Show(ErrorMessage)
      Catch ex As Exception
        MessageBox.Show("Error in GetTextFromResult")
      End Try
    End If

  End Sub

  Private Sub BBrowseSource_Click(sender As Object, e As EventArgs) Handles BBrowseSource.Click
    If (openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
      TBSourceFileName.Text = openFileDialog1.FileName
    Else
      Exit Sub
    End If
    Try
      Dim nDocID As Integer
      ' The opened document's ID comes back in nDocID but is not kept.
      AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", nDocID, 0)

    Catch ex As Exception
      ShowErrorMessage(Marshal.GetHRForException(ex))
    End Try
  End Sub

  Private Sub b_ioBrowse1_Click(sender As Object, e As EventArgs) Handles b_ioBrowse1.Click
    ' The shared dialog is widened to all files only for this pick, then reset to PDF-only so the
    ' source browse still filters PDFs.
    openFileDialog1.Filter = "All Files (*.*)|*.*"
    If (openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
      t_ioFileSrc.Text = openFileDialog1.FileName
    End If
    openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
  End Sub

  Private Sub b_ioBrowse2_Click(sender As Object, e As EventArgs) Handles b_ioBrowse2.Click
    openFileDialog1.Filter = "All Files (*.*)|*.*"
    If (openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
      t_ioFileDst.Text = openFileDialog1.FileName
    End If
    openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
  End Sub

  Private Sub b_IOLoad_Click(sender As Object, e As EventArgs) Handles b_IOLoad.Click
    Dim Loc As Object = ""
    If (rb_IORegistry.Checked) Then
      Loc = t_ioRegSrc.Text
    Else
      Loc = t_ioFileSrc.Text
    End If
    Try
      AxCoPDFXCview1.LoadSettings(Loc)
    Catch ex As Exception
      ShowErrorMessage(Marshal.GetHRForException(ex))
    End Try
  End Sub

  Private Sub b_IOSave_Click(sender As Object, e As EventArgs) Handles b_IOSave.Click
    Dim Loc As Object = ""
    If (rb_IORegistry.Checked) Then
      Loc = t_ioRegDst.Text
    Else
      Loc = t_ioFileDst.Text
    End If
    Try
      AxCoPDFXCview1.SaveSettings(Loc)
    Catch ex As Exception
      ShowErrorMessage(Marshal.GetHRForException(ex))
    End Try
  End Sub

  Private Sub rb_IORegistry_CheckedChanged(sender As Object, e As EventArgs) Handles rb_IORegistry.CheckedChanged
    ' Only the inputs for the chosen storage stay enabled: registry boxes when checked, file boxes
    ' and browse buttons otherwise.
    t_ioRegSrc.Enabled = rb_IORegistry.Checked
    t_ioRegDst.Enabled = rb_IORegistry.Checked

    t_ioFileSrc.Enabled = Not rb_IORegistry.Checked
    t_ioFileDst.Enabled = Not rb_IORegistry.Checked
    b_ioBrowse1.Enabled = Not rb_IORegistry.Checked
    b_ioBrowse2.Enabled = Not rb_IORegistry.Checked
  End Sub
End Class
