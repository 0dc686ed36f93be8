Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents b_openStream As System.Windows.Forms.Button
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Private WithEvents e_FindTextPrm As System.Windows.Forms.TextBox
    Private WithEvents lbl_FindText As System.Windows.Forms.Label
    Private WithEvents cb_HideUnnamed As System.Windows.Forms.CheckBox
    Private WithEvents listView_View2 As System.Windows.Forms.ListView
    Private WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader4 As System.Windows.Forms.ColumnHeader
    Private WithEvents ListView_View1 As System.Windows.Forms.ListView
    Private WithEvents ch_Object As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Type As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Comment As System.Windows.Forms.ColumnHeader
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label

#Region "Utils"
    '==============================================================================================
    ' Utils
    '==============================================================================================
    Function StrCompare(ByVal str1 As String, ByVal str2 As String) As Boolean
        ' Ignores case; two null strings compare equal.
        Return (String.Compare(str1, str2, True) = 0)
    End Function

    Sub ShowErrorMessage(ByVal HResult As Integer)
        Dim sError As String = ""

        ' Zero is treated as success and shows nothing.
        If HResult <> 0 Then
            Try
                AxCoPDFXCview1.GetTextFromResult(HResult, sError)
                MessageBox.Show(sError)
            Catch e1 As System.Exception
                ' If the viewer cannot turn the code into text, this fixed message is shown
                ' instead.
                MessageBox.Show("Error in GetTextFromResult")
            End Try
        End If
    End Sub

    Private Function TryGetProperty(ByVal sName As String, ByRef dataOut As Object) As Boolean
        Try
            AxCoPDFXCview1.GetProperty(sName, dataOut)
            Return True
        Catch ex As System.Exception
            ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
            ' On failure the error is shown and dataOut becomes an empty string, so callers can
            ' still call ToString on it.
            dataOut = ""
            Return False
        End Try
    End Function

    Private Function TryGetProperty(ByVal sName As String, ByRef dataOut As Object, ByVal flags As Integer) As Boolean
        Try
            ' Same as the overload above, with flags passed through to the viewer.
            AxCoPDFXCview1.GetProperty(sName, dataOut, flags)
            Return True
        Catch ex As System.Exception
            ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
            dataOut = ""
            Return False
        End Try
    End Function
    Function GetVersionStr(ByVal nVersion As Integer) As String
        If 10 <= nVersion And nVersion <= 25 Then
            ' The high four bits give the major and the low four bits the minor number: 20 (&H14)
            ' gives "1.4" and 25 (&H19) gives "1.9"; values from 10 to 15 have major 0, so 10
            ' gives "0.10".
            Return (nVersion >> 4).ToString() & "." & (nVersion And &HF).ToString()
        Else
            Return "<Unrecognized>"
        End If
    End Function
    Function GetTextFromLayout(ByVal iLayout As String) As String
        Dim i As Integer
        For i = 0 To aPagesLayoutInfoValue.Length - 1
            If aPagesLayoutInfoValue(i) = iLayout Then
                Return aPagesLayoutInfoName(i)
            End If
        Next i
        ' A layout value with no match yields an empty string.
        Return ""
    End Function
    Function GetTextFromZoom(ByVal iZoom As String) As String
        Dim i As Integer
        ' Loops over the names but indexes the values, so aPagesZoomValue must be at least as long
        ' as aPagesZoomName.
        For i = 0 To aPagesZoomName.Length - 1
            If aPagesZoomValue(i) = iZoom Then
                Return aPagesZoomName(i)
            End If
        Next i
        ' A zoom value with no match is returned unchanged, so raw values still display.
        Return iZoom
    End Function
#End Region

#Region "Property Change handling"
    '==============================================================================================
    ' Properties Change Handling
    '==============================================================================================
    Public Sub OnPropertyChangedDocument(ByVal PName As String, ByVal pDocPropName As String, ByRef bHandled As Boolean)
        bHandled = False
        ' With change processing switched off the event is ignored and bHandled stays False.
        If Not ProcessOnParamChanged Then
            Exit Sub
        End If

        ' True if this what we are expecting specific document property changes and
        ' not a general full update that needs propert treating (mostly for UI)
        Dim bIsDocProp As Boolean = StrCompare(PName, "FullUpdate") Or g_bActiveDocChanged
        ' An empty pDocPropName means the change is not about a single document property.
        Dim bDocPropNameExists As Boolean = Not (pDocPropName = "")
        ' The document count and active index are reread for a full update, an active-document
        ' change, or a change to the document collection itself.
        Dim bHandleAll As Boolean = (bIsDocProp Or StrCompare(PName, "Documents.Count") Or StrCompare(PName, "Documents.Active"))

        If bHandleAll Then
            Dim nTotalDocuments As Integer = 0
            AxCoPDFXCview1.GetDocumentsCount(nTotalDocuments)
            tb_ActiveDocs.Minimum = 1
            tb_ActiveDocs.Maximum = nTotalDocuments
            l_totalOpened.Text = "Total Opened: " & nTotalDocuments.ToString()
            ' The index is read only when more than one document is open; with a single document
            ' the bar's Minimum and Maximum are both 1.
            If nTotalDocuments > 1 Then
                Dim nIndex As Integer = 0
                Try
                    AxCoPDFXCview1.GetDocumentIndex(g_nActiveDocID, nIndex)
                Finally
                    ' The viewer index is zero-based and the track bar is one-based, so index 0
                    ' shows as 1; if GetDocumentIndex throws, the bar is still set to 1 before the
                    ' exception propagates.
                    tb_ActiveDocs.Value = nIndex + 1
                End Try
            End If
        End If
        Dim nDocId As Integer = g_nActiveDocID
        ' Document IDs above zero are valid; zero or below means no document is active, and every
        ' field is reset.
        Dim bValid As Boolean = nDocId > 0
        nud_GoToPage.Enabled = bValid
        cob_PagesLayout.Enabled = bValid
        cb_SelectPagesZoom.Enabled = bValid

        ' Set General UI information  for the active document
        If Not bValid Then
            ' No active document
            l_ID.Text = "ID: <None>"
            l_FileName.Text = "File Name: <None>"
            l_Version.Text = "Version: <Unknown>"
            l_PagesCount.Text = "Pages Count: <None>"
            l_CurrentPage.Text = "Current Page: <Unknown>"
            cb_Modified.Enabled = False
            cb_Modified.Checked = False
            ' The page selector goes back to its lowest page while no document is open.
            nud_GoToPage.Value = 1
            t_Title.Text = ""
            t_Author.Text = ""
            t_Subject.Text = ""
            t_Keywords.Text = ""
            t_Producer.Text = ""
            t_Creator.Text = ""
            Exit Sub
        Else
            cb_Modified.Enabled = True
        End If
        If bHandled Then
            Exit Sub
        End If

        ' From here on a full update refreshes every field in order; otherwise only the block for
        ' pDocPropName runs and the sub exits right after it.
        If Not bDocPropNameExists And Not bIsDocProp Then
            ' Not a valid Document property to handle (full update of document property is not necessary)
            Exit Sub
        End If

        ' Doc ID - Only initialized 
        If (bIsDocProp Or StrCompare(pDocPropName, "ID")) Then
            l_ID.Text = "ID: " & nDocId.ToString()
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        ' param starts as an empty string so that ToString in each Finally still has a value when
        ' the read fails.
        Dim param As Object = ""
        '-----------------------------------------------------------------------------------------------------------
        ' File Name
        '-----------------------------------------------------------------------------------------------------------
        If (bIsDocProp Or StrCompare(pDocPropName, "FileName")) Then
            ' Try/Finally with no Catch: the label is set even when the read throws, but the
            ' exception then leaves the handler, so the fields after this one are not refreshed.
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "FileName", param)
            Finally
                l_FileName.Text = "File Name: " & param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        '  Modified Flag
        '-----------------------------------------------------------------------------------------------------------
        If (bIsDocProp Or StrCompare(pDocPropName, "Modified")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Modified", param)
            Finally
                If param <> 0 Then
                    cb_Modified.Checked = True
                Else
                    cb_Modified.Checked = False
                End If
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Title
        '-----------------------------------------------------------------------------------------------------------
        If (bIsDocProp Or StrCompare(pDocPropName, "Title")) Then
            param = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Title", param)
            Finally
                t_Title.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If
        '-----------------------------------------------------------------------------------------------------------
        ' File Author
        '-----------------------------------------------------------------------------------------------------------
        If (bIsDocProp Or StrCompare(pDocPropName, "Author")) Then
            param = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Author", param)
            Finally
                t_Author.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Subject
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Subject")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Subject", param)
            Finally
                t_Subject.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Keywords
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Keywords")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Keywords", param)
            Finally
                t_Keywords.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Producer
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Producer")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Producer", param)
            Finally
                t_Producer.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Creator
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Creator")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Creator", param)
            Finally
                t_Creator.Text = param.ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' File Version
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Version")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Version", param)
            Finally
                l_Version.Text = "Version: " & GetVersionStr(CInt(param))
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' Pages Count
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Pages.Count")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Pages.Count", param)
            Finally
                l_PagesCount.Text = "Pages Count: " & param.ToString()
                ' The page selector cannot go past the page count.
                nud_GoToPage.Maximum = Int32.Parse(CStr(param))
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' Pages Current
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Pages.Current")) Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Pages.Current", param)
            Finally
                ' Pages.Current is zero-based; a value of 0 is shown as "Current Page: 1".
                l_CurrentPage.Text = "Current Page: " & (Int32.Parse(CStr(param)) + 1).ToString()
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------
        ' Page Layout
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Pages.Layout")) Then
            cob_PagesLayout.Text = ""
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Pages.Layout", param, 4)
            Finally
                ' An unknown layout value maps to "", which leaves the box blank.
                cob_PagesLayout.Text = GetTextFromLayout(param)
            End Try
            If Not bIsDocProp Then
                Exit Sub
            End If
        End If
        '-----------------------------------------------------------------------------------------------------------
        ' Page Zoom
        '-----------------------------------------------------------------------------------------------------------
        param = ""
        If (bIsDocProp Or StrCompare(pDocPropName, "Pages.Zoom")) Then
            cb_SelectPagesZoom.Text = ""

            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "Pages.Zoom", param, 4)
            Finally
                ' Unlike the layout, the zoom value is shown as returned, without mapping it
                ' through GetTextFromZoom.
                cb_SelectPagesZoom.Text = param.ToString()
            End Try
        End If
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------- '
    ' Handles properties of the viewer collections and the active document
    Private Sub OnPropertyChangedView(ByVal sName As String)
        Dim oValue As Object = 0
        Dim bVisible As Boolean

        If sName = "Documents.Active" Then
            Try
                ' The active-document change is handled apart from the visibility changes below:
                ' the ID is refreshed, the second list is cleared and, when a document is active,
                ' refilled.
                AxCoPDFXCview1.GetActiveDocument(g_nActiveDocID)
            Catch ex As System.Exception
                ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
                ' If the active ID cannot be read, the second list is left as it was.
                Exit Sub
            End Try
            ' Removing all items and enumerating them again from the currently active document
            listView_View2.Items.Clear()

            ' rebuild the items from active document
            If g_nActiveDocID >= 0 Then
                sName = "FileName"
                Try
                    AxCoPDFXCview1.GetDocumentProperty(g_nActiveDocID, sName, oValue)
                Catch ex As System.Exception
                    ShowErrorMessage(System.Runtime.InteropServices.Marshal.GetHRForException(ex))
                    Exit Sub
                End Try
                t_OpenDocFileName.Text = oValue
                ' Prefix for the active document's properties; an ID of 3 gives "Documents[#3].".
                Dim sRoot As String = "Documents[#" & g_nActiveDocID.ToString() & "]."
                FillListView(listView_View2, sRoot)
            Else
                t_OpenDocFileName.Text = ""
            End If
            Return
        End If

        Dim nIndex As Integer = 0
        Dim nGroup As Integer = 0
        Dim nLen As Integer = 0
        Dim sCollectionPrefix As String = ""
        Dim sEntryValue As String = ""

        Try
            ' Names the viewer cannot resolve to a view object are ignored without a message.
            AxCoPDFXCview1.GetViewObjectFromName(sName, nGroup, nIndex, sCollectionPrefix, nLen)
        Catch ex As System.Exception
            Return
        End Try
        ' An nIndex of -1 means the name is not a collection member; nLen is the length of the
        ' collection prefix, so the rest is the member's own property name, compared
        ' case-sensitively with "Visible".
        If nIndex = -1 Or Not sName.Substring(nLen).CompareTo("Visible") = 0 Then
            ' Only members of collection changing visibility are handled at this point
            Return
        End If

        ' The name of the changed property is in the format of Collection[#<index>].Property and hence it belongs to a viewer collection
        If Not TryGetProperty(sName, oValue) Then
            ' Property cannot be read
            Return
        End If

        ' Any nonzero value counts as visible.
        If oValue = 0 Then
            bVisible = False
        Else
            bVisible = True
        End If

        sEntryValue = nIndex.ToString()
        Dim sListEntry As String = ""
        Dim itemsCount As Integer = ListView_View1.Items.Count
        Dim i As Integer
        Dim iFound As Integer = -1
        ' Entries are matched by the index text in their second column; the first list is searched
        ' first and the first match wins; an index found in neither list changes nothing.
        For i = 0 To itemsCount - 1
            sListEntry = ListView_View1.Items(i).SubItems(1).Text ' For simplicity, the Items are expected to present numbers now
            If sListEntry = sEntryValue Then
                ' Set the check state as desired
                ListView_View1.Items(i).Checked = bVisible

                iFound = i
                Exit For
            End If
        Next i
        If iFound = -1 Then
            ' Item not found in view 1 entries -> Checking view 2 entries
            itemsCount = listView_View2.Items.Count
            For i = 0 To itemsCount - 1
                sListEntry = listView_View2.Items(i).SubItems(1).Text ' For simplicity, the Items are expected to present numbers now
                If sListEntry = sEntryValue Then
                    ' Set the check state as desired
                    listView_View2.Items(i).Checked = bVisible
                    iFound = i
                    Exit For
                End If
            Next i
        End If
    End Sub

    ' ------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------- '
    ' Handles Properties implemented in the "General" category
    Private Sub OnPropertyChangedGeneral(ByVal pName As String)
        ' A full update refreshes all four general settings; otherwise only the named one is read.
        Dim bHandle As Boolean = StrCompare(pName, "FullUpdate")
        Dim element As Object = ""
        If bHandle Or StrCompare(pName, "General.DocumentInterface") Then
            Try
                AxCoPDFXCview1.GetProperty("General.DocumentInterface", element)
            Finally
                ' Only a value of exactly 1 selects SDI; any other value selects MDI.
                If element = 1 Then
                    rb_SDI.Checked = True
                Else
                    rb_MDI.Checked = True
                End If
            End Try
        End If
        If bHandle Or StrCompare(pName, "General.AllowAllAccelerators") Then
            Try
                AxCoPDFXCview1.GetProperty("General.AllowAllAccelerators", element)
            Finally
                ' Only exactly 1 checks the box; other nonzero values leave it unchecked.
                If element = 1 Then
                    cb_EnableAllAccel.Checked = True
                Else
                    cb_EnableAllAccel.Checked = False
                End If
            End Try
        End If
        If bHandle Or StrCompare(pName, "General.DenyAllContextMenus") Then
            Try
                AxCoPDFXCview1.GetProperty("General.DenyAllContextMenus", element)
            Finally
                If element = 1 Then
                    cb_DenyContext.Checked = True
                Else
                    cb_DenyContext.Checked = False
                End If
            End Try
        End If
        If bHandle Or StrCompare(pName, "General.DenyAllExportOperations") Then
            Try
                AxCoPDFXCview1.GetProperty("General.DenyAllExportOperations", element)
            Finally
                If element = 1 Then
                    cb_DenyExport.Checked = True
                Else
                    cb_DenyExport.Checked = False
                End If
            End Try
        End If
    End Sub

    ' Handles Properties implemented in the "Printing" category
    Private Sub OnPropertyChangedPrint(ByVal pName As String)
        ' A full update refreshes every print setting; a single change refreshes only its own
        ' block and exits after it.
        Dim bHandleFull As Boolean = StrCompare(pName, "FullUpdate")
        Dim nDocId As Integer = g_nActiveDocID
        ' Print controls are enabled only while a document with an ID above zero is active.
        Dim bValid As Boolean = (nDocId > 0)

        b_PrintDlg.Enabled = bValid
        rb_printAll.Enabled = bValid
        rb_printCurr.Enabled = bValid
        rb_printExactly.Enabled = bValid
        t_printExactly.Enabled = bValid
        cb_printReverse.Enabled = bValid
        cb_printGrayscale.Enabled = bValid
        b_Print.Enabled = bValid
        Dim element As Object = ""

        If bValid Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(nDocId, "FileName", element)
            Finally
                l_pFileName.Text = element.ToString()
            End Try
        Else
            l_pFileName.Text = "<None>"
        End If
        If bHandleFull Or StrCompare(pName, "Print.PrinterName") Then
            ' Kept when the viewer returns an empty printer name.
            l_PrinterName.Text = "<Default>"
            Try
                AxCoPDFXCview1.GetProperty("Print.PrinterName", element)
            Finally
                If element.ToString().Length > 0 Then
                    l_PrinterName.Text = element.ToString()
                End If
            End Try
            If Not bHandleFull Then
                Exit Sub
            End If
        End If

        If bHandleFull Or StrCompare(pName, "Print.RangeType") Then
            Dim sRangeType As String
            Try
                AxCoPDFXCview1.GetProperty("Print.RangeType", element, 4)
            Finally
                sRangeType = element.ToString() ' getting PDFXCPrintRange value as text, "All" = PDFXCprAll, "Current" = PDFCprCurrent, and "Exactly" - PDFXCprExactly           
                ' Range text other than these three leaves the radio buttons as they are.
                If sRangeType = "All" Then
                    rb_printAll.Checked = True
                ElseIf sRangeType = "Current" Then
                    rb_printCurr.Checked = True
                ElseIf sRangeType = "Exactly" Then
                    rb_printExactly.Checked = True
                End If
            End Try
            If Not bHandleFull Then
                Exit Sub
            End If
        End If

        If bHandleFull Or StrCompare(pName, "Print.RangeText") Then
            Try
                AxCoPDFXCview1.GetProperty("Print.RangeText", element)
            Finally
                t_printExactly.Text = element.ToString()
            End Try
            If Not bHandleFull Then
                Exit Sub
            End If
        End If

        If bHandleFull Or StrCompare(pName, "Print.RangeReverse") Then
            Try
                AxCoPDFXCview1.GetProperty("Print.RangeReverse", element)
            Finally
                ' Any nonzero value checks the box.
                If element = 0 Then
                    cb_printReverse.Checked = False
                Else
                    cb_printReverse.Checked = True
                End If
            End Try
            If Not bHandleFull Then
                Exit Sub
            End If
        End If

        If bHandleFull Or StrCompare(pName, "Print.AsGrayscale") Then
            Try
                AxCoPDFXCview1.GetProperty("Print.AsGrayscale", element)
            Finally
                If element = 0 Then
                    cb_printGrayscale.Checked = False
                Else
                    cb_printGrayscale.Checked = True
                End If
            End Try
            If Not bHandleFull Then
                Exit Sub
            End If
        End If

    End Sub

#End Region

End Class
