<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.comboBox1 = New System.Windows.Forms.ComboBox()
        Me.bHighltight = New System.Windows.Forms.Button()
        Me.bSelection = New System.Windows.Forms.Button()
        Me.bOpen = New System.Windows.Forms.Button()
        Me.bGetAllText = New System.Windows.Forms.Button()
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'comboBox1
        '
        Me.comboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox1.FormattingEnabled = True
        Me.comboBox1.Items.AddRange(New Object() {"Highlight", "StrikeOut", "Underline"})
        Me.comboBox1.Location = New System.Drawing.Point(346, 14)
        Me.comboBox1.Name = "comboBox1"
        Me.comboBox1.Size = New System.Drawing.Size(94, 21)
        Me.comboBox1.TabIndex = 11
        '
        'bHighltight
        '
        Me.bHighltight.Location = New System.Drawing.Point(234, 12)
        Me.bHighltight.Name = "bHighltight"
        Me.bHighltight.Size = New System.Drawing.Size(106, 23)
        Me.bHighltight.TabIndex = 10
        Me.bHighltight.Text = "Highlight next word"
        Me.bHighltight.UseVisualStyleBackColor = True
        '
        'bSelection
        '
        Me.bSelection.Location = New System.Drawing.Point(122, 12)
        Me.bSelection.Name = "bSelection"
        Me.bSelection.Size = New System.Drawing.Size(106, 23)
        Me.bSelection.TabIndex = 9
        Me.bSelection.Text = "Select next word"
        Me.bSelection.UseVisualStyleBackColor = True
        '
        'bOpen
        '
        Me.bOpen.Location = New System.Drawing.Point(12, 12)
        Me.bOpen.Name = "bOpen"
        Me.bOpen.Size = New System.Drawing.Size(104, 23)
        Me.bOpen.TabIndex = 8
        Me.bOpen.Text = "Open Document"
        Me.bOpen.UseVisualStyleBackColor = True
        '
        'bGetAllText
        '
        Me.bGetAllText.Location = New System.Drawing.Point(446, 12)
        Me.bGetAllText.Name = "bGetAllText"
        Me.bGetAllText.Size = New System.Drawing.Size(75, 23)
        Me.bGetAllText.TabIndex = 7
        Me.bGetAllText.Text = "Extract Text"
        Me.bGetAllText.UseVisualStyleBackColor = True
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(12, 41)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(515, 312)
        Me.AxCoPDFXCview1.TabIndex = 12
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 365)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Controls.Add(Me.comboBox1)
        Me.Controls.Add(Me.bHighltight)
        Me.Controls.Add(Me.bSelection)
        Me.Controls.Add(Me.bOpen)
        Me.Controls.Add(Me.bGetAllText)
        Me.Name = "Form1"
        Me.Text = "PDFXChange viewer - Text operations"
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents comboBox1 As System.Windows.Forms.ComboBox
    Private WithEvents bHighltight As System.Windows.Forms.Button
    Private WithEvents bSelection As System.Windows.Forms.Button
    Private WithEvents bOpen As System.Windows.Forms.Button
    Private WithEvents bGetAllText As System.Windows.Forms.Button
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
