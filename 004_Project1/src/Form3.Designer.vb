Partial Class Form3
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Combo4_5 As System.Windows.Forms.ComboBox
	Public WithEvents Combo4_4 As System.Windows.Forms.ComboBox
	Public WithEvents Combo4_3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo4_2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo4_1 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_5 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_4 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_1 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_5 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_4 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_1 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_5 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_4 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_3 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_1 As System.Windows.Forms.ComboBox
	Public WithEvents Check9_5 As System.Windows.Forms.CheckBox
	Public WithEvents Check9_4 As System.Windows.Forms.CheckBox
	Public WithEvents Check9_3 As System.Windows.Forms.CheckBox
	Public WithEvents Check9_2 As System.Windows.Forms.CheckBox
	Public WithEvents Check9_1 As System.Windows.Forms.CheckBox
	Public WithEvents Combo4_0 As System.Windows.Forms.ComboBox
	Public WithEvents Combo3_0 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2_0 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1_0 As System.Windows.Forms.ComboBox
	Public WithEvents Check9_0 As System.Windows.Forms.CheckBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Option1_3 As System.Windows.Forms.RadioButton
	Public WithEvents Option1_2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Check8_5 As System.Windows.Forms.CheckBox
	Public WithEvents Check8_4 As System.Windows.Forms.CheckBox
	Public WithEvents Check8_3 As System.Windows.Forms.CheckBox
	Public WithEvents Check8_2 As System.Windows.Forms.CheckBox
	Public WithEvents Check8_1 As System.Windows.Forms.CheckBox
	Public WithEvents Check8_0 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_5 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_4 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_3 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_2 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_1 As System.Windows.Forms.CheckBox
	Public WithEvents Check7_0 As System.Windows.Forms.CheckBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1_5 As System.Windows.Forms.TextBox
	Public WithEvents Text1_4 As System.Windows.Forms.TextBox
	Public WithEvents Text1_3 As System.Windows.Forms.TextBox
	Public WithEvents Text1_2 As System.Windows.Forms.TextBox
	Public WithEvents Text1_1 As System.Windows.Forms.TextBox
	Public WithEvents Check6 As System.Windows.Forms.CheckBox
	Public WithEvents Check5 As System.Windows.Forms.CheckBox
	Public WithEvents Command4_5 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command4_4 As System.Windows.Forms.Button
	Public WithEvents Command4_3 As System.Windows.Forms.Button
	Public WithEvents Command4_2 As System.Windows.Forms.Button
	Public WithEvents Command4_1 As System.Windows.Forms.Button
	Public WithEvents Command4_0 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Check4 As System.Windows.Forms.CheckBox
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Text1_0 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents MenuFileExit As System.Windows.Forms.MenuItem
	Public WithEvents MenuFile As System.Windows.Forms.MenuItem
	Public WithEvents MenuHelpIndex As System.Windows.Forms.MenuItem
	Public WithEvents MenuHelpIni As System.Windows.Forms.MenuItem
	Public WithEvents MenuHelpVer As System.Windows.Forms.MenuItem
	Public WithEvents MenuHelp As System.Windows.Forms.MenuItem
	Public MainMenu1 As System.Windows.Forms.MainMenu
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Combo4_5 = New System.Windows.Forms.ComboBox()
        Me.Combo4_4 = New System.Windows.Forms.ComboBox()
        Me.Combo4_3 = New System.Windows.Forms.ComboBox()
        Me.Combo4_2 = New System.Windows.Forms.ComboBox()
        Me.Combo4_1 = New System.Windows.Forms.ComboBox()
        Me.Combo3_5 = New System.Windows.Forms.ComboBox()
        Me.Combo3_4 = New System.Windows.Forms.ComboBox()
        Me.Combo3_3 = New System.Windows.Forms.ComboBox()
        Me.Combo3_2 = New System.Windows.Forms.ComboBox()
        Me.Combo3_1 = New System.Windows.Forms.ComboBox()
        Me.Combo2_5 = New System.Windows.Forms.ComboBox()
        Me.Combo2_4 = New System.Windows.Forms.ComboBox()
        Me.Combo2_3 = New System.Windows.Forms.ComboBox()
        Me.Combo2_2 = New System.Windows.Forms.ComboBox()
        Me.Combo2_1 = New System.Windows.Forms.ComboBox()
        Me.Combo1_5 = New System.Windows.Forms.ComboBox()
        Me.Combo1_4 = New System.Windows.Forms.ComboBox()
        Me.Combo1_3 = New System.Windows.Forms.ComboBox()
        Me.Combo1_2 = New System.Windows.Forms.ComboBox()
        Me.Combo1_1 = New System.Windows.Forms.ComboBox()
        Me.Check9_5 = New System.Windows.Forms.CheckBox()
        Me.Check9_4 = New System.Windows.Forms.CheckBox()
        Me.Check9_3 = New System.Windows.Forms.CheckBox()
        Me.Check9_2 = New System.Windows.Forms.CheckBox()
        Me.Check9_1 = New System.Windows.Forms.CheckBox()
        Me.Combo4_0 = New System.Windows.Forms.ComboBox()
        Me.Combo3_0 = New System.Windows.Forms.ComboBox()
        Me.Combo2_0 = New System.Windows.Forms.ComboBox()
        Me.Combo1_0 = New System.Windows.Forms.ComboBox()
        Me.Check9_0 = New System.Windows.Forms.CheckBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Option1_3 = New System.Windows.Forms.RadioButton()
        Me.Option1_2 = New System.Windows.Forms.RadioButton()
        Me.Option1_1 = New System.Windows.Forms.RadioButton()
        Me.Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Check8_5 = New System.Windows.Forms.CheckBox()
        Me.Check8_4 = New System.Windows.Forms.CheckBox()
        Me.Check8_3 = New System.Windows.Forms.CheckBox()
        Me.Check8_2 = New System.Windows.Forms.CheckBox()
        Me.Check8_1 = New System.Windows.Forms.CheckBox()
        Me.Check8_0 = New System.Windows.Forms.CheckBox()
        Me.Check7_5 = New System.Windows.Forms.CheckBox()
        Me.Check7_4 = New System.Windows.Forms.CheckBox()
        Me.Check7_3 = New System.Windows.Forms.CheckBox()
        Me.Check7_2 = New System.Windows.Forms.CheckBox()
        Me.Check7_1 = New System.Windows.Forms.CheckBox()
        Me.Check7_0 = New System.Windows.Forms.CheckBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1_5 = New System.Windows.Forms.TextBox()
        Me.Text1_4 = New System.Windows.Forms.TextBox()
        Me.Text1_3 = New System.Windows.Forms.TextBox()
        Me.Text1_2 = New System.Windows.Forms.TextBox()
        Me.Text1_1 = New System.Windows.Forms.TextBox()
        Me.Check6 = New System.Windows.Forms.CheckBox()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Command4_5 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.Command4_4 = New System.Windows.Forms.Button()
        Me.Command4_3 = New System.Windows.Forms.Button()
        Me.Command4_2 = New System.Windows.Forms.Button()
        Me.Command4_1 = New System.Windows.Forms.Button()
        Me.Command4_0 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Text1_0 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuFile = New System.Windows.Forms.MenuItem()
        Me.MenuFileExit = New System.Windows.Forms.MenuItem()
        Me.MenuHelp = New System.Windows.Forms.MenuItem()
        Me.MenuHelpIndex = New System.Windows.Forms.MenuItem()
        Me.MenuHelpIni = New System.Windows.Forms.MenuItem()
        Me.MenuHelpVer = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Combo4_5
        '
        Me.Combo4_5.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_5.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_5.Location = New System.Drawing.Point(584, 148)
        Me.Combo4_5.Name = "Combo4_5"
        Me.Combo4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_5.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_5.TabIndex = 77
        '
        'Combo4_4
        '
        Me.Combo4_4.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_4.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_4.Location = New System.Drawing.Point(584, 126)
        Me.Combo4_4.Name = "Combo4_4"
        Me.Combo4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_4.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_4.TabIndex = 76
        '
        'Combo4_3
        '
        Me.Combo4_3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_3.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_3.Location = New System.Drawing.Point(584, 103)
        Me.Combo4_3.Name = "Combo4_3"
        Me.Combo4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_3.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_3.TabIndex = 75
        '
        'Combo4_2
        '
        Me.Combo4_2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_2.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_2.Location = New System.Drawing.Point(584, 81)
        Me.Combo4_2.Name = "Combo4_2"
        Me.Combo4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_2.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_2.TabIndex = 74
        '
        'Combo4_1
        '
        Me.Combo4_1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_1.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_1.Location = New System.Drawing.Point(584, 59)
        Me.Combo4_1.Name = "Combo4_1"
        Me.Combo4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_1.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_1.TabIndex = 73
        '
        'Combo3_5
        '
        Me.Combo3_5.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_5.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_5.Location = New System.Drawing.Point(544, 148)
        Me.Combo3_5.Name = "Combo3_5"
        Me.Combo3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_5.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_5.TabIndex = 72
        '
        'Combo3_4
        '
        Me.Combo3_4.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_4.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_4.Location = New System.Drawing.Point(544, 126)
        Me.Combo3_4.Name = "Combo3_4"
        Me.Combo3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_4.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_4.TabIndex = 71
        '
        'Combo3_3
        '
        Me.Combo3_3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_3.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_3.Location = New System.Drawing.Point(544, 103)
        Me.Combo3_3.Name = "Combo3_3"
        Me.Combo3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_3.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_3.TabIndex = 70
        '
        'Combo3_2
        '
        Me.Combo3_2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_2.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_2.Location = New System.Drawing.Point(544, 81)
        Me.Combo3_2.Name = "Combo3_2"
        Me.Combo3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_2.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_2.TabIndex = 69
        '
        'Combo3_1
        '
        Me.Combo3_1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_1.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_1.Location = New System.Drawing.Point(544, 59)
        Me.Combo3_1.Name = "Combo3_1"
        Me.Combo3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_1.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_1.TabIndex = 68
        '
        'Combo2_5
        '
        Me.Combo2_5.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_5.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_5.Location = New System.Drawing.Point(504, 148)
        Me.Combo2_5.Name = "Combo2_5"
        Me.Combo2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_5.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_5.TabIndex = 67
        '
        'Combo2_4
        '
        Me.Combo2_4.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_4.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_4.Location = New System.Drawing.Point(504, 126)
        Me.Combo2_4.Name = "Combo2_4"
        Me.Combo2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_4.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_4.TabIndex = 66
        '
        'Combo2_3
        '
        Me.Combo2_3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_3.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_3.Location = New System.Drawing.Point(504, 103)
        Me.Combo2_3.Name = "Combo2_3"
        Me.Combo2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_3.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_3.TabIndex = 65
        '
        'Combo2_2
        '
        Me.Combo2_2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_2.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_2.Location = New System.Drawing.Point(504, 81)
        Me.Combo2_2.Name = "Combo2_2"
        Me.Combo2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_2.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_2.TabIndex = 64
        '
        'Combo2_1
        '
        Me.Combo2_1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_1.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_1.Location = New System.Drawing.Point(504, 59)
        Me.Combo2_1.Name = "Combo2_1"
        Me.Combo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_1.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_1.TabIndex = 63
        '
        'Combo1_5
        '
        Me.Combo1_5.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_5.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_5.Location = New System.Drawing.Point(464, 148)
        Me.Combo1_5.Name = "Combo1_5"
        Me.Combo1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_5.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_5.TabIndex = 62
        '
        'Combo1_4
        '
        Me.Combo1_4.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_4.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_4.Location = New System.Drawing.Point(464, 126)
        Me.Combo1_4.Name = "Combo1_4"
        Me.Combo1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_4.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_4.TabIndex = 61
        '
        'Combo1_3
        '
        Me.Combo1_3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_3.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_3.Location = New System.Drawing.Point(464, 103)
        Me.Combo1_3.Name = "Combo1_3"
        Me.Combo1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_3.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_3.TabIndex = 60
        '
        'Combo1_2
        '
        Me.Combo1_2.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_2.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_2.Location = New System.Drawing.Point(464, 81)
        Me.Combo1_2.Name = "Combo1_2"
        Me.Combo1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_2.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_2.TabIndex = 59
        '
        'Combo1_1
        '
        Me.Combo1_1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_1.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_1.Location = New System.Drawing.Point(464, 59)
        Me.Combo1_1.Name = "Combo1_1"
        Me.Combo1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_1.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_1.TabIndex = 58
        '
        'Check9_5
        '
        Me.Check9_5.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_5.Location = New System.Drawing.Point(400, 148)
        Me.Check9_5.Name = "Check9_5"
        Me.Check9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_5.Size = New System.Drawing.Size(57, 15)
        Me.Check9_5.TabIndex = 57
        Me.Check9_5.Text = "色補正"
        Me.Check9_5.UseVisualStyleBackColor = False
        '
        'Check9_4
        '
        Me.Check9_4.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_4.Location = New System.Drawing.Point(400, 126)
        Me.Check9_4.Name = "Check9_4"
        Me.Check9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_4.Size = New System.Drawing.Size(57, 15)
        Me.Check9_4.TabIndex = 56
        Me.Check9_4.Text = "色補正"
        Me.Check9_4.UseVisualStyleBackColor = False
        '
        'Check9_3
        '
        Me.Check9_3.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_3.Location = New System.Drawing.Point(400, 103)
        Me.Check9_3.Name = "Check9_3"
        Me.Check9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_3.Size = New System.Drawing.Size(57, 16)
        Me.Check9_3.TabIndex = 55
        Me.Check9_3.Text = "色補正"
        Me.Check9_3.UseVisualStyleBackColor = False
        '
        'Check9_2
        '
        Me.Check9_2.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_2.Location = New System.Drawing.Point(400, 81)
        Me.Check9_2.Name = "Check9_2"
        Me.Check9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_2.Size = New System.Drawing.Size(57, 16)
        Me.Check9_2.TabIndex = 54
        Me.Check9_2.Text = "色補正"
        Me.Check9_2.UseVisualStyleBackColor = False
        '
        'Check9_1
        '
        Me.Check9_1.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_1.Location = New System.Drawing.Point(400, 59)
        Me.Check9_1.Name = "Check9_1"
        Me.Check9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_1.Size = New System.Drawing.Size(57, 16)
        Me.Check9_1.TabIndex = 53
        Me.Check9_1.Text = "色補正"
        Me.Check9_1.UseVisualStyleBackColor = False
        '
        'Combo4_0
        '
        Me.Combo4_0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo4_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo4_0.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo4_0.Location = New System.Drawing.Point(584, 37)
        Me.Combo4_0.Name = "Combo4_0"
        Me.Combo4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo4_0.Size = New System.Drawing.Size(41, 20)
        Me.Combo4_0.TabIndex = 50
        '
        'Combo3_0
        '
        Me.Combo3_0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3_0.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo3_0.Location = New System.Drawing.Point(544, 37)
        Me.Combo3_0.Name = "Combo3_0"
        Me.Combo3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3_0.Size = New System.Drawing.Size(41, 20)
        Me.Combo3_0.TabIndex = 47
        '
        'Combo2_0
        '
        Me.Combo2_0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo2_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2_0.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo2_0.Location = New System.Drawing.Point(504, 37)
        Me.Combo2_0.Name = "Combo2_0"
        Me.Combo2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2_0.Size = New System.Drawing.Size(41, 20)
        Me.Combo2_0.TabIndex = 46
        '
        'Combo1_0
        '
        Me.Combo1_0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_0.Items.AddRange(New Object() {"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6", "-7", "-8", "-9", "-10"})
        Me.Combo1_0.Location = New System.Drawing.Point(464, 37)
        Me.Combo1_0.Name = "Combo1_0"
        Me.Combo1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_0.Size = New System.Drawing.Size(41, 20)
        Me.Combo1_0.TabIndex = 45
        '
        'Check9_0
        '
        Me.Check9_0.BackColor = System.Drawing.SystemColors.Control
        Me.Check9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check9_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check9_0.Location = New System.Drawing.Point(400, 37)
        Me.Check9_0.Name = "Check9_0"
        Me.Check9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check9_0.Size = New System.Drawing.Size(57, 16)
        Me.Check9_0.TabIndex = 44
        Me.Check9_0.Text = "色補正"
        Me.Check9_0.UseVisualStyleBackColor = False
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(328, 22)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(49, 19)
        Me.Text4.TabIndex = 43
        Me.Text4.Text = "Text4"
        Me.Text4.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Option1_3)
        Me.Frame1.Controls.Add(Me.Option1_2)
        Me.Frame1.Controls.Add(Me.Option1_1)
        Me.Frame1.Controls.Add(Me.Option1_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(296, 185)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(249, 37)
        Me.Frame1.TabIndex = 40
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "画面モード"
        '
        'Option1_3
        '
        Me.Option1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_3.Checked = True
        Me.Option1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_3.Location = New System.Drawing.Point(192, 15)
        Me.Option1_3.Name = "Option1_3"
        Me.Option1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_3.Size = New System.Drawing.Size(49, 15)
        Me.Option1_3.TabIndex = 79
        Me.Option1_3.TabStop = True
        Me.Option1_3.Text = "Full"
        Me.Option1_3.UseVisualStyleBackColor = False
        '
        'Option1_2
        '
        Me.Option1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_2.Location = New System.Drawing.Point(128, 15)
        Me.Option1_2.Name = "Option1_2"
        Me.Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_2.Size = New System.Drawing.Size(49, 15)
        Me.Option1_2.TabIndex = 78
        Me.Option1_2.TabStop = True
        Me.Option1_2.Text = "4:3"
        Me.Option1_2.UseVisualStyleBackColor = False
        '
        'Option1_1
        '
        Me.Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_1.Location = New System.Drawing.Point(72, 15)
        Me.Option1_1.Name = "Option1_1"
        Me.Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_1.Size = New System.Drawing.Size(49, 15)
        Me.Option1_1.TabIndex = 42
        Me.Option1_1.TabStop = True
        Me.Option1_1.Text = "通常"
        Me.Option1_1.UseVisualStyleBackColor = False
        '
        'Option1_0
        '
        Me.Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_0.Location = New System.Drawing.Point(16, 15)
        Me.Option1_0.Name = "Option1_0"
        Me.Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_0.Size = New System.Drawing.Size(49, 15)
        Me.Option1_0.TabIndex = 41
        Me.Option1_0.TabStop = True
        Me.Option1_0.Text = "自動"
        Me.Option1_0.UseVisualStyleBackColor = False
        '
        'Check8_5
        '
        Me.Check8_5.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_5.Location = New System.Drawing.Point(288, 148)
        Me.Check8_5.Name = "Check8_5"
        Me.Check8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_5.Size = New System.Drawing.Size(57, 15)
        Me.Check8_5.TabIndex = 39
        Me.Check8_5.Text = "自動"
        Me.Check8_5.UseVisualStyleBackColor = False
        '
        'Check8_4
        '
        Me.Check8_4.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_4.Location = New System.Drawing.Point(288, 126)
        Me.Check8_4.Name = "Check8_4"
        Me.Check8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_4.Size = New System.Drawing.Size(57, 15)
        Me.Check8_4.TabIndex = 38
        Me.Check8_4.Text = "自動"
        Me.Check8_4.UseVisualStyleBackColor = False
        '
        'Check8_3
        '
        Me.Check8_3.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_3.Location = New System.Drawing.Point(288, 103)
        Me.Check8_3.Name = "Check8_3"
        Me.Check8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_3.Size = New System.Drawing.Size(57, 16)
        Me.Check8_3.TabIndex = 37
        Me.Check8_3.Text = "自動"
        Me.Check8_3.UseVisualStyleBackColor = False
        '
        'Check8_2
        '
        Me.Check8_2.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_2.Location = New System.Drawing.Point(288, 81)
        Me.Check8_2.Name = "Check8_2"
        Me.Check8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_2.Size = New System.Drawing.Size(57, 16)
        Me.Check8_2.TabIndex = 36
        Me.Check8_2.Text = "自動"
        Me.Check8_2.UseVisualStyleBackColor = False
        '
        'Check8_1
        '
        Me.Check8_1.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_1.Location = New System.Drawing.Point(288, 59)
        Me.Check8_1.Name = "Check8_1"
        Me.Check8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_1.Size = New System.Drawing.Size(57, 16)
        Me.Check8_1.TabIndex = 35
        Me.Check8_1.Text = "自動"
        Me.Check8_1.UseVisualStyleBackColor = False
        '
        'Check8_0
        '
        Me.Check8_0.BackColor = System.Drawing.SystemColors.Control
        Me.Check8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check8_0.Location = New System.Drawing.Point(288, 37)
        Me.Check8_0.Name = "Check8_0"
        Me.Check8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check8_0.Size = New System.Drawing.Size(57, 16)
        Me.Check8_0.TabIndex = 34
        Me.Check8_0.Text = "自動"
        Me.Check8_0.UseVisualStyleBackColor = False
        '
        'Check7_5
        '
        Me.Check7_5.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_5.Location = New System.Drawing.Point(344, 148)
        Me.Check7_5.Name = "Check7_5"
        Me.Check7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_5.Size = New System.Drawing.Size(49, 15)
        Me.Check7_5.TabIndex = 33
        Me.Check7_5.Text = "蓄積"
        Me.Check7_5.UseVisualStyleBackColor = False
        '
        'Check7_4
        '
        Me.Check7_4.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_4.Location = New System.Drawing.Point(344, 126)
        Me.Check7_4.Name = "Check7_4"
        Me.Check7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_4.Size = New System.Drawing.Size(49, 15)
        Me.Check7_4.TabIndex = 32
        Me.Check7_4.Text = "蓄積"
        Me.Check7_4.UseVisualStyleBackColor = False
        '
        'Check7_3
        '
        Me.Check7_3.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_3.Location = New System.Drawing.Point(344, 103)
        Me.Check7_3.Name = "Check7_3"
        Me.Check7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_3.Size = New System.Drawing.Size(49, 16)
        Me.Check7_3.TabIndex = 31
        Me.Check7_3.Text = "蓄積"
        Me.Check7_3.UseVisualStyleBackColor = False
        '
        'Check7_2
        '
        Me.Check7_2.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_2.Location = New System.Drawing.Point(344, 81)
        Me.Check7_2.Name = "Check7_2"
        Me.Check7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_2.Size = New System.Drawing.Size(49, 16)
        Me.Check7_2.TabIndex = 30
        Me.Check7_2.Text = "蓄積"
        Me.Check7_2.UseVisualStyleBackColor = False
        '
        'Check7_1
        '
        Me.Check7_1.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_1.Location = New System.Drawing.Point(344, 59)
        Me.Check7_1.Name = "Check7_1"
        Me.Check7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_1.Size = New System.Drawing.Size(49, 16)
        Me.Check7_1.TabIndex = 29
        Me.Check7_1.Text = "蓄積"
        Me.Check7_1.UseVisualStyleBackColor = False
        '
        'Check7_0
        '
        Me.Check7_0.BackColor = System.Drawing.SystemColors.Control
        Me.Check7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check7_0.Location = New System.Drawing.Point(344, 37)
        Me.Check7_0.Name = "Check7_0"
        Me.Check7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check7_0.Size = New System.Drawing.Size(49, 16)
        Me.Check7_0.TabIndex = 28
        Me.Check7_0.Text = "蓄積"
        Me.Check7_0.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(72, 170)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(161, 19)
        Me.Text3.TabIndex = 27
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(240, 170)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(40, 20)
        Me.Command6.TabIndex = 26
        Me.Command6.Text = "DIR"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(64, 0)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(329, 19)
        Me.Text2.TabIndex = 24
        Me.Text2.Text = "Text2"
        '
        'Text1_5
        '
        Me.Text1_5.AcceptsReturn = True
        Me.Text1_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_5.Location = New System.Drawing.Point(72, 148)
        Me.Text1_5.MaxLength = 0
        Me.Text1_5.Name = "Text1_5"
        Me.Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_5.Size = New System.Drawing.Size(161, 19)
        Me.Text1_5.TabIndex = 23
        '
        'Text1_4
        '
        Me.Text1_4.AcceptsReturn = True
        Me.Text1_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_4.Location = New System.Drawing.Point(72, 126)
        Me.Text1_4.MaxLength = 0
        Me.Text1_4.Name = "Text1_4"
        Me.Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_4.Size = New System.Drawing.Size(161, 19)
        Me.Text1_4.TabIndex = 22
        '
        'Text1_3
        '
        Me.Text1_3.AcceptsReturn = True
        Me.Text1_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_3.Location = New System.Drawing.Point(72, 103)
        Me.Text1_3.MaxLength = 0
        Me.Text1_3.Name = "Text1_3"
        Me.Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_3.Size = New System.Drawing.Size(161, 19)
        Me.Text1_3.TabIndex = 21
        '
        'Text1_2
        '
        Me.Text1_2.AcceptsReturn = True
        Me.Text1_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_2.Location = New System.Drawing.Point(72, 81)
        Me.Text1_2.MaxLength = 0
        Me.Text1_2.Name = "Text1_2"
        Me.Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_2.Size = New System.Drawing.Size(161, 19)
        Me.Text1_2.TabIndex = 20
        '
        'Text1_1
        '
        Me.Text1_1.AcceptsReturn = True
        Me.Text1_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_1.Location = New System.Drawing.Point(72, 59)
        Me.Text1_1.MaxLength = 0
        Me.Text1_1.Name = "Text1_1"
        Me.Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_1.Size = New System.Drawing.Size(161, 19)
        Me.Text1_1.TabIndex = 19
        '
        'Check6
        '
        Me.Check6.BackColor = System.Drawing.SystemColors.Control
        Me.Check6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check6.Location = New System.Drawing.Point(8, 148)
        Me.Check6.Name = "Check6"
        Me.Check6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check6.Size = New System.Drawing.Size(57, 15)
        Me.Check6.TabIndex = 17
        Me.Check6.Text = "６号機"
        Me.Check6.UseVisualStyleBackColor = False
        '
        'Check5
        '
        Me.Check5.BackColor = System.Drawing.SystemColors.Control
        Me.Check5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check5.Location = New System.Drawing.Point(8, 126)
        Me.Check5.Name = "Check5"
        Me.Check5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check5.Size = New System.Drawing.Size(57, 18)
        Me.Check5.TabIndex = 16
        Me.Check5.Text = "５号機"
        Me.Check5.UseVisualStyleBackColor = False
        '
        'Command4_5
        '
        Me.Command4_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_5.Location = New System.Drawing.Point(240, 148)
        Me.Command4_5.Name = "Command4_5"
        Me.Command4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_5.Size = New System.Drawing.Size(40, 20)
        Me.Command4_5.TabIndex = 15
        Me.Command4_5.Text = "DIR"
        Me.Command4_5.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(160, 192)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(73, 30)
        Me.Command5.TabIndex = 14
        Me.Command5.Text = "設定保存"
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Command4_4
        '
        Me.Command4_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_4.Location = New System.Drawing.Point(240, 126)
        Me.Command4_4.Name = "Command4_4"
        Me.Command4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_4.Size = New System.Drawing.Size(40, 20)
        Me.Command4_4.TabIndex = 13
        Me.Command4_4.Text = "DIR"
        Me.Command4_4.UseVisualStyleBackColor = False
        '
        'Command4_3
        '
        Me.Command4_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_3.Location = New System.Drawing.Point(240, 103)
        Me.Command4_3.Name = "Command4_3"
        Me.Command4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_3.Size = New System.Drawing.Size(40, 20)
        Me.Command4_3.TabIndex = 12
        Me.Command4_3.Text = "DIR"
        Me.Command4_3.UseVisualStyleBackColor = False
        '
        'Command4_2
        '
        Me.Command4_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_2.Location = New System.Drawing.Point(240, 81)
        Me.Command4_2.Name = "Command4_2"
        Me.Command4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_2.Size = New System.Drawing.Size(40, 20)
        Me.Command4_2.TabIndex = 11
        Me.Command4_2.Text = "DIR"
        Me.Command4_2.UseVisualStyleBackColor = False
        '
        'Command4_1
        '
        Me.Command4_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_1.Location = New System.Drawing.Point(240, 59)
        Me.Command4_1.Name = "Command4_1"
        Me.Command4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_1.Size = New System.Drawing.Size(40, 20)
        Me.Command4_1.TabIndex = 10
        Me.Command4_1.Text = "DIR"
        Me.Command4_1.UseVisualStyleBackColor = False
        '
        'Command4_0
        '
        Me.Command4_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_0.Location = New System.Drawing.Point(240, 37)
        Me.Command4_0.Name = "Command4_0"
        Me.Command4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_0.Size = New System.Drawing.Size(40, 20)
        Me.Command4_0.TabIndex = 9
        Me.Command4_0.Text = "DIR"
        Me.Command4_0.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(240, 192)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(49, 30)
        Me.Command3.TabIndex = 8
        Me.Command3.Text = "購入"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(88, 192)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(57, 30)
        Me.Command2.TabIndex = 6
        Me.Command2.Text = "終了"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(16, 192)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(57, 30)
        Me.Command1.TabIndex = 5
        Me.Command1.Text = "開始"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.SystemColors.Control
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check4.Location = New System.Drawing.Point(8, 103)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(57, 16)
        Me.Check4.TabIndex = 4
        Me.Check4.Text = "４号機"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.SystemColors.Control
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(8, 81)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(57, 16)
        Me.Check3.TabIndex = 3
        Me.Check3.Text = "３号機"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(8, 59)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(57, 16)
        Me.Check2.TabIndex = 2
        Me.Check2.Text = "２号機"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(8, 37)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(57, 16)
        Me.Check1.TabIndex = 1
        Me.Check1.Text = "１号機"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Text1_0
        '
        Me.Text1_0.AcceptsReturn = True
        Me.Text1_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1_0.Location = New System.Drawing.Point(72, 37)
        Me.Text1_0.MaxLength = 0
        Me.Text1_0.Name = "Text1_0"
        Me.Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1_0.Size = New System.Drawing.Size(161, 19)
        Me.Text1_0.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(600, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(25, 16)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "青"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(560, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(25, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "緑"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(520, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(25, 16)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "赤"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(464, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "明暗"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 16)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "起動DIR"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "保存用"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(72, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "キャプチャーデレクトリ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuHelp})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFileExit})
        Me.MenuFile.Text = "ファイル(&F)"
        '
        'MenuFileExit
        '
        Me.MenuFileExit.Index = 0
        Me.MenuFileExit.Text = "終了(&E)"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 1
        Me.MenuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuHelpIndex, Me.MenuHelpIni, Me.MenuHelpVer})
        Me.MenuHelp.Text = "ヘルプ"
        '
        'MenuHelpIndex
        '
        Me.MenuHelpIndex.Index = 0
        Me.MenuHelpIndex.Text = "目次"
        '
        'MenuHelpIni
        '
        Me.MenuHelpIni.Index = 1
        Me.MenuHelpIni.Text = "購入"
        '
        'MenuHelpVer
        '
        Me.MenuHelpVer.Index = 2
        Me.MenuHelpVer.Text = "バージョン"
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(635, 231)
        Me.Controls.Add(Me.Combo4_5)
        Me.Controls.Add(Me.Combo4_4)
        Me.Controls.Add(Me.Combo4_3)
        Me.Controls.Add(Me.Combo4_2)
        Me.Controls.Add(Me.Combo4_1)
        Me.Controls.Add(Me.Combo3_5)
        Me.Controls.Add(Me.Combo3_4)
        Me.Controls.Add(Me.Combo3_3)
        Me.Controls.Add(Me.Combo3_2)
        Me.Controls.Add(Me.Combo3_1)
        Me.Controls.Add(Me.Combo2_5)
        Me.Controls.Add(Me.Combo2_4)
        Me.Controls.Add(Me.Combo2_3)
        Me.Controls.Add(Me.Combo2_2)
        Me.Controls.Add(Me.Combo2_1)
        Me.Controls.Add(Me.Combo1_5)
        Me.Controls.Add(Me.Combo1_4)
        Me.Controls.Add(Me.Combo1_3)
        Me.Controls.Add(Me.Combo1_2)
        Me.Controls.Add(Me.Combo1_1)
        Me.Controls.Add(Me.Check9_5)
        Me.Controls.Add(Me.Check9_4)
        Me.Controls.Add(Me.Check9_3)
        Me.Controls.Add(Me.Check9_2)
        Me.Controls.Add(Me.Check9_1)
        Me.Controls.Add(Me.Combo4_0)
        Me.Controls.Add(Me.Combo3_0)
        Me.Controls.Add(Me.Combo2_0)
        Me.Controls.Add(Me.Combo1_0)
        Me.Controls.Add(Me.Check9_0)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Check8_5)
        Me.Controls.Add(Me.Check8_4)
        Me.Controls.Add(Me.Check8_3)
        Me.Controls.Add(Me.Check8_2)
        Me.Controls.Add(Me.Check8_1)
        Me.Controls.Add(Me.Check8_0)
        Me.Controls.Add(Me.Check7_5)
        Me.Controls.Add(Me.Check7_4)
        Me.Controls.Add(Me.Check7_3)
        Me.Controls.Add(Me.Check7_2)
        Me.Controls.Add(Me.Check7_1)
        Me.Controls.Add(Me.Check7_0)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1_5)
        Me.Controls.Add(Me.Text1_4)
        Me.Controls.Add(Me.Text1_3)
        Me.Controls.Add(Me.Text1_2)
        Me.Controls.Add(Me.Text1_1)
        Me.Controls.Add(Me.Check6)
        Me.Controls.Add(Me.Check5)
        Me.Controls.Add(Me.Command4_5)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me.Command4_4)
        Me.Controls.Add(Me.Command4_3)
        Me.Controls.Add(Me.Command4_2)
        Me.Controls.Add(Me.Command4_1)
        Me.Controls.Add(Me.Command4_0)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Check4)
        Me.Controls.Add(Me.Check3)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Text1_0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 56)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.Opacity = 0
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "設定画面"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
