' A plain stand-in for the viewer ActiveX control, not the control: its settings store.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports Microsoft.Win32

Namespace AxPDFXCviewAxLib

    Partial Public Class AxCoPDFXCview

        ''' <summary>The settings that SaveSettings stores: General, International, Print and Export values, bar and pane visibility, command states.</summary>
        Private Function SettingNames() As List(Of String)
            Dim aNames As List(Of String) = m_Props.Keys.ToList()
            aNames.AddRange(m_Bars.Select(Function(b) "View.Bars[#" & b.ID & "].Visible"))
            aNames.AddRange(m_Panes.Select(Function(p) "View.Panes[#" & p.ID & "].Visible"))
            aNames.AddRange(m_Commands.Select(Function(c) "Commands[#" & c.ID & "].State"))
            Return aNames
        End Function

        ''' <summary>A key path under HKCU\ or HKLM\, or Nothing for a file path.</summary>
        Private Shared Function RegistryRoot(ByVal sTarget As String, ByRef sPath As String) As RegistryKey
            Dim aParts As String() = sTarget.Split(New Char() {"\"c}, 2)
            If aParts.Length < 2 Then Return Nothing
            sPath = aParts(1)
            Select Case aParts(0).ToUpperInvariant()
                Case "HKCU", "HKEY_CURRENT_USER" : Return Registry.CurrentUser
                Case "HKLM", "HKEY_LOCAL_MACHINE" : Return Registry.LocalMachine
            End Select
            Return Nothing
        End Function

        Public Sub SaveSettings(ByVal Target As Object)
            Dim sTarget As String = CStr(Target), sPath As String = ""
            Dim aValues = SettingNames().Select(Function(n) New KeyValuePair(Of String, String)(n, Access(n, False, Nothing, 4, "").ToString())).ToList()
            Dim root As RegistryKey = RegistryRoot(sTarget, sPath)
            Try
                If root IsNot Nothing Then
                    Using key As RegistryKey = root.CreateSubKey(sPath)
                        aValues.ForEach(Sub(kv) key.SetValue(kv.Key, kv.Value))
                    End Using
                Else
                    File.WriteAllLines(sTarget, aValues.Select(Function(kv) kv.Key & "=" & kv.Value))
                End If
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
                Fail(E_SETTINGSWRITE, ex.Message)
            End Try
        End Sub

        ''' <summary>Sets the stored settings back, each with its notification; a missing file or key is an error.</summary>
        Public Sub LoadSettings(ByVal Source As Object)
            Dim sSource As String = CStr(Source), sPath As String = ""
            Dim aValues As New List(Of KeyValuePair(Of String, String))
            Dim root As RegistryKey = RegistryRoot(sSource, sPath)
            If root IsNot Nothing Then
                Using key As RegistryKey = root.OpenSubKey(sPath)
                    If key Is Nothing Then Fail(E_SETTINGS)
                    aValues = key.GetValueNames().Select(Function(n) New KeyValuePair(Of String, String)(n, CStr(key.GetValue(n)))).ToList()
                End Using
            Else
                If Not File.Exists(sSource) Then Fail(E_SETTINGS)
                aValues = File.ReadAllLines(sSource).Where(Function(l) l.Contains("=")).Select(Function(l) New KeyValuePair(Of String, String)(l.Substring(0, l.IndexOf("=")), l.Substring(l.IndexOf("=") + 1))).ToList()
            End If
            For Each kv In aValues
                SetProperty(kv.Key, kv.Value)
            Next
        End Sub
    End Class
End Namespace
