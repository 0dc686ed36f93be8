<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form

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

	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.BRun = New System.Windows.Forms.Button()
		Me.TBResult = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.TBText = New System.Windows.Forms.TextBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.groupBox1 = New System.Windows.Forms.GroupBox()
		Me.BBrowseSource = New System.Windows.Forms.Button()
		Me.TBSourceFileName = New System.Windows.Forms.TextBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
		Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.groupBox1.SuspendLayout()
		CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BRun
		'
		Me.BRun.Location = New System.Drawing.Point(251, 296)
		Me.BRun.Name = "BRun"
		Me.BRun.Size = New System.Drawing.Size(75, 23)
		Me.BRun.TabIndex = 19
		Me.BRun.Text = "Run"
		Me.BRun.UseVisualStyleBackColor = True
		'
		'TBResult
		'
		Me.TBResult.Location = New System.Drawing.Point(12, 344)
		Me.TBResult.Multiline = True
		Me.TBResult.Name = "TBResult"
		Me.TBResult.Size = New System.Drawing.Size(322, 200)
		Me.TBResult.TabIndex = 18
		'
		'label3
		'
		Me.label3.AutoSize = True
		Me.label3.Location = New System.Drawing.Point(15, 328)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(157, 13)
		Me.label3.TabIndex = 17
		Me.label3.Text = "Result of Java Script executing:"
		'
		'TBText
		'
		Me.TBText.Location = New System.Drawing.Point(12, 123)
		Me.TBText.Multiline = True
		Me.TBText.Name = "TBText"
		Me.TBText.Size = New System.Drawing.Size(322, 161)
		Me.TBText.TabIndex = 16
		'
		'label2
		'
		Me.label2.AutoSize = True
		Me.label2.Location = New System.Drawing.Point(12, 106)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(123, 13)
		Me.label2.TabIndex = 15
		Me.label2.Text = "Enter text of Java Script:"
		'
		'groupBox1
		'
		Me.groupBox1.Controls.Add(Me.BBrowseSource)
		Me.groupBox1.Controls.Add(Me.TBSourceFileName)
		Me.groupBox1.Controls.Add(Me.label1)
		Me.groupBox1.Location = New System.Drawing.Point(12, 12)
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.Size = New System.Drawing.Size(322, 72)
		Me.groupBox1.TabIndex = 14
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
		'AxCoPDFXCview1
		'
		Me.AxCoPDFXCview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.AxCoPDFXCview1.Enabled = True
		Me.AxCoPDFXCview1.Location = New System.Drawing.Point(340, 12)
		Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
		Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxCoPDFXCview1.Size = New System.Drawing.Size(390, 531)
		Me.AxCoPDFXCview1.TabIndex = 20
		'
		'openFileDialog1
		'
		Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(742, 555)
		Me.Controls.Add(Me.AxCoPDFXCview1)
		Me.Controls.Add(Me.BRun)
		Me.Controls.Add(Me.TBResult)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.TBText)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.groupBox1)
		Me.Name = "Form1"
		Me.Text = "VB.NET: JavaScript Demo"
		Me.groupBox1.ResumeLayout(False)
		Me.groupBox1.PerformLayout()
		CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub

	Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
	Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
	Private WithEvents BRun As System.Windows.Forms.Button
	Private WithEvents TBResult As System.Windows.Forms.TextBox
	Private WithEvents label3 As System.Windows.Forms.Label
	Private WithEvents TBText As System.Windows.Forms.TextBox
	Private WithEvents label2 As System.Windows.Forms.Label
	Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
	Private WithEvents BBrowseSource As System.Windows.Forms.Button
	Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
	Private WithEvents label1 As System.Windows.Forms.Label
End Class
