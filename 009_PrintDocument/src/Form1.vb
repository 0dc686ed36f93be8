' Drives a PDF viewer ActiveX control from a small form: the user picks a PDF file for the control
' to open, then prints the active document either through the viewer's print dialog or directly
' with options taken from the form. Each control call that can fail is wrapped so that a COM
' exception becomes an HRESULT, which ShowErrorMessage turns into text from the control. Both
' print handlers first ask the control for the active document handle and stop with a message when
' it is negative. The direct print path writes each option as a named print property before
' calling PrintDocument, so those properties must be set first.
Imports AxPDFXCviewAxLib
Imports System.Windows
Public Partial Class Form1
    Public Sub New()
        '
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        '
        Me.InitializeComponent()


    End Sub

    'Shows an error message received from the PDF engine
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        ' ErrorText is passed by reference and filled by the control. An HResult of 0 means
        ' success, so nothing is shown.
        Dim ErrorText As String = ""
        If HResult = 0 Then Exit Sub

        Try
            AxCoPDFXCview1.GetTextFromResult(HResult, ErrorText)
            MessageBox.Show(ErrorText)
        Catch ex As Exception
            MessageBox.Show("Error in GetTextFromResult")
        End Try
    End Sub

    Private Sub BBrowseSource_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BBrowseSource.Click
        Dim nDocID As Integer

        ' Cancelling the dialog leaves the text box unchanged and opens nothing.
        If openFileDialog1.ShowDialog = DialogResult.OK Then
            TBSourceFileName.Text = openFileDialog1.FileName
        Else
            Exit Sub
        End If

        Try
            ' The control returns the new document's ID into nDocID. A failure arrives as a COM
            ' exception whose HRESULT is shown as text.
            AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", nDocID, 0)
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

    End Sub


    Private Sub b_PrintDlg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_PrintDlg.Click
        Dim DocHandle As Integer

        'Get current document handle
        Try
            AxCoPDFXCview1.GetActiveDocument(DocHandle)
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

        ' A negative handle is how the control reports that no document is open.
        If DocHandle < 0 Then
            MessageBox.Show("There are no opened document.", "Error")
            Exit Sub
        End If

        'Show Print dialog
        Try
            AxCoPDFXCview1.PrintDocument(DocHandle, 0)
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

    End Sub

    Private Sub b_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_Print.Click
        Dim DocHandle As Integer

        'Get current document handle
        Try
            AxCoPDFXCview1.GetActiveDocument(DocHandle)
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

        If DocHandle < 0 Then
            MessageBox.Show("There are no opened document.", "Error")
            Exit Sub
        End If

        'Set Range Type ("All", "Current" or "Exactly")
        Try
            ' Each property is set in its own Try with an empty Catch, so one rejected option does
            ' not stop the remaining ones or the print. If no radio button is checked, an empty
            ' string is sent.
            Dim PropPath As String = "Print.RangeType"
            Dim PropVal As String = ""
            If rb_printAll.Checked Then
                PropVal = "All"
            ElseIf rb_printCurr.Checked Then
                PropVal = "Current"
            ElseIf rb_printExactly.Checked Then
                PropVal = "Exactly"
            End If
            AxCoPDFXCview1.SetProperty(PropPath, PropVal, 0)
        Catch ex As Exception
        End Try

        'Set range for printing pages in PrintRangeType.Exactly mode
        Try
            ' The range text is sent in every mode, but the comment above says it only applies in
            ' "Exactly" mode.
            Dim PropPath As String = "Print.RangeText"
            Dim PropVal As Object = t_printExactly.Text
            AxCoPDFXCview1.SetProperty(PropPath, PropVal, 0)
        Catch ex As Exception
        End Try

        'Set range for reversing pages
        Try
            Dim PropPath As String = "Print.RangeReverse"
            Dim PropVal As Object
            If cb_printReverse.Checked Then
                ' Checkbox states are sent as 1 or 0 rather than as Boolean values.
                PropVal = 1
            Else
                PropVal = 0
            End If
            AxCoPDFXCview1.SetProperty(PropPath, PropVal, 0)
        Catch ex As Exception
        End Try

        'Set print as grayscale
        Try
            Dim PropPath As String = "Print.AsGrayscale"
            Dim PropVal As Object
            If cb_printGrayscale.Checked Then
                PropVal = 1
            Else
                PropVal = 0
            End If
            AxCoPDFXCview1.SetProperty(PropPath, PropVal, 0)
        Catch ex As Exception
        End Try

        'Print document
        Try
            ' This call passes 2 where the dialog handler passes 0, so it prints with the range,
            ' reverse and grayscale properties set above instead of showing the dialog.
            AxCoPDFXCview1.PrintDocument(DocHandle, 2)
        Catch ex As Exception
            ShowErrorMessage(Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

    End Sub

    Private Sub t_printExactly_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles t_printExactly.Enter
        ' Entering the range box selects "Exactly" mode. Together with the handler below, this
        ' keeps the box and the radio button linked in both directions.
        rb_printExactly.Checked = True
    End Sub

    Private Sub rb_printExactly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_printExactly.CheckedChanged
        ' Focus moves only when the button becomes checked, not when it is cleared by choosing
        ' another option.
        If rb_printExactly.Checked Then
            t_printExactly.Focus()
        End If
    End Sub
End Class
