' Lets the user pick a file and open it in the embedded viewer control, run one fixed toolbar
' command, and jump to a page chosen in the spinner. Each handler calls the control inside Try. On
' failure it turns the exception back into an HRESULT and passes it to ShowErrorMessage, which
' asks the control for the message text.
Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms


Partial Public Class Form1
    
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim sMsg As String = ""

        ' Zero means success, so nothing is shown.
        If HResult <> 0 Then
            Try
                AxCoPDFXCview1.GetTextFromResult(HResult, sMsg)
                MessageBox.Show(sMsg)
            Catch ex As Exception
                ' Used when the control cannot translate the code itself.
                MessageBox.Show("Error in GetTextFromResult")
            End Try
        End If
    End Sub

    Private Sub BBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBrowseSource.Click
        ' If the dialog is cancelled, the handler returns before anything is opened.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            TBSourceFileName.Text = openFileDialog1.FileName
        Else
            Return
        End If

        Dim hDoc As Integer
        Try
            AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", hDoc, 0)
        Catch ex As Exception
            ' GetHRForException recovers the HRESULT carried by the thrown exception.
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try

    End Sub

    Private Sub BRunGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BRunGoTo.Click
        Dim ToolbarCmdID As Integer
        ToolbarCmdID = 32889

        ' Both values are boxed into Object because DoVerb takes them as variant arguments.
        Dim vCommand As Object = ToolbarCmdID
        Dim vResult As Object = 0
        Try
            AxCoPDFXCview1.DoVerb("", "ExecuteCommand", vCommand, vResult, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub BGoToPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGoToPage.Click
        Dim propName As String
        Dim nDocID As Integer

        Try
            AxCoPDFXCview1.GetActiveDocument(nDocID)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
            Return
        End Try

        ' A value of -1 is treated as no open document, so no page property is set.
        If nDocID = -1 Then
            MessageBox.Show("There are no opened document.", "Error")
            Return
        End If

        Dim propValue As Integer
        ' The spinner counts from one while Pages.Current counts from zero, so a spinner value of
        ' 5 sets index 4.
        propValue = Convert.ToInt32((NUDGoToPage.Value - 1))
        propName = "Pages.Current"

        Dim vPage As Object = propValue
        Try
            AxCoPDFXCview1.SetDocumentProperty(nDocID, propName, vPage, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

End Class
