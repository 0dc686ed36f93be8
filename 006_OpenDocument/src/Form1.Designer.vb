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
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonBrowseControl = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonBrowseSource = New System.Windows.Forms.Button()
        Me.TextBoxSourceFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonCloseActiveDocument = New System.Windows.Forms.Button()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(370, 12)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(386, 530)
        Me.AxCoPDFXCview1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonBrowseControl)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxPassword)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ButtonBrowseSource)
        Me.GroupBox1.Controls.Add(Me.TextBoxSourceFileName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(351, 170)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Open document"
        '
        'ButtonBrowseControl
        '
        Me.ButtonBrowseControl.Location = New System.Drawing.Point(10, 135)
        Me.ButtonBrowseControl.Name = "ButtonBrowseControl"
        Me.ButtonBrowseControl.Size = New System.Drawing.Size(129, 23)
        Me.ButtonBrowseControl.TabIndex = 7
        Me.ButtonBrowseControl.Text = "Show Open Dialog..."
        Me.ButtonBrowseControl.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Simplest method for open document:"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(10, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(335, 2)
        Me.Label3.TabIndex = 5
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Location = New System.Drawing.Point(101, 67)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(163, 20)
        Me.TextBoxPassword.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Open password:"
        '
        'ButtonBrowseSource
        '
        Me.ButtonBrowseSource.Location = New System.Drawing.Point(270, 38)
        Me.ButtonBrowseSource.Name = "ButtonBrowseSource"
        Me.ButtonBrowseSource.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowseSource.TabIndex = 2
        Me.ButtonBrowseSource.Text = "Browse..."
        Me.ButtonBrowseSource.UseVisualStyleBackColor = True
        '
        'TextBoxSourceFileName
        '
        Me.TextBoxSourceFileName.Location = New System.Drawing.Point(10, 40)
        Me.TextBoxSourceFileName.Name = "TextBoxSourceFileName"
        Me.TextBoxSourceFileName.ReadOnly = True
        Me.TextBoxSourceFileName.Size = New System.Drawing.Size(254, 20)
        Me.TextBoxSourceFileName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Source File Name or valid URL (PDF Document):"
        '
        'ButtonCloseActiveDocument
        '
        Me.ButtonCloseActiveDocument.Location = New System.Drawing.Point(204, 200)
        Me.ButtonCloseActiveDocument.Name = "ButtonCloseActiveDocument"
        Me.ButtonCloseActiveDocument.Size = New System.Drawing.Size(160, 23)
        Me.ButtonCloseActiveDocument.TabIndex = 2
        Me.ButtonCloseActiveDocument.Text = "Close active document"
        Me.ButtonCloseActiveDocument.UseVisualStyleBackColor = True
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 554)
        Me.Controls.Add(Me.ButtonCloseActiveDocument)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Name = "Form1"
        Me.Text = "VB.NET: OpenDocument Demo"
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonBrowseSource As System.Windows.Forms.Button
    Friend WithEvents TextBoxSourceFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowseControl As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonCloseActiveDocument As System.Windows.Forms.Button
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
