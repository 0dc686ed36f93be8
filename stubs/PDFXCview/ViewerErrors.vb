' A plain stand-in for the viewer ActiveX control, not the control: its own error codes and texts.
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace AxPDFXCviewAxLib

    ''' <summary>
    ''' The stand-in's own HRESULTs. A failing call throws a COMException that carries one of them;
    ''' GetTextFromResult gives its text back.
    ''' </summary>
    Friend Module ViewerErrors
        Friend Const E_NAME As Integer = &H82040001
        Friend Const E_VALUE As Integer = &H82040002
        Friend Const E_READONLY As Integer = &H82040003
        Friend Const E_DOCID As Integer = &H82040004
        Friend Const E_FILE As Integer = &H82040005
        Friend Const E_NOTPDF As Integer = &H82040006
        Friend Const E_PASSWORD As Integer = &H82040007
        Friend Const E_NOUI As Integer = &H82040008
        Friend Const E_CANCEL As Integer = &H82040009
        Friend Const E_PAGE As Integer = &H8204000A
        Friend Const E_RANGE As Integer = &H8204000B
        Friend Const E_DENIED As Integer = &H8204000C
        Friend Const E_TYPE As Integer = &H8204000D
        Friend Const E_FOLDER As Integer = &H8204000E
        Friend Const E_COMMAND As Integer = &H8204000F
        Friend Const E_OFFLINE As Integer = &H82040010
        Friend Const E_NODOC As Integer = &H82040011
        Friend Const E_NOTFOUND As Integer = &H82040012
        Friend Const E_SCRIPT As Integer = &H82040013
        Friend Const E_SETTINGS As Integer = &H82040014
        Friend Const E_VERB As Integer = &H82040015
        Friend Const E_INDEX As Integer = &H82040016
        Friend Const E_SETTINGSWRITE As Integer = &H82040017

        Private ReadOnly s_Texts As New Dictionary(Of Integer, String) From {
            {E_NAME, "The property name is unknown"},
            {E_VALUE, "The value is not valid for this property"},
            {E_READONLY, "The property is read-only"},
            {E_DOCID, "There is no open document with this ID"},
            {E_FILE, "The file does not exist"},
            {E_NOTPDF, "The file is not a PDF document"},
            {E_PASSWORD, "The password is wrong or missing"},
            {E_NOUI, "A file name is needed to open a document without UI"},
            {E_CANCEL, "The operation was cancelled"},
            {E_PAGE, "The page number is out of range"},
            {E_RANGE, "The page range names no page of the document or can't be read"},
            {E_DENIED, "Export operations are denied"},
            {E_TYPE, "The stand-in doesn't write this image type"},
            {E_FOLDER, "The destination folder does not exist"},
            {E_COMMAND, "There is no command with this ID"},
            {E_OFFLINE, "The command is offline"},
            {E_NODOC, "The command needs an open document"},
            {E_NOTFOUND, "The text was not found"},
            {E_SCRIPT, "JavaScript error"},
            {E_SETTINGS, "The settings source does not exist"},
            {E_VERB, "The verb is unknown"},
            {E_INDEX, "The index is out of range"},
            {E_SETTINGSWRITE, "The settings target can't be written"}}

        ' The detail of the last failure of each code, e.g. the interpreter's message.
        Private ReadOnly s_Details As New Dictionary(Of Integer, String)

        Friend Function Fail(ByVal code As Integer, Optional ByVal detail As String = "") As Exception
            s_Details(code) = detail
            Throw New COMException(TextOf(code), code)
        End Function

        ''' <summary>Throws for a code the stand-in doesn't know.</summary>
        Friend Function TextOf(ByVal code As Integer) As String
            Dim sText As String = s_Texts(code)
            If s_Details.ContainsKey(code) AndAlso s_Details(code) <> "" Then sText &= ": " & s_Details(code)
            Return sText
        End Function
    End Module
End Namespace
