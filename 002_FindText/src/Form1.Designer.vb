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
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview
        Me.BShowFindBar = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.BBrowseSource = New System.Windows.Forms.Button
        Me.TBSourceFileName = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.BFind = New System.Windows.Forms.Button
        Me.TBFindText = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(340, 12)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(376, 524)
        Me.AxCoPDFXCview1.TabIndex = 0
        '
        'BShowFindBar
        '
        Me.BShowFindBar.Location = New System.Drawing.Point(12, 153)
        Me.BShowFindBar.Name = "BShowFindBar"
        Me.BShowFindBar.Size = New System.Drawing.Size(118, 23)
        Me.BShowFindBar.TabIndex = 15
        Me.BShowFindBar.Text = "Show 'Find' bar"
        Me.BShowFindBar.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.BBrowseSource)
        Me.groupBox1.Controls.Add(Me.TBSourceFileName)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(12, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(322, 72)
        Me.groupBox1.TabIndex = 13
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Open Document"
        '
        'BBrowseSource
        '
        Me.BBrowseSource.Location = New System.Drawing.Point(240, 39)
        Me.BBrowseSource.Name = "BBrowseSource"
        Me.BBrowseSource.Size = New System.Drawing.Size(75, 23)
        Me.BBrowseSource.TabIndex = 2
        Me.BBrowseSource.Text = "Browse..."
        Me.BBrowseSource.UseVisualStyleBackColor = True
        '
        'TBSourceFileName
        '
        Me.TBSourceFileName.Location = New System.Drawing.Point(9, 40)
        Me.TBSourceFileName.Name = "TBSourceFileName"
        Me.TBSourceFileName.ReadOnly = True
        Me.TBSourceFileName.Size = New System.Drawing.Size(223, 20)
        Me.TBSourceFileName.TabIndex = 1
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(6, 23)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(238, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Source File Name or valid URL (PDF Document):"
        '
        'BFind
        '
        Me.BFind.Location = New System.Drawing.Point(252, 98)
        Me.BFind.Name = "BFind"
        Me.BFind.Size = New System.Drawing.Size(75, 23)
        Me.BFind.TabIndex = 12
        Me.BFind.Text = "Find"
        Me.BFind.UseVisualStyleBackColor = True
        '
        'TBFindText
        '
        Me.TBFindText.Location = New System.Drawing.Point(61, 99)
        Me.TBFindText.Name = "TBFindText"
        Me.TBFindText.Size = New System.Drawing.Size(183, 20)
        Me.TBFindText.TabIndex = 11
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(9, 102)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(50, 13)
        Me.label2.TabIndex = 10
        Me.label2.Text = "Find text:"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(12, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(322, 2)
        Me.Label3.TabIndex = 16
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 548)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BShowFindBar)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.BFind)
        Me.Controls.Add(Me.TBFindText)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Name = "Form1"
        Me.Text = "VB.NET: FindText Demo"
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Private WithEvents BShowFindBar As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents BBrowseSource As System.Windows.Forms.Button
    Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents BFind As System.Windows.Forms.Button
    Private WithEvents TBFindText As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
