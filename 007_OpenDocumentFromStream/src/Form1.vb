Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Public Class Form1

    'ShowErrorMessage
    Public Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim errString As String
        errString = ""
        If HResult <> 0 Then
            Try
                AxCoPDFXCview1.GetTextFromResult(HResult, errString)
                MessageBox.Show(errString)
            Catch ex As Exception
                MessageBox.Show("Error in GetTextFromResult")
            End Try
        End If
    End Sub

    'ButtonBrowseSource_Click
    Private Sub ButtonBrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseSource.Click

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBoxSourceFileName.Text = openFileDialog1.FileName
        Else
            Exit Sub
        End If

        Dim streamToOpen As FileStream
        Dim streamToOpenAsIStream As IStreamWrapper
        Dim args As Object = ""
        Dim result As Object
        Dim lVerb As Integer = 0

        'create a new FileStream, open the selected file and set the readonly flag
        streamToOpen = New FileStream(TextBoxSourceFileName.Text, FileMode.Open, FileAccess.Read)

        'create IStreamWrapper based on FileStream
        streamToOpenAsIStream = New IStreamWrapper(streamToOpen)

        args = New Object() {streamToOpenAsIStream, TextBoxPassword.Text, Nothing}

        result = Nothing

        Try
            AxCoPDFXCview1.DoVerb(Nothing, "OpenDocument", args, result, lVerb)
        Catch ex As Exception
            ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try

        streamToOpen.Close()

    End Sub

    Private Sub ButtonCloseActiveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCloseActiveDocument.Click
        Dim DocID As Integer

        Try
            AxCoPDFXCview1.GetActiveDocument(DocID)
        Catch ex As Exception
            ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
            Exit Sub
        End Try

        Try
            AxCoPDFXCview1.CloseDocument(DocID, 0)
        Catch ex As Exception
            ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try
    End Sub

End Class

Public Class IStreamWrapper
    Implements System.Runtime.InteropServices.ComTypes.IStream

    Dim m_stream As Stream

    Public Sub New(ByVal inpStream As Stream)
        If inpStream Is Nothing Then
            Throw (New ArgumentException("stream"))
        End If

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
        Dim bytesRead As Integer = m_stream.Read(pv, 0, cb)
        If pcbRead <> IntPtr.Zero Then WriteInt32(pcbRead, bytesRead)

    End Sub

    Private Sub Revert() Implements System.Runtime.InteropServices.ComTypes.IStream.Revert
    End Sub

    Private Sub Seek(ByVal dlibMove As Long, ByVal dwOrigin As Integer, ByVal plibNewPosition As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.Seek
        Dim newPosition As Long = m_stream.Seek(dlibMove, CType(dwOrigin, SeekOrigin))
        If plibNewPosition <> IntPtr.Zero Then WriteInt64(plibNewPosition, newPosition)
    End Sub

    Private Sub SetSize(ByVal dlibMove As Long) Implements System.Runtime.InteropServices.ComTypes.IStream.SetSize
    End Sub

    Private Sub Stat(ByRef pstatstg As System.Runtime.InteropServices.ComTypes.STATSTG, ByVal grfStatFlag As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.Stat
        pstatstg = New System.Runtime.InteropServices.ComTypes.STATSTG
    End Sub

    Private Sub UnlockRegion(ByVal libOffset As Long, ByVal cb As Long, ByVal dwLockType As Integer) Implements System.Runtime.InteropServices.ComTypes.IStream.UnlockRegion
    End Sub

    Private Sub Write(ByVal pv() As Byte, ByVal cb As Integer, ByVal pcbWritten As IntPtr) Implements System.Runtime.InteropServices.ComTypes.IStream.Write

        'write bytes from the stream
        Try
            m_stream.Write(pv, 0, cb)
            If pcbWritten <> IntPtr.Zero Then WriteInt32(pcbWritten, cb)
        Catch ex As Exception
            ThrowExceptionForHR(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
        End Try
    End Sub
End Class
