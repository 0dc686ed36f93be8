Imports System.Runtime.InteropServices
Imports AxPDFXCviewAxLib

Public Class Form1

    'Handle errors
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim strErrorMsg As String = ""
        ' Zero means success, so nothing is shown for it.
        If Not 0 = HResult Then
            'Retrive text for the error message
            Try
                Me.AxCoPDFXCview1.GetTextFromResult(HResult, strErrorMsg)
                'Display that text
                MessageBox.Show(strErrorMsg)
            Catch
                MessageBox.Show("Error in GetTextFromResult")
            End Try
        End If

    End Sub

    'Open the document by using the specified file name
    Private Sub BBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBrowseSource.Click

        Dim nDocID As Integer

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Get the selected file name and display it in the text box
            TBSourceFileName.Text = openFileDialog1.FileName
        Else
            ' On Cancel the text box and the open document stay as they were.
            Exit Sub
        End If

        'Open the custom document
        Try
           Call AxCoPDFXCview1.OpenDocument(TBSourceFileName.Text, "", nDocID, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try

    End Sub

    'Search the specifed document from its beginning
    Private Sub BFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFind.Click

        Dim lcommand As Integer = &HE124
        ' Dim args(2) makes three slots. Only the first two are filled, so the third is Nothing
        ' when passed.
        Dim args(2) As Object
        Dim vars As Object
        Dim iHRESULT As Object = 0
        args(0) = lcommand
        args(1) = TBFindText.Text
        vars = args

        Try
            'Search the text in the document from the beginning
            Call AxCoPDFXCview1.DoVerb("", "ExecuteCommand", vars, iHRESULT, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    'Show the 'Find bar'
    Private Sub BShowFindBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BShowFindBar.Click

        Dim vars As Object
        Dim OCXName As String = "View.Bars[""Find""].Visible"
        Dim propVal As Object = 0
        Try
            Call AxCoPDFXCview1.GetProperty(OCXName, propVal)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
            ' Leaving here matters: after a failed read propVal is still 0, so going on would try
            ' to set the property anyway.
            Exit Sub
        End Try

        ' The property is only set when it reads 0, so this button shows the bar but never hides
        ' it.
        If propVal = 0 Then
            vars = 1
            Try
                Call AxCoPDFXCview1.SetProperty(OCXName, vars)
            Catch ex As Exception
                ShowErrorMessage(Marshal.GetHRForException(ex))
            End Try
        End If

    End Sub

End Class
