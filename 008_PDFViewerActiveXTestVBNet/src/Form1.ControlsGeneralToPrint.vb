' Declares the controls of Form1, a Windows Forms window, as private WithEvents fields, so that
' handlers elsewhere in the partial class can attach to them through Handles clauses. The fields
' hold only references. Each stays Nothing until other code creates and assigns the control, so
' any handler or code that reads a field must run after that assignment. Because the fields are
' WithEvents, assigning a new control to one moves its Handles-bound handlers from the old control
' to the new one.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handlers bind to this field, not to a particular control, so replacing the control keeps its
    ''' Click handlers attached.
    ''' </summary>
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents cb_ChacheChanges As System.Windows.Forms.CheckBox
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents cb_EnableAllAccel As System.Windows.Forms.CheckBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons exclude each other only among siblings in the same container, so the container
    ''' these two are added to decides whether choosing one clears the other.
    ''' </summary>
    Private WithEvents rb_MDI As System.Windows.Forms.RadioButton
    Private WithEvents rb_SDI As System.Windows.Forms.RadioButton
    Private WithEvents t_AppTitle As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents t_Creator As System.Windows.Forms.TextBox
    Private WithEvents t_Producer As System.Windows.Forms.TextBox
    Private WithEvents t_Keywords As System.Windows.Forms.TextBox
    Private WithEvents t_Subject As System.Windows.Forms.TextBox
    Private WithEvents t_Author As System.Windows.Forms.TextBox
    Private WithEvents t_Title As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 when nothing is selected, so code reading it must handle
    ''' that case before using the index.
    ''' </summary>
    Private WithEvents cb_SelectPagesZoom As System.Windows.Forms.ComboBox
    Private WithEvents cob_PagesLayout As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum and Maximum, so it needs a conversion
    ''' before it can be used as an integer.
    ''' </summary>
    Private WithEvents nud_GoToPage As System.Windows.Forms.NumericUpDown
    Private WithEvents l_CurrentPage As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents l_PagesCount As System.Windows.Forms.Label
    Private WithEvents l_Version As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents l_FileName As System.Windows.Forms.Label
    Private WithEvents l_ID As System.Windows.Forms.Label
    Private WithEvents l_totalOpened As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning TrackBar.Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so the
    ''' range has to be updated before the value.
    ''' </summary>
    Private WithEvents tb_ActiveDocs As System.Windows.Forms.TrackBar
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents cb_OpenWithoutUI As System.Windows.Forms.CheckBox
    Private WithEvents b_CloseAllDocs As System.Windows.Forms.Button
    Private WithEvents b_CloseActDoc As System.Windows.Forms.Button
    Private WithEvents t_OpenDocPass As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents b_OpenDoc As System.Windows.Forms.Button
    Private WithEvents b_Browse As System.Windows.Forms.Button
    Private WithEvents t_OpenDocFileName As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents tabPage3 As System.Windows.Forms.TabPage
    Private WithEvents tabPage4 As System.Windows.Forms.TabPage
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents t_Jresult As System.Windows.Forms.TextBox
    Private WithEvents b_JRun As System.Windows.Forms.Button
    Private WithEvents t_Jscript As System.Windows.Forms.TextBox
    ''' <summary>
    ''' OpenFileDialog is a component, not a control. Its FileName is meaningful only after
    ''' ShowDialog returns DialogResult.OK.
    ''' </summary>
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents tabPage5 As System.Windows.Forms.TabPage
    Private WithEvents l_pFileName As System.Windows.Forms.Label
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents l_PrinterName As System.Windows.Forms.Label
    Private WithEvents b_Print As System.Windows.Forms.Button
    Private WithEvents cb_printGrayscale As System.Windows.Forms.CheckBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents cb_printReverse As System.Windows.Forms.CheckBox
    Private WithEvents label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TextBox imposes no format on its Text, so any code that reads it gets an unchecked
    ''' string that may be empty.
    ''' </summary>
    Private WithEvents t_printExactly As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These three radio buttons follow the same container rule as rb_MDI and rb_SDI for whether
    ''' they exclude each other.
    ''' </summary>
    Private WithEvents rb_printExactly As System.Windows.Forms.RadioButton
    Private WithEvents rb_printCurr As System.Windows.Forms.RadioButton
    Private WithEvents rb_printAll As System.Windows.Forms.RadioButton
End Class
