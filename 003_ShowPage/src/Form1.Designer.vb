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
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.NUDGoToPage = New System.Windows.Forms.NumericUpDown
        Me.BGoToPage = New System.Windows.Forms.Button
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.BRunGoTo = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.BBrowseSource = New System.Windows.Forms.Button
        Me.TBSourceFileName = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.groupBox2.SuspendLayout()
        CType(Me.NUDGoToPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.NUDGoToPage)
        Me.groupBox2.Controls.Add(Me.BGoToPage)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Controls.Add(Me.label3)
        Me.groupBox2.Controls.Add(Me.BRunGoTo)
        Me.groupBox2.Controls.Add(Me.label2)
        Me.groupBox2.Location = New System.Drawing.Point(12, 110)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(322, 137)
        Me.groupBox2.TabIndex = 9
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Go to page variants:"
        '
        'NUDGoToPage
        '
        Me.NUDGoToPage.Location = New System.Drawing.Point(89, 105)
        Me.NUDGoToPage.Name = "NUDGoToPage"
        Me.NUDGoToPage.Size = New System.Drawing.Size(69, 20)
        Me.NUDGoToPage.TabIndex = 6
        '
        'BGoToPage
        '
        Me.BGoToPage.Location = New System.Drawing.Point(167, 103)
        Me.BGoToPage.Name = "BGoToPage"
        Me.BGoToPage.Size = New System.Drawing.Size(75, 23)
        Me.BGoToPage.TabIndex = 5
        Me.BGoToPage.Text = "Go"
        Me.BGoToPage.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(23, 107)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(64, 13)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Go to Page:"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(9, 78)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(279, 13)
        Me.label3.TabIndex = 2
        Me.label3.Text = "2. Change document property ""Document.Pages.Current"""
        '
        'BRunGoTo
        '
        Me.BRunGoTo.Location = New System.Drawing.Point(23, 39)
        Me.BRunGoTo.Name = "BRunGoTo"
        Me.BRunGoTo.Size = New System.Drawing.Size(75, 23)
        Me.BRunGoTo.TabIndex = 1
        Me.BRunGoTo.Text = "Run"
        Me.BRunGoTo.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(7, 20)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(156, 13)
        Me.label2.TabIndex = 0
        Me.label2.Text = "1. Run ""GoToPage"" command:"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.BBrowseSource)
        Me.groupBox1.Controls.Add(Me.TBSourceFileName)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(12, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(322, 72)
        Me.groupBox1.TabIndex = 8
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
        Me.AxCoPDFXCview1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(340, 12)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(383, 532)
        Me.AxCoPDFXCview1.TabIndex = 10
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 556)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "Form1"
        Me.Text = "VB.NET: ShowPage Demo"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.NUDGoToPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents NUDGoToPage As System.Windows.Forms.NumericUpDown
    Private WithEvents BGoToPage As System.Windows.Forms.Button
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents BRunGoTo As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents BBrowseSource As System.Windows.Forms.Button
    Private WithEvents TBSourceFileName As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
