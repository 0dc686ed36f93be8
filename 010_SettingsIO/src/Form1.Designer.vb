<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.b_IOSave = New System.Windows.Forms.Button()
        Me.b_IOLoad = New System.Windows.Forms.Button()
        Me.b_ioBrowse2 = New System.Windows.Forms.Button()
        Me.b_ioBrowse1 = New System.Windows.Forms.Button()
        Me.t_ioFileDst = New System.Windows.Forms.TextBox()
        Me.t_ioFileSrc = New System.Windows.Forms.TextBox()
        Me.t_ioRegDst = New System.Windows.Forms.TextBox()
        Me.t_ioRegSrc = New System.Windows.Forms.TextBox()
        Me.label33 = New System.Windows.Forms.Label()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label32 = New System.Windows.Forms.Label()
        Me.label31 = New System.Windows.Forms.Label()
        Me.rb_IOFile = New System.Windows.Forms.RadioButton()
        Me.rb_IORegistry = New System.Windows.Forms.RadioButton()
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.BBrowseSource = New System.Windows.Forms.Button()
        Me.TBSourceFileName = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.b_IOSave)
        Me.groupBox2.Controls.Add(Me.b_IOLoad)
        Me.groupBox2.Controls.Add(Me.b_ioBrowse2)
        Me.groupBox2.Controls.Add(Me.b_ioBrowse1)
        Me.groupBox2.Controls.Add(Me.t_ioFileDst)
        Me.groupBox2.Controls.Add(Me.t_ioFileSrc)
        Me.groupBox2.Controls.Add(Me.t_ioRegDst)
        Me.groupBox2.Controls.Add(Me.t_ioRegSrc)
        Me.groupBox2.Controls.Add(Me.label33)
        Me.groupBox2.Controls.Add(Me.label34)
        Me.groupBox2.Controls.Add(Me.label32)
        Me.groupBox2.Controls.Add(Me.label31)
        Me.groupBox2.Controls.Add(Me.rb_IOFile)
        Me.groupBox2.Controls.Add(Me.rb_IORegistry)
        Me.groupBox2.Controls.Add(Me.label2)
        Me.groupBox2.Location = New System.Drawing.Point(12, 101)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(322, 343)
        Me.groupBox2.TabIndex = 11
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Settings IO"
        '
        'b_IOSave
        '
        Me.b_IOSave.Location = New System.Drawing.Point(217, 310)
        Me.b_IOSave.Name = "b_IOSave"
        Me.b_IOSave.Size = New System.Drawing.Size(97, 23)
        Me.b_IOSave.TabIndex = 26
        Me.b_IOSave.Text = "Save Settings"
        Me.b_IOSave.UseVisualStyleBackColor = True
        '
        'b_IOLoad
        '
        Me.b_IOLoad.Location = New System.Drawing.Point(104, 310)
        Me.b_IOLoad.Name = "b_IOLoad"
        Me.b_IOLoad.Size = New System.Drawing.Size(97, 23)
        Me.b_IOLoad.TabIndex = 25
        Me.b_IOLoad.Text = "Load Settings"
        Me.b_IOLoad.UseVisualStyleBackColor = True
        '
        'b_ioBrowse2
        '
        Me.b_ioBrowse2.Enabled = False
        Me.b_ioBrowse2.Location = New System.Drawing.Point(238, 261)
        Me.b_ioBrowse2.Name = "b_ioBrowse2"
        Me.b_ioBrowse2.Size = New System.Drawing.Size(75, 23)
        Me.b_ioBrowse2.TabIndex = 24
        Me.b_ioBrowse2.Text = "Browse..."
        Me.b_ioBrowse2.UseVisualStyleBackColor = True
        '
        'b_ioBrowse1
        '
        Me.b_ioBrowse1.Enabled = False
        Me.b_ioBrowse1.Location = New System.Drawing.Point(240, 222)
        Me.b_ioBrowse1.Name = "b_ioBrowse1"
        Me.b_ioBrowse1.Size = New System.Drawing.Size(75, 23)
        Me.b_ioBrowse1.TabIndex = 23
        Me.b_ioBrowse1.Text = "Browse..."
        Me.b_ioBrowse1.UseVisualStyleBackColor = True
        '
        't_ioFileDst
        '
        Me.t_ioFileDst.Enabled = False
        Me.t_ioFileDst.Location = New System.Drawing.Point(31, 263)
        Me.t_ioFileDst.Name = "t_ioFileDst"
        Me.t_ioFileDst.Size = New System.Drawing.Size(201, 20)
        Me.t_ioFileDst.TabIndex = 22
        Me.t_ioFileDst.Text = "C:\MyApp\CtrlSettings.dat"
        '
        't_ioFileSrc
        '
        Me.t_ioFileSrc.Enabled = False
        Me.t_ioFileSrc.Location = New System.Drawing.Point(32, 224)
        Me.t_ioFileSrc.Name = "t_ioFileSrc"
        Me.t_ioFileSrc.Size = New System.Drawing.Size(200, 20)
        Me.t_ioFileSrc.TabIndex = 21
        Me.t_ioFileSrc.Text = "C:\MyApp\CtrlSettings.dat"
        '
        't_ioRegDst
        '
        Me.t_ioRegDst.Location = New System.Drawing.Point(31, 147)
        Me.t_ioRegDst.Name = "t_ioRegDst"
        Me.t_ioRegDst.Size = New System.Drawing.Size(284, 20)
        Me.t_ioRegDst.TabIndex = 20
        Me.t_ioRegDst.Text = "HKCU\Software\MyApp\CtrlSettings"
        '
        't_ioRegSrc
        '
        Me.t_ioRegSrc.Location = New System.Drawing.Point(32, 108)
        Me.t_ioRegSrc.Name = "t_ioRegSrc"
        Me.t_ioRegSrc.Size = New System.Drawing.Size(283, 20)
        Me.t_ioRegSrc.TabIndex = 19
        Me.t_ioRegSrc.Text = "HKCU\Software\MyApp\CtrlSettings"
        '
        'label33
        '
        Me.label33.AutoSize = True
        Me.label33.Location = New System.Drawing.Point(29, 247)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(63, 13)
        Me.label33.TabIndex = 18
        Me.label33.Text = "Destination:"
        '
        'label34
        '
        Me.label34.AutoSize = True
        Me.label34.Location = New System.Drawing.Point(29, 208)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(44, 13)
        Me.label34.TabIndex = 17
        Me.label34.Text = "Source:"
        '
        'label32
        '
        Me.label32.AutoSize = True
        Me.label32.Location = New System.Drawing.Point(29, 131)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(63, 13)
        Me.label32.TabIndex = 16
        Me.label32.Text = "Destination:"
        '
        'label31
        '
        Me.label31.AutoSize = True
        Me.label31.Location = New System.Drawing.Point(29, 92)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(44, 13)
        Me.label31.TabIndex = 15
        Me.label31.Text = "Source:"
        '
        'rb_IOFile
        '
        Me.rb_IOFile.AutoSize = True
        Me.rb_IOFile.Location = New System.Drawing.Point(9, 188)
        Me.rb_IOFile.Name = "rb_IOFile"
        Me.rb_IOFile.Size = New System.Drawing.Size(63, 17)
        Me.rb_IOFile.TabIndex = 14
        Me.rb_IOFile.Text = "Use File"
        Me.rb_IOFile.UseVisualStyleBackColor = True
        '
        'rb_IORegistry
        '
        Me.rb_IORegistry.AutoSize = True
        Me.rb_IORegistry.Checked = True
        Me.rb_IORegistry.Location = New System.Drawing.Point(9, 72)
        Me.rb_IORegistry.Name = "rb_IORegistry"
        Me.rb_IORegistry.Size = New System.Drawing.Size(85, 17)
        Me.rb_IORegistry.TabIndex = 13
        Me.rb_IORegistry.TabStop = True
        Me.rb_IORegistry.Text = "Use Registry"
        Me.rb_IORegistry.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(7, 20)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(293, 39)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Please specify source/destination for settings of the control." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The specified sour" & _
    "ce/destination name can be a name of file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or name of registry key."
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.BBrowseSource)
        Me.groupBox1.Controls.Add(Me.TBSourceFileName)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(12, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(322, 72)
        Me.groupBox1.TabIndex = 10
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
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(372, 546)
        Me.AxCoPDFXCview1.TabIndex = 12
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 570)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "Form1"
        Me.Text = "VB.NET: SettingsIO Demo"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents b_IOSave As System.Windows.Forms.Button
    Private WithEvents b_IOLoad As System.Windows.Forms.Button
    Private WithEvents b_ioBrowse2 As System.Windows.Forms.Button
    Private WithEvents b_ioBrowse1 As System.Windows.Forms.Button
    Private WithEvents t_ioFileDst As System.Windows.Forms.TextBox
    Private WithEvents t_ioFileSrc As System.Windows.Forms.TextBox
    Private WithEvents t_ioRegDst As System.Windows.Forms.TextBox
    Private WithEvents t_ioRegSrc As System.Windows.Forms.TextBox
    Private WithEvents label33 As System.Windows.Forms.Label
    Private WithEvents label34 As System.Windows.Forms.Label
    Private WithEvents label32 As System.Windows.Forms.Label
    Private WithEvents label31 As System.Windows.Forms.Label
    Private WithEvents rb_IOFile As System.Windows.Forms.RadioButton
    Private WithEvents rb_IORegistry As System.Windows.Forms.RadioButton
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents BBrowseSource As System.Windows.Forms.Button
    Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
