<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso (components IsNot Nothing) Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	#Region "Windows Form Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.groupBox8 = New System.Windows.Forms.GroupBox()
		Me.cb_Transparent = New System.Windows.Forms.CheckBox()
		Me.b_ApplyAndExport = New System.Windows.Forms.Button()
		Me.label28 = New System.Windows.Forms.Label()
		Me.t_exportFileName = New System.Windows.Forms.TextBox()
		Me.label27 = New System.Windows.Forms.Label()
		Me.b_exportBrowse = New System.Windows.Forms.Button()
		Me.t_exportDestination = New System.Windows.Forms.TextBox()
		Me.label26 = New System.Windows.Forms.Label()
		Me.cb_exportExactly = New System.Windows.Forms.GroupBox()
		Me.cb_exportReverse = New System.Windows.Forms.CheckBox()
		Me.label25 = New System.Windows.Forms.Label()
		Me.t_exportExactly = New System.Windows.Forms.TextBox()
		Me.rb_exportExactly = New System.Windows.Forms.RadioButton()
		Me.rb_exportCurr = New System.Windows.Forms.RadioButton()
		Me.rb_exportAll = New System.Windows.Forms.RadioButton()
		Me.label24 = New System.Windows.Forms.Label()
		Me.cob_Resolution = New System.Windows.Forms.ComboBox()
		Me.cob_ExportMode = New System.Windows.Forms.ComboBox()
		Me.cob_ImageType = New System.Windows.Forms.ComboBox()
		Me.label23 = New System.Windows.Forms.Label()
		Me.label22 = New System.Windows.Forms.Label()
		Me.groupBox1 = New System.Windows.Forms.GroupBox()
		Me.BBrowseSource = New System.Windows.Forms.Button()
		Me.TBSourceFileName = New System.Windows.Forms.TextBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
		Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
		Me.groupBox8.SuspendLayout()
		Me.cb_exportExactly.SuspendLayout()
		Me.groupBox1.SuspendLayout()
		CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		' groupBox8
		' 
		Me.groupBox8.Controls.Add(Me.cb_Transparent)
		Me.groupBox8.Controls.Add(Me.b_ApplyAndExport)
		Me.groupBox8.Controls.Add(Me.label28)
		Me.groupBox8.Controls.Add(Me.t_exportFileName)
		Me.groupBox8.Controls.Add(Me.label27)
		Me.groupBox8.Controls.Add(Me.b_exportBrowse)
		Me.groupBox8.Controls.Add(Me.t_exportDestination)
		Me.groupBox8.Controls.Add(Me.label26)
		Me.groupBox8.Controls.Add(Me.cb_exportExactly)
		Me.groupBox8.Controls.Add(Me.label24)
		Me.groupBox8.Controls.Add(Me.cob_Resolution)
		Me.groupBox8.Controls.Add(Me.cob_ExportMode)
		Me.groupBox8.Controls.Add(Me.cob_ImageType)
		Me.groupBox8.Controls.Add(Me.label23)
		Me.groupBox8.Controls.Add(Me.label22)
		Me.groupBox8.Location = New System.Drawing.Point(12, 99)
		Me.groupBox8.Name = "groupBox8"
		Me.groupBox8.Size = New System.Drawing.Size(322, 461)
		Me.groupBox8.TabIndex = 1
		Me.groupBox8.TabStop = False
		Me.groupBox8.Text = "Direct Export Options:"
		' 
		' cb_Transparent
		' 
		Me.cb_Transparent.AutoSize = True
		Me.cb_Transparent.Location = New System.Drawing.Point(71, 72)
		Me.cb_Transparent.Name = "cb_Transparent"
		Me.cb_Transparent.Size = New System.Drawing.Size(172, 17)
		Me.cb_Transparent.TabIndex = 3
		Me.cb_Transparent.Text = "Transparent Page Background"
		Me.cb_Transparent.UseVisualStyleBackColor = True
		' 
		' b_ApplyAndExport
		' 
		Me.b_ApplyAndExport.Location = New System.Drawing.Point(194, 427)
		Me.b_ApplyAndExport.Name = "b_ApplyAndExport"
		Me.b_ApplyAndExport.Size = New System.Drawing.Size(121, 25)
		Me.b_ApplyAndExport.TabIndex = 7
		Me.b_ApplyAndExport.Text = "Apply and Export..."
		Me.b_ApplyAndExport.UseVisualStyleBackColor = True
		' 
		' label28
		' 
		Me.label28.AutoSize = True
		Me.label28.Location = New System.Drawing.Point(6, 361)
		Me.label28.Name = "label28"
		Me.label28.Size = New System.Drawing.Size(300, 52)
		Me.label28.TabIndex = 13
		Me.label28.Text = "Type a destination file name and/or specify any name creation" & vbCr & vbLf & "macros. For" & " example, type:" & vbCr & vbLf & "Image_<File Name>_<Page Numb" & "er>." & vbCr & vbLf & "Look also to original export-dialo" & "g for other macros.."
		' 
		' t_exportFileName
		' 
		Me.t_exportFileName.Location = New System.Drawing.Point(9, 334)
		Me.t_exportFileName.Name = "t_exportFileName"
		Me.t_exportFileName.Size = New System.Drawing.Size(306, 20)
		Me.t_exportFileName.TabIndex = 6
		' 
		' label27
		' 
		Me.label27.AutoSize = True
		Me.label27.Location = New System.Drawing.Point(10, 316)
		Me.label27.Name = "label27"
		Me.label27.Size = New System.Drawing.Size(113, 13)
		Me.label27.TabIndex = 12
		Me.label27.Text = "Destination File Name:"
		' 
		' b_exportBrowse
		' 
		Me.b_exportBrowse.Location = New System.Drawing.Point(249, 282)
		Me.b_exportBrowse.Name = "b_exportBrowse"
		Me.b_exportBrowse.Size = New System.Drawing.Size(66, 23)
		Me.b_exportBrowse.TabIndex = 5
		Me.b_exportBrowse.Text = "Browse..."
		Me.b_exportBrowse.UseVisualStyleBackColor = True
		' 
		' t_exportDestination
		' 
		Me.t_exportDestination.Location = New System.Drawing.Point(9, 284)
		Me.t_exportDestination.Name = "t_exportDestination"
		Me.t_exportDestination.ReadOnly = True
		Me.t_exportDestination.Size = New System.Drawing.Size(234, 20)
		Me.t_exportDestination.TabIndex = 4
		' 
		' label26
		' 
		Me.label26.AutoSize = True
		Me.label26.Location = New System.Drawing.Point(9, 268)
		Me.label26.Name = "label26"
		Me.label26.Size = New System.Drawing.Size(95, 13)
		Me.label26.TabIndex = 11
		Me.label26.Text = "Destination Folder:"
		' 
		' cb_exportExactly
		' 
		Me.cb_exportExactly.Controls.Add(Me.cb_exportReverse)
		Me.cb_exportExactly.Controls.Add(Me.label25)
		Me.cb_exportExactly.Controls.Add(Me.t_exportExactly)
		Me.cb_exportExactly.Controls.Add(Me.rb_exportExactly)
		Me.cb_exportExactly.Controls.Add(Me.rb_exportCurr)
		Me.cb_exportExactly.Controls.Add(Me.rb_exportAll)
		Me.cb_exportExactly.Location = New System.Drawing.Point(12, 93)
		Me.cb_exportExactly.Name = "cb_exportExactly"
		Me.cb_exportExactly.Size = New System.Drawing.Size(303, 160)
		Me.cb_exportExactly.TabIndex = 10
		Me.cb_exportExactly.TabStop = False
		Me.cb_exportExactly.Text = "Pages Range:"
		' 
		' cb_exportReverse
		' 
		Me.cb_exportReverse.AutoSize = True
		Me.cb_exportReverse.Location = New System.Drawing.Point(204, 135)
		Me.cb_exportReverse.Name = "cb_exportReverse"
		Me.cb_exportReverse.Size = New System.Drawing.Size(93, 17)
		Me.cb_exportReverse.TabIndex = 4
		Me.cb_exportReverse.Text = "Reverse order"
		Me.cb_exportReverse.UseVisualStyleBackColor = True
		' 
		' label25
		' 
		Me.label25.AutoSize = True
		Me.label25.Location = New System.Drawing.Point(67, 88)
		Me.label25.Name = "label25"
		Me.label25.Size = New System.Drawing.Size(230, 39)
		Me.label25.TabIndex = 5
		Me.label25.Text = "Type page numbers and/or page ranges" & vbCr & vbLf & "separated by commas counting from" & " the start of" & vbCr & vbLf & "the document. For example, type 1, 3, 5-12"
		' 
		' t_exportExactly
		' 
		Me.t_exportExactly.Location = New System.Drawing.Point(70, 65)
		Me.t_exportExactly.Name = "t_exportExactly"
		Me.t_exportExactly.Size = New System.Drawing.Size(206, 20)
		Me.t_exportExactly.TabIndex = 3
		' 
		' rb_exportExactly
		' 
		Me.rb_exportExactly.AutoSize = True
		Me.rb_exportExactly.Location = New System.Drawing.Point(6, 65)
		Me.rb_exportExactly.Name = "rb_exportExactly"
		Me.rb_exportExactly.Size = New System.Drawing.Size(58, 17)
		Me.rb_exportExactly.TabIndex = 2
		Me.rb_exportExactly.Text = "Pages:"
		Me.rb_exportExactly.UseVisualStyleBackColor = True
		' 
		' rb_exportCurr
		' 
		Me.rb_exportCurr.AutoSize = True
		Me.rb_exportCurr.Location = New System.Drawing.Point(6, 42)
		Me.rb_exportCurr.Name = "rb_exportCurr"
		Me.rb_exportCurr.Size = New System.Drawing.Size(87, 17)
		Me.rb_exportCurr.TabIndex = 1
		Me.rb_exportCurr.Text = "Current Page"
		Me.rb_exportCurr.UseVisualStyleBackColor = True
		' 
		' rb_exportAll
		' 
		Me.rb_exportAll.AutoSize = True
		Me.rb_exportAll.Checked = True
		Me.rb_exportAll.Location = New System.Drawing.Point(6, 19)
		Me.rb_exportAll.Name = "rb_exportAll"
		Me.rb_exportAll.Size = New System.Drawing.Size(36, 17)
		Me.rb_exportAll.TabIndex = 0
		Me.rb_exportAll.TabStop = True
		Me.rb_exportAll.Text = "All"
		Me.rb_exportAll.UseVisualStyleBackColor = True
		' 
		' label24
		' 
		Me.label24.AutoSize = True
		Me.label24.Location = New System.Drawing.Point(294, 26)
		Me.label24.Name = "label24"
		Me.label24.Size = New System.Drawing.Size(21, 13)
		Me.label24.TabIndex = 14
		Me.label24.Text = "dpi"
		' 
		' cob_Resolution
		' 
		Me.cob_Resolution.FormattingEnabled = True
		Me.cob_Resolution.Items.AddRange(New Object() {"72", "96", "100", "150", "300", "400", "600", "1200", "2400"})
		Me.cob_Resolution.Location = New System.Drawing.Point(240, 23)
		Me.cob_Resolution.Name = "cob_Resolution"
		Me.cob_Resolution.Size = New System.Drawing.Size(54, 21)
		Me.cob_Resolution.TabIndex = 1
		' 
		' cob_ExportMode
		' 
		Me.cob_ExportMode.FormattingEnabled = True
		Me.cob_ExportMode.Items.AddRange(New Object() {"Place all pages to one multi-paged image file", "Place each page range to different multi-paged image file", "Place each page to different image file"})
		Me.cob_ExportMode.Location = New System.Drawing.Point(71, 45)
		Me.cob_ExportMode.Name = "cob_ExportMode"
		Me.cob_ExportMode.Size = New System.Drawing.Size(223, 21)
		Me.cob_ExportMode.TabIndex = 2
		' 
		' cob_ImageType
		' 
		Me.cob_ImageType.FormattingEnabled = True
		Me.cob_ImageType.Items.AddRange(New Object() {"BMP - Windows Bitmap", "PNG - Portable Network Graphic", "GIF - Compuserve GIF", "PBM - Portable Bitmap", "PGM - Portable Graymap", "PPM - Portable Pixelmap", "JBIG2 - Joint Bi-level Image experts Group v2", "JPEG2000 - JPEG 2000", "JPEG - Joint Photographic Experts Group", "WBMP - Wireless Mono Bitmap", "JNG - JPEG Network Graphic", "PCX - PC Paintbrush File Format", "DCX - Multipage PCX", "TGA - Truevision Targa", "TIFF - Tag Image File Format"})
		Me.cob_ImageType.Location = New System.Drawing.Point(71, 23)
		Me.cob_ImageType.Name = "cob_ImageType"
		Me.cob_ImageType.Size = New System.Drawing.Size(161, 21)
		Me.cob_ImageType.TabIndex = 0
		' 
		' label23
		' 
		Me.label23.AutoSize = True
		Me.label23.Location = New System.Drawing.Point(6, 48)
		Me.label23.Name = "label23"
		Me.label23.Size = New System.Drawing.Size(67, 13)
		Me.label23.TabIndex = 9
		Me.label23.Text = "Expot Mode:"
		' 
		' label22
		' 
		Me.label22.AutoSize = True
		Me.label22.Location = New System.Drawing.Point(6, 26)
		Me.label22.Name = "label22"
		Me.label22.Size = New System.Drawing.Size(66, 13)
		Me.label22.TabIndex = 8
		Me.label22.Text = "Image Type:"
		' 
		' groupBox1
		' 
		Me.groupBox1.Controls.Add(Me.BBrowseSource)
		Me.groupBox1.Controls.Add(Me.TBSourceFileName)
		Me.groupBox1.Controls.Add(Me.label1)
		Me.groupBox1.Location = New System.Drawing.Point(12, 12)
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.Size = New System.Drawing.Size(322, 72)
		Me.groupBox1.TabIndex = 0
		Me.groupBox1.TabStop = False
		Me.groupBox1.Text = "Open Document"
		' 
		' BBrowseSource
		' 
		Me.BBrowseSource.Location = New System.Drawing.Point(240, 39)
		Me.BBrowseSource.Name = "BBrowseSource"
		Me.BBrowseSource.Size = New System.Drawing.Size(75, 23)
		Me.BBrowseSource.TabIndex = 1
		Me.BBrowseSource.Text = "Browse..."
		Me.BBrowseSource.UseVisualStyleBackColor = True
		' 
		' TBSourceFileName
		' 
		Me.TBSourceFileName.Location = New System.Drawing.Point(9, 40)
		Me.TBSourceFileName.Name = "TBSourceFileName"
		Me.TBSourceFileName.ReadOnly = True
		Me.TBSourceFileName.Size = New System.Drawing.Size(223, 20)
		Me.TBSourceFileName.TabIndex = 0
		' 
		' label1
		' 
		Me.label1.AutoSize = True
		Me.label1.Location = New System.Drawing.Point(6, 23)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(238, 13)
		Me.label1.TabIndex = 2
		Me.label1.Text = "Source File Name or valid URL (PDF Document):"
		' 
		' AxCoPDFXCview1
		' 
		Me.AxCoPDFXCview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.AxCoPDFXCview1.Enabled = True
		Me.AxCoPDFXCview1.Location = New System.Drawing.Point(340, 12)
		Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
		Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxCoPDFXCview1.Size = New System.Drawing.Size(416, 547)
		Me.AxCoPDFXCview1.TabIndex = 2
		' 
		' openFileDialog1
		' 
		Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
		' 
		' Form1
		' 
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(768, 571)
		Me.Controls.Add(Me.AxCoPDFXCview1)
		Me.Controls.Add(Me.groupBox8)
		Me.Controls.Add(Me.groupBox1)
		Me.Name = "Form1"
		Me.Text = "VB.NET: ExportDocumentToImages Demo"
		Me.groupBox8.ResumeLayout(False)
		Me.groupBox8.PerformLayout()
		Me.cb_exportExactly.ResumeLayout(False)
		Me.cb_exportExactly.PerformLayout()
		Me.groupBox1.ResumeLayout(False)
		Me.groupBox1.PerformLayout()
		CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	#End Region
	Private WithEvents groupBox8 As System.Windows.Forms.GroupBox
	Private WithEvents cb_Transparent As System.Windows.Forms.CheckBox
	Private WithEvents b_ApplyAndExport As System.Windows.Forms.Button
	Private WithEvents label28 As System.Windows.Forms.Label
	Private WithEvents t_exportFileName As System.Windows.Forms.TextBox
	Private WithEvents label27 As System.Windows.Forms.Label
	Private WithEvents b_exportBrowse As System.Windows.Forms.Button
	Private WithEvents t_exportDestination As System.Windows.Forms.TextBox
	Private WithEvents label26 As System.Windows.Forms.Label
	Private WithEvents cb_exportExactly As System.Windows.Forms.GroupBox
	Private WithEvents cb_exportReverse As System.Windows.Forms.CheckBox
	Private WithEvents label25 As System.Windows.Forms.Label
	Private WithEvents t_exportExactly As System.Windows.Forms.TextBox
	Private WithEvents rb_exportExactly As System.Windows.Forms.RadioButton
	Private WithEvents rb_exportCurr As System.Windows.Forms.RadioButton
	Private WithEvents rb_exportAll As System.Windows.Forms.RadioButton
	Private WithEvents label24 As System.Windows.Forms.Label
	Private WithEvents cob_Resolution As System.Windows.Forms.ComboBox
	Private WithEvents cob_ExportMode As System.Windows.Forms.ComboBox
	Private WithEvents cob_ImageType As System.Windows.Forms.ComboBox
	Private WithEvents label23 As System.Windows.Forms.Label
	Private WithEvents label22 As System.Windows.Forms.Label
	Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
	Private WithEvents BBrowseSource As System.Windows.Forms.Button
	Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
	Private WithEvents label1 As System.Windows.Forms.Label
	Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview

	Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
	Private WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
