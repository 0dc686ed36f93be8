Imports System.Runtime.InteropServices

Public Class Form1

    ' In this example refer to errorcodes.h    errXcepXXX constants for information about error codes

    'This is help function
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim strMessage As String = ""
        ' Zero means success, so nothing is shown.
        If HResult <> 0 Then    'errXcepOK from errorcodes.h
            Try
                AxCoPDFXCview1.GetTextFromResult(HResult, strMessage)
                MessageBox.Show(strMessage)
            Catch ex As Exception
                ' A failed lookup must not throw out of the caller's Catch block.
                MessageBox.Show("Error in GetTextFromResult")
            End Try
        End If
    End Sub

    Private Sub ButtonBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseSource.Click
        'Show FileDialog
        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBoxSourceFileName.Text = openFileDialog1.FileName
        Else
            Exit Sub
        End If
        Try
            'In this case Document is opened synchronous. When "OpenDocument" function finished - Document is opened.
            Dim nDocID As Integer
            AxCoPDFXCview1.OpenDocument(TextBoxSourceFileName.Text, TextBoxPassword.Text, nDocID, 0)
        Catch ex As Exception
            ' GetHRForException turns the caught exception back into the HRESULT the viewer
            ' raised, so its text can be looked up.
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
        Exit Sub
    End Sub

    Private Sub ButtonBrowseControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseControl.Click
        Try
            Dim nDocID As Integer
            ' Empty file name and password let the viewer show its own open dialog.
            AxCoPDFXCview1.OpenDocument("", "", nDocID, 0)    'Simple way
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub ButtonCloseActiveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCloseActiveDocument.Click
        Dim hActiveDoc As Integer
        Try
            AxCoPDFXCview1.GetActiveDocument(hActiveDoc)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
            ' Leave here: after a failed call hActiveDoc stays 0, which passes the negative check
            ' below and would be passed to CloseDocument.
            Exit Sub
        End Try
        If hActiveDoc < 0 Then ' no active document
            Exit Sub
        End If
        Try
            'Close active document - value returned by GetActiveDocument(hActiveDoc) above
            AxCoPDFXCview1.CloseDocument(hActiveDoc, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try


    End Sub
End Class
