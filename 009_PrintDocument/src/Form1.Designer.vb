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
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.l_PrinterName = New System.Windows.Forms.Label()
        Me.b_Print = New System.Windows.Forms.Button()
        Me.cb_printGrayscale = New System.Windows.Forms.CheckBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.cb_printReverse = New System.Windows.Forms.CheckBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.t_printExactly = New System.Windows.Forms.TextBox()
        Me.rb_printExactly = New System.Windows.Forms.RadioButton()
        Me.rb_printCurr = New System.Windows.Forms.RadioButton()
        Me.rb_printAll = New System.Windows.Forms.RadioButton()
        Me.b_PrintDlg = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.BBrowseSource = New System.Windows.Forms.Button()
        Me.TBSourceFileName = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
        Me.groupBox5.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.l_PrinterName)
        Me.groupBox5.Controls.Add(Me.b_Print)
        Me.groupBox5.Controls.Add(Me.cb_printGrayscale)
        Me.groupBox5.Controls.Add(Me.label18)
        Me.groupBox5.Controls.Add(Me.groupBox6)
        Me.groupBox5.Location = New System.Drawing.Point(12, 137)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(322, 272)
        Me.groupBox5.TabIndex = 2
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Print Options:"
        '
        'l_PrinterName
        '
        Me.l_PrinterName.AutoSize = True
        Me.l_PrinterName.Location = New System.Drawing.Point(85, 24)
        Me.l_PrinterName.Name = "l_PrinterName"
        Me.l_PrinterName.Size = New System.Drawing.Size(73, 13)
        Me.l_PrinterName.TabIndex = 0
        Me.l_PrinterName.Text = "l_PrinterName"
        '
        'b_Print
        '
        Me.b_Print.Location = New System.Drawing.Point(174, 239)
        Me.b_Print.Name = "b_Print"
        Me.b_Print.Size = New System.Drawing.Size(141, 23)
        Me.b_Print.TabIndex = 2
        Me.b_Print.Text = "Apply and Print..."
        Me.b_Print.UseVisualStyleBackColor = True
        '
        'cb_printGrayscale
        '
        Me.cb_printGrayscale.AutoSize = True
        Me.cb_printGrayscale.Location = New System.Drawing.Point(15, 245)
        Me.cb_printGrayscale.Name = "cb_printGrayscale"
        Me.cb_printGrayscale.Size = New System.Drawing.Size(111, 17)
        Me.cb_printGrayscale.TabIndex = 1
        Me.cb_printGrayscale.Text = "Print as Grayscale"
        Me.cb_printGrayscale.UseVisualStyleBackColor = True
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(7, 24)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(77, 13)
        Me.label18.TabIndex = 3
        Me.label18.Text = "Current Printer:"
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.cb_printReverse)
        Me.groupBox6.Controls.Add(Me.label19)
        Me.groupBox6.Controls.Add(Me.t_printExactly)
        Me.groupBox6.Controls.Add(Me.rb_printExactly)
        Me.groupBox6.Controls.Add(Me.rb_printCurr)
        Me.groupBox6.Controls.Add(Me.rb_printAll)
        Me.groupBox6.Location = New System.Drawing.Point(6, 50)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(309, 170)
        Me.groupBox6.TabIndex = 4
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Pages Range:"
        '
        'cb_printReverse
        '
        Me.cb_printReverse.AutoSize = True
        Me.cb_printReverse.Location = New System.Drawing.Point(210, 143)
        Me.cb_printReverse.Name = "cb_printReverse"
        Me.cb_printReverse.Size = New System.Drawing.Size(93, 17)
        Me.cb_printReverse.TabIndex = 4
        Me.cb_printReverse.Text = "Reverse order"
        Me.cb_printReverse.UseVisualStyleBackColor = True
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Location = New System.Drawing.Point(67, 88)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(221, 39)
        Me.label19.TabIndex = 5
        Me.label19.Text = "Type page numbers and/or page ranges" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "separated by commas counting from the " & _
            "start" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the document. For example, type 1, 3, 5-12"
        '
        't_printExactly
        '
        Me.t_printExactly.Location = New System.Drawing.Point(70, 65)
        Me.t_printExactly.Name = "t_printExactly"
        Me.t_printExactly.Size = New System.Drawing.Size(189, 20)
        Me.t_printExactly.TabIndex = 3
        '
        'rb_printExactly
        '
        Me.rb_printExactly.AutoSize = True
        Me.rb_printExactly.Location = New System.Drawing.Point(6, 65)
        Me.rb_printExactly.Name = "rb_printExactly"
        Me.rb_printExactly.Size = New System.Drawing.Size(58, 17)
        Me.rb_printExactly.TabIndex = 2
        Me.rb_printExactly.TabStop = True
        Me.rb_printExactly.Text = "Pages:"
        Me.rb_printExactly.UseVisualStyleBackColor = True
        '
        'rb_printCurr
        '
        Me.rb_printCurr.AutoSize = True
        Me.rb_printCurr.Location = New System.Drawing.Point(6, 42)
        Me.rb_printCurr.Name = "rb_printCurr"
        Me.rb_printCurr.Size = New System.Drawing.Size(87, 17)
        Me.rb_printCurr.TabIndex = 1
        Me.rb_printCurr.TabStop = True
        Me.rb_printCurr.Text = "Current Page"
        Me.rb_printCurr.UseVisualStyleBackColor = True
        '
        'rb_printAll
        '
        Me.rb_printAll.AutoSize = True
        Me.rb_printAll.Checked = True
        Me.rb_printAll.Location = New System.Drawing.Point(6, 19)
        Me.rb_printAll.Name = "rb_printAll"
        Me.rb_printAll.Size = New System.Drawing.Size(36, 17)
        Me.rb_printAll.TabIndex = 0
        Me.rb_printAll.TabStop = True
        Me.rb_printAll.Text = "All"
        Me.rb_printAll.UseVisualStyleBackColor = True
        '
        'b_PrintDlg
        '
        Me.b_PrintDlg.Location = New System.Drawing.Point(193, 105)
        Me.b_PrintDlg.Name = "b_PrintDlg"
        Me.b_PrintDlg.Size = New System.Drawing.Size(141, 26)
        Me.b_PrintDlg.TabIndex = 1
        Me.b_PrintDlg.Text = "Show Print Dialog..."
        Me.b_PrintDlg.UseVisualStyleBackColor = True
        '
        'groupBox1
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
        'BBrowseSource
        '
        Me.BBrowseSource.Location = New System.Drawing.Point(240, 39)
        Me.BBrowseSource.Name = "BBrowseSource"
        Me.BBrowseSource.Size = New System.Drawing.Size(75, 23)
        Me.BBrowseSource.TabIndex = 1
        Me.BBrowseSource.Text = "Browse..."
        Me.BBrowseSource.UseVisualStyleBackColor = True
        '
        'TBSourceFileName
        '
        Me.TBSourceFileName.Location = New System.Drawing.Point(9, 40)
        Me.TBSourceFileName.Name = "TBSourceFileName"
        Me.TBSourceFileName.ReadOnly = True
        Me.TBSourceFileName.Size = New System.Drawing.Size(223, 20)
        Me.TBSourceFileName.TabIndex = 0
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(6, 23)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(238, 13)
        Me.label1.TabIndex = 2
        Me.label1.Text = "Source File Name or valid URL (PDF Document):"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(340, 12)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(390, 531)
        Me.AxCoPDFXCview1.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 555)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.b_PrintDlg)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "Form1"
        Me.Text = "VB.NET: PrintDocument Demo"
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents l_PrinterName As System.Windows.Forms.Label
    Private WithEvents b_Print As System.Windows.Forms.Button
    Private WithEvents cb_printGrayscale As System.Windows.Forms.CheckBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents cb_printReverse As System.Windows.Forms.CheckBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents t_printExactly As System.Windows.Forms.TextBox
    Private WithEvents rb_printExactly As System.Windows.Forms.RadioButton
    Private WithEvents rb_printCurr As System.Windows.Forms.RadioButton
    Private WithEvents rb_printAll As System.Windows.Forms.RadioButton
    Private WithEvents b_PrintDlg As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents BBrowseSource As System.Windows.Forms.Button
    Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview

End Class
