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
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.groupBox9 = New System.Windows.Forms.GroupBox()
        Me.e_FindTextPrm = New System.Windows.Forms.TextBox()
        Me.lbl_FindText = New System.Windows.Forms.Label()
        Me.b_CommandTurnOnOff = New System.Windows.Forms.Button()
        Me.b_CommandExecute = New System.Windows.Forms.Button()
        Me.b_CommandsRefresh = New System.Windows.Forms.Button()
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.ch_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_State = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Title = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_AdobeName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cb_HideUnnamed = New System.Windows.Forms.CheckBox()
        Me.l_CommandsListC = New System.Windows.Forms.Label()
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview()
        Me.groupBox9.SuspendLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.e_FindTextPrm)
        Me.groupBox9.Controls.Add(Me.lbl_FindText)
        Me.groupBox9.Location = New System.Drawing.Point(11, 506)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Size = New System.Drawing.Size(383, 52)
        Me.groupBox9.TabIndex = 22
        Me.groupBox9.TabStop = False
        Me.groupBox9.Text = "Parameters:"
        '
        'e_FindTextPrm
        '
        Me.e_FindTextPrm.Location = New System.Drawing.Point(66, 19)
        Me.e_FindTextPrm.Name = "e_FindTextPrm"
        Me.e_FindTextPrm.Size = New System.Drawing.Size(311, 20)
        Me.e_FindTextPrm.TabIndex = 6
        Me.e_FindTextPrm.Visible = False
        '
        'lbl_FindText
        '
        Me.lbl_FindText.AutoSize = True
        Me.lbl_FindText.Location = New System.Drawing.Point(6, 22)
        Me.lbl_FindText.Name = "lbl_FindText"
        Me.lbl_FindText.Size = New System.Drawing.Size(54, 13)
        Me.lbl_FindText.TabIndex = 0
        Me.lbl_FindText.Text = "Find Text:"
        Me.lbl_FindText.Visible = False
        '
        'b_CommandTurnOnOff
        '
        Me.b_CommandTurnOnOff.Enabled = False
        Me.b_CommandTurnOnOff.Location = New System.Drawing.Point(107, 477)
        Me.b_CommandTurnOnOff.Name = "b_CommandTurnOnOff"
        Me.b_CommandTurnOnOff.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandTurnOnOff.TabIndex = 21
        Me.b_CommandTurnOnOff.Text = "Turn On/Off"
        Me.b_CommandTurnOnOff.UseVisualStyleBackColor = True
        '
        'b_CommandExecute
        '
        Me.b_CommandExecute.Enabled = False
        Me.b_CommandExecute.Location = New System.Drawing.Point(12, 477)
        Me.b_CommandExecute.Name = "b_CommandExecute"
        Me.b_CommandExecute.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandExecute.TabIndex = 20
        Me.b_CommandExecute.Text = "Execute"
        Me.b_CommandExecute.UseVisualStyleBackColor = True
        '
        'b_CommandsRefresh
        '
        Me.b_CommandsRefresh.Location = New System.Drawing.Point(305, 477)
        Me.b_CommandsRefresh.Name = "b_CommandsRefresh"
        Me.b_CommandsRefresh.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandsRefresh.TabIndex = 19
        Me.b_CommandsRefresh.Text = "Refresh List"
        Me.b_CommandsRefresh.UseVisualStyleBackColor = True
        '
        'listView1
        '
        Me.listView1.AutoArrange = False
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ID, Me.ch_State, Me.ch_Name, Me.ch_Title, Me.ch_AdobeName})
        Me.listView1.FullRowSelect = True
        Me.listView1.Location = New System.Drawing.Point(12, 29)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(382, 435)
        Me.listView1.TabIndex = 18
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'ch_ID
        '
        Me.ch_ID.Text = "ID"
        Me.ch_ID.Width = 50
        '
        'ch_State
        '
        Me.ch_State.Text = "State"
        '
        'ch_Name
        '
        Me.ch_Name.Text = "Name"
        Me.ch_Name.Width = 140
        '
        'ch_Title
        '
        Me.ch_Title.Text = "Title"
        Me.ch_Title.Width = 140
        '
        'ch_AdobeName
        '
        Me.ch_AdobeName.Text = "Adobe Name"
        Me.ch_AdobeName.Width = 100
        '
        'cb_HideUnnamed
        '
        Me.cb_HideUnnamed.AutoSize = True
        Me.cb_HideUnnamed.Location = New System.Drawing.Point(297, 12)
        Me.cb_HideUnnamed.Name = "cb_HideUnnamed"
        Me.cb_HideUnnamed.Size = New System.Drawing.Size(97, 17)
        Me.cb_HideUnnamed.TabIndex = 17
        Me.cb_HideUnnamed.Text = "Hide Unnamed"
        Me.cb_HideUnnamed.UseVisualStyleBackColor = True
        '
        'l_CommandsListC
        '
        Me.l_CommandsListC.AutoSize = True
        Me.l_CommandsListC.Location = New System.Drawing.Point(11, 12)
        Me.l_CommandsListC.Name = "l_CommandsListC"
        Me.l_CommandsListC.Size = New System.Drawing.Size(128, 13)
        Me.l_CommandsListC.TabIndex = 16
        Me.l_CommandsListC.Text = "Supported commands list:"
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(400, 12)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(377, 546)
        Me.AxCoPDFXCview1.TabIndex = 23
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 568)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Controls.Add(Me.groupBox9)
        Me.Controls.Add(Me.b_CommandTurnOnOff)
        Me.Controls.Add(Me.b_CommandExecute)
        Me.Controls.Add(Me.b_CommandsRefresh)
        Me.Controls.Add(Me.listView1)
        Me.Controls.Add(Me.cb_HideUnnamed)
        Me.Controls.Add(Me.l_CommandsListC)
        Me.Name = "Form1"
        Me.Text = "VB.NET: Commands Demo"
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Private WithEvents e_FindTextPrm As System.Windows.Forms.TextBox
    Private WithEvents lbl_FindText As System.Windows.Forms.Label
    Private WithEvents b_CommandTurnOnOff As System.Windows.Forms.Button
    Private WithEvents b_CommandExecute As System.Windows.Forms.Button
    Private WithEvents b_CommandsRefresh As System.Windows.Forms.Button
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_State As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Name As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Title As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_AdobeName As System.Windows.Forms.ColumnHeader
    Private WithEvents cb_HideUnnamed As System.Windows.Forms.CheckBox
    Private WithEvents l_CommandsListC As System.Windows.Forms.Label
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview

End Class
