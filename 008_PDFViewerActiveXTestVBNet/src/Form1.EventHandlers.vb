' Handles the form's events for a PDF viewer ActiveX control. It pushes the user's choices into
' the control and pulls the control's state back into the form. Button and checkbox handlers call
' methods such as OpenDocument, SetProperty, DoVerb and PrintDocument, and turn any thrown
' exception into an HRESULT for ShowErrorMessage. Changes come back through OnEvent into
' OnPropertyChanged, which sets processingDoc so the value-changed handlers ignore the form's own
' edits. OnPropertyChanged also tracks the active document in g_nActiveDocID and passes the
' property name to a refresh method for each area. Form1_Load fills the lists and ends with a
' "FullUpdate" pass.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the export controls for the property named by pName. Every control's Enabled state
    ''' is recomputed on each call. After that, a specific property name updates only its own
    ''' section and returns, while "FullUpdate" falls through all sections in turn. Each read sits
    ''' in Try/Finally without Catch. So if a read throws, the control is still set from whatever FN
    ''' holds, and then the exception leaves this method.
    ''' </summary>
    Private Sub OnPropertyChangedExport(ByVal pName As String)
        ' IDs of 0 or below count as no document here, which is a stricter test than the < 0
        ' guards in the click handlers.
        Dim bNoDocuments As Boolean = g_nActiveDocID <= 0

        btn_ShowExportDialog.Enabled = Not bNoDocuments
        cob_ImageType.Enabled = Not bNoDocuments
        cob_Resolution.Enabled = Not bNoDocuments
        cob_ExportMode.Enabled = Not bNoDocuments
        rb_exportAll.Enabled = Not bNoDocuments
        rb_exportCurr.Enabled = Not bNoDocuments
        rb_exportExactly.Enabled = Not bNoDocuments
        t_exportExactly.Enabled = Not bNoDocuments
        cb_exportReverse.Enabled = Not bNoDocuments
        t_exportDestination.Enabled = Not bNoDocuments
        b_exportBrowse.Enabled = Not bNoDocuments
        t_exportFileName.Enabled = Not bNoDocuments
        b_ApplyAndExport.Enabled = Not bNoDocuments
        radioButton1.Enabled = Not bNoDocuments
        cb_Transparent.Enabled = Not bNoDocuments

        ' FN is shared by every read below and starts as an empty string.
        Dim FN As Object = ""
        If Not bNoDocuments Then
            Try
                AxCoPDFXCview1.GetDocumentProperty(g_nActiveDocID, "FileName", FN, 0)
            Finally
                l_pFileNameExp.Text = FN.ToString()
            End Try
        Else
            l_pFileNameExp.Text = "<None>"
        End If

        ' Example of the pattern: pName "Export.Image.Resolution" refreshes the resolution box and
        ' exits here, while "FullUpdate" refreshes it and goes on to the range text, type, mode,
        ' range type, reverse and background sections.
        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.Resolution") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.Resolution", FN, 0)
            Finally
                ' Text is cleared first so that SelectedText replaces the whole content instead of
                ' being inserted into the old text.
                cob_Resolution.Text = ""
                cob_Resolution.SelectedText = FN.ToString()
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.RangeText") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.RangeText", FN, 0)
            Finally
                t_exportExactly.Text = FN.ToString()
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.Type") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.Type", FN, 4)
            Finally
                ' Maps the name reported by the control to the value at the same index in
                ' aImageTypeValue, so the two arrays must stay parallel; a name not in the list is
                ' shown unchanged.
                Dim v As String = FN.ToString()
                Dim sV As String = v
                Dim index As Integer
                For index = 0 To aImageTypeName.Length - 1 Step 1
                    If aImageTypeName(index) = v Then
                        sV = aImageTypeValue(index)
                        Exit For
                    End If
                Next

                cob_ImageType.Text = ""
                cob_ImageType.SelectedText = sV
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.Mode") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.Mode", FN, 4)
            Finally
                Dim v As String = FN.ToString()
                Dim sV As String = v
                Dim index As Integer
                ' Same lookup as for the image type, using the parallel aExportModeName and
                ' aExportModeValue arrays.
                For index = 0 To aExportModeName.Length - 1 Step 1
                    If aExportModeName(index) = v Then
                        sV = aExportModeValue(index)
                        Exit For
                    End If
                Next

                cob_ExportMode.Text = ""
                cob_ExportMode.SelectedText = sV
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.RangeType") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.RangeType", FN, 4)
            Finally
                Dim sP As String = FN.ToString()

                ' Any value other than these three leaves the radio buttons as they were.
                If sP = "All" Then
                    rb_exportAll.Checked = True
                ElseIf sP = "Current" Then
                    rb_exportCurr.Checked = True
                ElseIf sP = "Exactly" Then
                    rb_exportExactly.Checked = True
                End If
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.RangeReverse") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.RangeReverse", FN, 0)
            Finally
                ' Zero unchecks the box; any non-zero value checks it.
                If FN = 0 Then
                    cb_exportReverse.Checked = False
                Else
                    cb_exportReverse.Checked = True
                End If
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If

        If StrCompare(pName, "FullUpdate") Or StrCompare(pName, "Export.Image.Background") Then
            Try
                AxCoPDFXCview1.GetProperty("Export.Image.Background", FN, 0)
            Finally
                ' If it's transparent then the SDK set "high" byte to 0
                If (Int(FN) And &HFF000000) = 0 Then
                    cb_Transparent.Checked = True
                Else
                    cb_Transparent.Checked = False
                End If
            End Try

            If Not StrCompare(pName, "FullUpdate") Then Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Calls OpenDocument with an empty name and password and zero ID and flags; any error is shown
    ''' as an HRESULT.
    ''' </summary>
    Private Sub b_OpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AxCoPDFXCview1.OpenDocument("", "", 0, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Only a confirmed choice replaces the path box; cancelling keeps the previous text.
    ''' </summary>
    Private Sub b_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Browse.Click
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            t_OpenDocFileName.Text = openFileDialog1.FileName
        End If
    End Sub


    ''' <summary>
    ''' Opens the file in the path box with the password box's text. g_nActiveDocID is not changed
    ''' here; OnPropertyChanged sets it when the control reports "Documents.Active".
    ''' </summary>
    Private Sub b_OpenDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_OpenDoc.Click
        Dim nDocID As Integer

        Try
            Dim nFlags As Integer = 0

            ' The no-UI flag is passed only when "open without UI" is ticked; otherwise the flags
            ' are 0.
            If cb_OpenWithoutUI.Checked = True Then nFlags = gc_nNoFlushBars

            AxCoPDFXCview1.OpenDocument(t_OpenDocFileName.Text, t_OpenDocPass.Text, nDocID, nFlags)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub


    Private Sub b_CloseActDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CloseActDoc.Click
        ' A negative ID means no active document, so nothing is closed.
        If g_nActiveDocID < 0 Then Exit Sub
        Try
            AxCoPDFXCview1.CloseDocument(g_nActiveDocID, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub


    Private Sub b_CloseAllDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_CloseAllDocs.Click
        Try
            AxCoPDFXCview1.CloseAllDocuments(0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Fires both when rb_SDI gains the check and when it loses it, so this one handler covers the
    ''' switch in either direction: 1 is sent for SDI and 0 otherwise.
    ''' </summary>
    Private Sub rb_SDI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_SDI.CheckedChanged
        Dim sProp As String
        Dim nSdi As Integer = 0
        Dim nCache As Integer = 0

        ' Skips changes made while the form is not shown yet, such as initial values, so they are
        ' not sent to the control.
        If Me.Visible = False Then Exit Sub

        If rb_SDI.Checked = True Then nSdi = 1
        ' The cached-changes checkbox's state goes as the last DoVerb argument, 1 when ticked and
        ' 0 otherwise.
        If cb_ChacheChanges.Checked = True Then nCache = 1

        Try
            sProp = "General.DocumentInterface"
            AxCoPDFXCview1.DoVerb(sProp, "SET", nSdi, Nothing, nCache)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Sets the application title from the text box through a DoVerb "SET". The cached-changes
    ''' checkbox is not read here.
    ''' </summary>
    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        Dim sProp = "General.ApplicationTitle"
        Dim sVal As Object = t_AppTitle.Text

        Try
            AxCoPDFXCview1.DoVerb(sProp, "SET", sVal, Nothing)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try

    End Sub

    Private Sub b_JRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_JRun.Click
        ' An empty script box does nothing and leaves the result box as it was.
        If t_Jscript.Text.Length = 0 Then Exit Sub

        Dim sResult As String = ""
        Try
            AxCoPDFXCview1.RunJavaScript(t_Jscript.Text, sResult, 0, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
        ' Runs even after a failed call. The result box then shows whatever sResult holds, which
        ' starts empty.
        t_Jresult.Text = sResult
    End Sub



    Private Sub tb_ActiveDocs_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_ActiveDocs.ValueChanged
        ' Ignores value changes made while OnPropertyChanged holds processingDoc, so syncing the
        ' form does not activate a document again.
        If processingDoc Then Exit Sub
        ' The trackbar is 1-based and document indexes are 0-based, so value 3 asks for the
        ' document at index 2.
        Dim nIndex As Integer = tb_ActiveDocs.Value - 1
        Dim nID As Integer = 0

        Try
            AxCoPDFXCview1.GetDocumentID(nIndex, nID)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try

        ' nID stays 0 if GetDocumentID threw or returned no ID, and then no activation is
        ' attempted.
        If nID <> 0 Then
            Try
                AxCoPDFXCview1.ActivateDocument(nID, 0)
            Catch ex As Exception
                ShowErrorMessage(Marshal.GetHRForException(ex))
            End Try
        End If
    End Sub


    Private Sub nud_GoToPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_GoToPage.ValueChanged
        Dim nDocID As Integer
        Dim NewPage As Integer
        Dim sProp As String

        ' Exits while the form is hidden or while OnPropertyChanged is syncing controls, so only
        ' user edits move the page.
        If Me.Visible = False Then Exit Sub
        If processingDoc Then Exit Sub

        Try
            ' A value of -1 means no document is open.
            AxCoPDFXCview1.GetActiveDocument(nDocID)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
            Exit Sub
        End Try

        If nDocID = -1 Then Exit Sub

        ' The spinner shows 1-based page numbers while Pages.Current is 0-based, so value 5 sets
        ' page index 4.
        NewPage = nud_GoToPage.Value - 1

        sProp = "Pages.Current"
        Try
            AxCoPDFXCview1.SetDocumentProperty(g_nActiveDocID, sProp, NewPage, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears ProcessOnParamChanged as soon as closing begins.
        ProcessOnParamChanged = False
    End Sub


    Private Sub cob_PagesLayout_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cob_PagesLayout.SelectedIndexChanged
        If processingDoc Then Exit Sub

        Dim nDocId As Integer = g_nActiveDocID
        If nDocId < 0 Then Exit Sub

        Dim nLayoutIndex As Integer = cob_PagesLayout.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected. Otherwise it indexes
        ' aPagesLayoutInfoValue, which stays aligned with the names Form1_Load added from
        ' aPagesLayoutInfoName.
        If nLayoutIndex < 0 Then Exit Sub

        Try
            Dim nProp As Object
            Dim sProp As Object

            nProp = aPagesLayoutInfoValue(nLayoutIndex)
            sProp = "Pages.Layout"
            AxCoPDFXCview1.SetDocumentProperty(nDocId, sProp, nProp, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub cb_SelectPagesZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SelectPagesZoom.SelectedIndexChanged
        If Me.Visible = False Then Exit Sub
        If processingDoc Then Exit Sub

        Dim nDocId As Integer = g_nActiveDocID
        If nDocId < 0 Then Exit Sub

        Dim nZoomIndex As Integer = cb_SelectPagesZoom.SelectedIndex
        If nZoomIndex < 0 Then Exit Sub

        Try
            Dim nProp As Object
            Dim sProp As String

            ' The zoom comes from the combo's text, not its index, and is converted by
            ' GetTextFromZoom before it is set as Pages.Zoom. The index check above only rules out
            ' an empty selection.
            nProp = GetTextFromZoom(cb_SelectPagesZoom.Text)
            sProp = "Pages.Zoom"
            AxCoPDFXCview1.SetDocumentProperty(nDocId, sProp, nProp, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with the cached-changes checkbox that the setters read; pressing this button sends
    ''' their queued settings to the viewer in one step.
    ''' </summary>
    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        Try
            AxCoPDFXCview1.ApplyAllCachedChanges()
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub AxCoPDFXCview1_OnEvent(ByVal sender As Object, ByVal e As AxPDFXCviewAxLib._IPDFXCviewEvents_OnEventEvent) Handles AxCoPDFXCview1.OnEvent
        ' Only events of type 1 carry a property name to sync; all other event types are ignored.
        If e.type = 1 Then
            OnPropertyChanged(e.name)
        End If
    End Sub

    ''' <summary>
    ''' Syncs the form with one property change reported by the control, or with every area when
    ''' pName is "FullUpdate". processingDoc stays True for the whole pass. g_bActiveDocChanged is
    ''' raised only in a pass where the active document switched, and it is cleared again at Done.
    ''' </summary>
    Private Sub OnPropertyChanged(ByVal pName As String)
        Dim nDocID As Integer = -1
        Dim nSubstrPos As Integer = 0
        Dim sName As String

        processingDoc = True

        ' For "FullUpdate", nDocID stays -1 and nSubstrPos stays 0, so the whole pass runs with an
        ' empty sName.
        If pName <> "FullUpdate" Then
            If StrCompare(pName, "Documents.Active") Then
                Try
                    ' Errors are ignored here, and the comparison below still runs.
                    AxCoPDFXCview1.GetActiveDocument(nDocID)
                Catch ex As Exception
                End Try
                If g_nActiveDocID <> nDocID Then
                    g_bActiveDocChanged = True
                    g_nActiveDocID = nDocID
                End If
            Else
                Try
                    ' Returns the document ID for this name and, through nSubstrPos, the offset
                    ' used below to cut out the rest of the name.
                    AxCoPDFXCview1.GetDocumentFromName(pName, nDocID, nSubstrPos)
                Catch ex As Exception
                End Try
                ' A change for a document other than the active one skips all refresh work but
                ' still resets the flags at Done. An ID of 0 or below goes on to the refresh.
                If nDocID > 0 Then
                    If nDocID <> g_nActiveDocID Then
                        GoTo Done
                    End If
                End If
            End If
        End If

        sName = ""
        ' Example: with nSubstrPos 10 and a 25-character pName, sName is the last 15 characters.
        If Not (nSubstrPos = 0) Then
            sName = pName.Substring(nSubstrPos, pName.Length - nSubstrPos)
        End If
        Dim bUpdate As Boolean = False
        Try
            ' The document section runs first and can set bUpdate to end the pass; Exit Try then
            ' skips the view, general, print, export and language sections. An exception from any
            ' section also ends the pass at that section, and the Catch drops it silently.
            OnPropertyChangedDocument(pName, sName, bUpdate)
            If bUpdate = True Then
                Exit Try
            End If

            OnPropertyChangedView(pName)
            OnPropertyChangedGeneral(pName)
            OnPropertyChangedPrint(pName)
            OnPropertyChangedExport(pName)
            OnPropertyChangedLanguage(pName)
            ' The commands list is rebuilt only on a full update.
            If (StrCompare(pName, "FullUpdate")) Then
                ReloadCommandsList()
            End If

        Catch ex As Exception
        End Try
Done:
        ' Reached on every path, including the GoTo for a non-active document, so both flags are
        ' reset after each pass.
        g_bActiveDocChanged = False

        processingDoc = False
    End Sub

    ''' <summary>
    ''' Adds one item to lv for each bar and each listed pane, reading names, visibility and IDs
    ''' through property paths built from sPrefix. For example, with an empty prefix the first bar's
    ''' name comes from "View.Bars[0].Name". Each item holds the name, the ID, the kind ("Bar" or
    ''' "Pane") and a tooltip, and is checked when Visible is non-zero. Any failed read returns at
    ''' once and keeps the items added so far.
    ''' </summary>
    Private Sub FillListView(ByRef lv As ListView, ByVal sPrefix As String)
        Dim nCount As Integer
        Dim nIndex As Integer
        Dim sName As String
        Dim sTooltip As String
        Dim vProp As Object = 0
        Dim sProp As String
        Dim sLvValue As String
        Dim sProcessed As String
        Dim lvItem As ListViewItem
        m_bSkipNotifications = True

        sProp = sPrefix + "View.Bars.Count"
        If Not TryGetProperty(sProp, vProp) Then
            Exit Sub
        End If

        ' A count of 0 or less leaves the loop body unrun.
        nCount = CType(vProp, Integer)
        For nIndex = 0 To nCount - 1
            sProcessed = "View.Bars[" + nIndex.ToString() + "]."
            sProp = sPrefix + sProcessed + "Name"

            If Not TryGetProperty(sProp, vProp) Then
                Exit Sub
            End If
            sName = CType(vProp, String)
            lvItem = New ListViewItem()
            lvItem.Text = sName

            If sName = "Tab" Then
                sTooltip = "It can be displayed if MDI mode used and at least one document is opened"
            ElseIf sName = "Promoting" Then
                sTooltip = "It can be displayed only if there are displayed any other main bar on the top"
            Else
                sTooltip = ""
            End If


            sProp = sPrefix + sProcessed + "Visible"

            If Not TryGetProperty(sProp, vProp) Then
                Exit Sub
            End If
            If vProp = 0 Then
                lvItem.Checked = False
            Else
                lvItem.Checked = True
            End If

            sProp = sPrefix + sProcessed + "ID"

            ' The bar ID is read with 4 as the extra argument and is stored as text in the ID
            ' column.
            If Not TryGetProperty(sProp, vProp, 4) Then
                Exit Sub
            End If

            sLvValue = CType(vProp, String)

            lvItem.SubItems.Add(sLvValue)
            lvItem.SubItems.Add("Bar")
            lvItem.SubItems.Add(sTooltip)
            lv.Items.Add(lvItem)
        Next nIndex
        sProp = sPrefix + "View.Panes.Count"
        If Not TryGetProperty(sProp, vProp) Then
            Exit Sub
        End If
        nCount = CType(vProp, Integer)
        For nIndex = 0 To nCount - 1
            sProcessed = "View.Panes[" + nIndex.ToString() + "]."

            sProp = sPrefix + sProcessed + "ID"

            If Not TryGetProperty(sProp, vProp) Then
                Exit Sub
            End If

            ' Only panes whose ID is 4 or more are listed; panes with lower IDs are skipped
            ' without reading their name.
            If vProp >= 4 Then
                sLvValue = CType(vProp, String)

                sProp = sPrefix + sProcessed + "Name"
                If Not TryGetProperty(sProp, vProp) Then
                    Exit Sub
                End If
                sName = CType(vProp, String)

                lvItem = New ListViewItem()
                lvItem.Text = sName

                sTooltip = ""
                sProp = sPrefix + sProcessed + "Visible"

                If Not TryGetProperty(sProp, vProp) Then
                    Exit Sub
                End If

                If vProp = 0 Then
                    lvItem.Checked = False
                Else
                    lvItem.Checked = True
                End If

                lvItem.SubItems.Add(sLvValue)
                lvItem.SubItems.Add("Pane")
                lvItem.SubItems.Add(sTooltip)
                lv.Items.Add(lvItem)
            End If
        Next nIndex
        m_bSkipNotifications = False
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo boxes are filled from the same arrays the selection handlers index, so item
        ' order must match aPagesLayoutInfoValue.
        cob_PagesLayout.Items.AddRange(aPagesLayoutInfoName)
        cb_SelectPagesZoom.Items.AddRange(aPagesZoomValue)
        cob_Language.Items.AddRange(aLangName)

        AxCoPDFXCview1.SetDevInfo("Enter your valid serial number Here", "Enter your valid DevCode Here")

        lvwColumnSorter = New ListViewColumnSorter()
        listView1.ListViewItemSorter = lvwColumnSorter
        ' An empty prefix makes every path start at "View.".
        FillListView(ListView_View1, "")

        ' Ends with a full sync so every section shows the control's current state before the user
        ' acts.
        OnPropertyChanged("FullUpdate")
    End Sub

    Private Sub cb_EnableAllAccel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_EnableAllAccel.CheckedChanged
        Try
            Dim sProp As String
            Dim vVal As Object
            Dim nCache As Integer
            Dim bValue As Boolean

            ' Checked maps to 1 and unchecked to 0 before SetProperty is called.
            nCache = 0
            If cb_ChacheChanges.Checked = True Then nCache = 1

            sProp = "General.AllowAllAccelerators"
            bValue = cb_EnableAllAccel.Checked
            vVal = 0

            If bValue Then vVal = 1

            ' nCache adds 1 when changes are to be cached until ApplyAllCachedChanges.
            AxCoPDFXCview1.SetProperty(sProp, vVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub


    Private Sub b_PrintDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_PrintDlg.Click
        ' Passes flag 0, unlike b_Print, which writes the print properties first and then passes
        ' 2.
        If g_nActiveDocID < 0 Then Exit Sub

        Try
            AxCoPDFXCview1.PrintDocument(g_nActiveDocID, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub b_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Print.Click
        Dim nDocID As Integer = g_nActiveDocID
        ' Stops when no document is active, before any Print property is changed.
        If nDocID < 0 Then Exit Sub

        Dim nCache = 0

        If cb_ChacheChanges.Checked = True Then nCache = 1

        ' Each of the four settings is written in its own Try with an empty Catch. A rejected
        ' setting is skipped silently, and the others and the print call still go ahead.
        Try
            Dim sProp As String
            Dim sVal As String

            sProp = "Print.RangeType"
            sVal = ""


            ' If no range radio button is checked, an empty string is sent as the range type.
            If rb_printAll.Checked = True Then
                sVal = "All"
            ElseIf rb_printCurr.Checked = True Then
                sVal = "Current"
            ElseIf rb_printExactly.Checked = True Then
                sVal = "Exactly"
            End If

            AxCoPDFXCview1.SetProperty(sProp, sVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
        End Try

        Try
            Dim sProp As String
            Dim sVal As Object

            sProp = "Print.RangeText"
            sVal = t_printExactly.Text

            AxCoPDFXCview1.SetProperty(sProp, sVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
        End Try

        Try
            Dim sProp As String
            Dim vVal As Object

            sProp = "Print.RangeReverse"
            If cb_printReverse.Checked = True Then
                vVal = 1
            Else
                vVal = 0
            End If

            AxCoPDFXCview1.SetProperty(sProp, vVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
        End Try

        Try
            Dim sProp As String
            Dim vVal As Object

            sProp = "Print.AsGrayscale"
            If cb_printGrayscale.Checked = True Then
                vVal = 1
            Else
                vVal = 0
            End If

            AxCoPDFXCview1.SetProperty(sProp, vVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
        End Try

        ' Only the print call itself reports errors to the user.
        Try
            AxCoPDFXCview1.PrintDocument(nDocID, 2)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the accelerator setting: the checkbox becomes 1 or 0 and is written with the
    ''' cache flag when the cached-changes box is ticked.
    ''' </summary>
    Private Sub cb_DenyContext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_DenyContext.CheckedChanged
        Try
            Dim sProp As String
            Dim vVal As Object
            Dim nCache As Integer
            Dim bValue As Boolean

            nCache = 0
            If cb_ChacheChanges.Checked = True Then nCache = 1

            sProp = "General.DenyAllContextMenus"
            bValue = cb_DenyContext.Checked
            vVal = 0

            If bValue Then vVal = 1

            AxCoPDFXCview1.SetProperty(sProp, vVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    ''' <summary>
    ''' Same 1-or-0 pattern with the cache flag, applied to the export-denial setting.
    ''' </summary>
    Private Sub cb_DenyExport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_DenyExport.CheckedChanged
        Try
            Dim sProp As String
            Dim vVal As Object
            Dim nCache As Integer
            Dim bValue As Boolean

            nCache = 0
            If cb_ChacheChanges.Checked = True Then nCache = 1

            sProp = "General.DenyAllExportOperations"
            bValue = cb_DenyExport.Checked
            vVal = 0

            If bValue Then vVal = 1

            AxCoPDFXCview1.SetProperty(sProp, vVal, gc_nFlushCacheNormal Or nCache)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub btn_ShowExportDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ShowExportDialog.Click
        ' Guarded like printing, and flag 0 is passed to ExportDocument.
        If g_nActiveDocID < 0 Then Exit Sub
        Try
            AxCoPDFXCview1.ExportDocument(g_nActiveDocID, 0)
        Catch ex As Exception
            ShowErrorMessage(Marshal.GetHRForException(ex))
        End Try
    End Sub

    Private Sub b_exportBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exportBrowse.Click
        ' Only an OK result replaces the destination; cancelling keeps the old path.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            t_exportDestination.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class
