' Declares the control fields of the Form1 window for export options, a command list and a
' load/save panel, each typed to a Windows Forms control and marked WithEvents. Because of
' WithEvents, a Form1 method whose Handles clause names one of these fields is bound to that
' control's events. Assigning a different control to the field moves the binding to the new
' instance. Each field holds Nothing until code assigns it, so no handler fires before then.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents b_PrintDlg As System.Windows.Forms.Button
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents cb_DenyExport As System.Windows.Forms.CheckBox
    Private WithEvents cb_DenyContext As System.Windows.Forms.CheckBox
    Private WithEvents tabPage6 As System.Windows.Forms.TabPage
    Private WithEvents groupBox8 As System.Windows.Forms.GroupBox
    Private WithEvents cb_Transparent As System.Windows.Forms.CheckBox
    Private WithEvents b_ApplyAndExport As System.Windows.Forms.Button
    Private WithEvents label28 As System.Windows.Forms.Label
    Private WithEvents t_exportFileName As System.Windows.Forms.TextBox
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents b_exportBrowse As System.Windows.Forms.Button
    Private WithEvents t_exportDestination As System.Windows.Forms.TextBox
    Private WithEvents label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its prefix, cb_exportExactly is a GroupBox, not a CheckBox, so it has no Checked
    ''' state to read.
    ''' </summary>
    Private WithEvents cb_exportExactly As System.Windows.Forms.GroupBox
    Private WithEvents cb_exportReverse As System.Windows.Forms.CheckBox
    Private WithEvents label25 As System.Windows.Forms.Label
    Private WithEvents t_exportExactly As System.Windows.Forms.TextBox
    Private WithEvents rb_exportExactly As System.Windows.Forms.RadioButton
    Private WithEvents rb_exportCurr As System.Windows.Forms.RadioButton
    Private WithEvents rb_exportAll As System.Windows.Forms.RadioButton
    Private WithEvents label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three ComboBoxes report SelectedIndex as -1 while nothing is chosen, so code reading
    ''' them must allow for that case.
    ''' </summary>
    Private WithEvents cob_Resolution As System.Windows.Forms.ComboBox
    Private WithEvents cob_ExportMode As System.Windows.Forms.ComboBox
    Private WithEvents cob_ImageType As System.Windows.Forms.ComboBox
    Private WithEvents label23 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents btn_ShowExportDialog As System.Windows.Forms.Button
    Private WithEvents radioButton1 As System.Windows.Forms.RadioButton
    Private WithEvents l_pFileNameExp As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents cob_Language As System.Windows.Forms.ComboBox
    Private WithEvents cb_DenyProgressDisplaying As System.Windows.Forms.CheckBox
    Private WithEvents tabPage8 As System.Windows.Forms.TabPage
    Private WithEvents b_CommandTurnOnOff As System.Windows.Forms.Button
    Private WithEvents l_CommandsListC As System.Windows.Forms.Label
    Private WithEvents b_CommandsRefresh As System.Windows.Forms.Button
    ''' <summary>
    ''' The four ColumnHeader fields below only appear as columns once they are added to this
    ''' ListView's Columns collection. Their order there sets the column order.
    ''' </summary>
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_State As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_Name As System.Windows.Forms.ColumnHeader
    Private WithEvents ch_AdobeName As System.Windows.Forms.ColumnHeader
    Private WithEvents b_CommandExecute As System.Windows.Forms.Button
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
    ''' <summary>
    ''' If rb_IOFile and rb_IORegistry share a parent container and keep the default AutoCheck,
    ''' checking one clears the other, so at most one of them is checked.
    ''' </summary>
    Private WithEvents rb_IOFile As System.Windows.Forms.RadioButton
    Private WithEvents rb_IORegistry As System.Windows.Forms.RadioButton
    Private WithEvents label30 As System.Windows.Forms.Label
    Private WithEvents b_saveStream As System.Windows.Forms.Button
End Class
