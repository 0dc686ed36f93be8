' A plain stand-in for the viewer ActiveX control, not the control: the plain dialog that takes the
' place of its print, export and go-to-page dialogs.
Namespace AxPDFXCviewAxLib

    Friend Class ViewerDialog
        Inherits Form

        Private ReadOnly m_Box As New TextBox With {.Width = 260}

        Private Sub New(ByVal sTitle As String, ByVal sPrompt As String, ByVal bText As Boolean)
            Text = sTitle
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
            AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
            Dim panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(8)}
            panel.Controls.Add(New Label With {.Text = sPrompt, .AutoSize = True})
            If bText Then panel.Controls.Add(m_Box)
            Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            buttons.Controls.Add(ok)
            buttons.Controls.Add(cancel)
            panel.Controls.Add(buttons)
            Controls.Add(panel)
            AcceptButton = ok
            CancelButton = cancel
        End Sub

        ''' <summary>Shows the prompt; gives the typed text (or "" without a text box), Nothing when cancelled.</summary>
        Friend Shared Function Ask(ByVal owner As IWin32Window, ByVal sTitle As String, ByVal sPrompt As String, Optional ByVal bText As Boolean = True) As String
            Using dlg As New ViewerDialog(sTitle, sPrompt, bText)
                If dlg.ShowDialog(owner) <> DialogResult.OK Then Return Nothing
                Return dlg.m_Box.Text
            End Using
        End Function
    End Class
End Namespace
