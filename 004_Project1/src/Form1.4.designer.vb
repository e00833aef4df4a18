Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成コード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1_5 = New System.Windows.Forms.GroupBox
		Me.HScroll3_5 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_5 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_5 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_5 = New System.Windows.Forms.HScrollBar
		Me.Check2_5 = New System.Windows.Forms.CheckBox
		Me.Picture1_5 = New System.Windows.Forms.Panel
		Me.Text3_5 = New System.Windows.Forms.TextBox
		Me.Text2_5 = New System.Windows.Forms.TextBox
		Me.Command3_5 = New System.Windows.Forms.Button
		Me.Command2_5 = New System.Windows.Forms.Button
		Me.Command1_5 = New System.Windows.Forms.Button
		Me.Check1_5 = New System.Windows.Forms.CheckBox
		Me.Text1_5 = New System.Windows.Forms.TextBox
		Me.Label9_5 = New System.Windows.Forms.Label
		Me.Label8_5 = New System.Windows.Forms.Label
		Me.label7_5 = New System.Windows.Forms.Label
		Me.Label6_5 = New System.Windows.Forms.Label
		Me.Label5_5 = New System.Windows.Forms.Label
		Me.Label4_5 = New System.Windows.Forms.Label
		Me.Label3_5 = New System.Windows.Forms.Label
		Me.Label2_5 = New System.Windows.Forms.Label
		Me.Label1_5 = New System.Windows.Forms.Label
		Me.Timer1_5 = New System.Windows.Forms.Timer(components)
		Me.Frame1_4 = New System.Windows.Forms.GroupBox
		Me.HScroll3_4 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_4 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_4 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_4 = New System.Windows.Forms.HScrollBar
		Me.Check2_4 = New System.Windows.Forms.CheckBox
		Me.Picture1_4 = New System.Windows.Forms.Panel
		Me.Text3_4 = New System.Windows.Forms.TextBox
		Me.Text2_4 = New System.Windows.Forms.TextBox
		Me.Command3_4 = New System.Windows.Forms.Button
		Me.Command2_4 = New System.Windows.Forms.Button
		Me.Command1_4 = New System.Windows.Forms.Button
		Me.Check1_4 = New System.Windows.Forms.CheckBox
		Me.Text1_4 = New System.Windows.Forms.TextBox
		Me.Label9_4 = New System.Windows.Forms.Label
		Me.Label8_4 = New System.Windows.Forms.Label
		Me.Label7_4 = New System.Windows.Forms.Label
		Me.Label6_4 = New System.Windows.Forms.Label
		Me.Label5_4 = New System.Windows.Forms.Label
		Me.Label4_4 = New System.Windows.Forms.Label
		Me.Label3_4 = New System.Windows.Forms.Label
		Me.Label2_4 = New System.Windows.Forms.Label
		Me.Label1_4 = New System.Windows.Forms.Label
		Me.Timer1_4 = New System.Windows.Forms.Timer(components)
		Me.Frame1_3 = New System.Windows.Forms.GroupBox
		Me.HScroll3_3 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_3 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_3 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_3 = New System.Windows.Forms.HScrollBar
		Me.Check2_3 = New System.Windows.Forms.CheckBox
		Me.Picture1_3 = New System.Windows.Forms.Panel
		Me.Text3_3 = New System.Windows.Forms.TextBox
		Me.Text2_3 = New System.Windows.Forms.TextBox
		Me.Text1_3 = New System.Windows.Forms.TextBox
		Me.Check1_3 = New System.Windows.Forms.CheckBox
		Me.Command1_3 = New System.Windows.Forms.Button
		Me.Command2_3 = New System.Windows.Forms.Button
		Me.Command3_3 = New System.Windows.Forms.Button
		Me.Label9_3 = New System.Windows.Forms.Label
		Me.Label8_3 = New System.Windows.Forms.Label
		Me.Label7_3 = New System.Windows.Forms.Label
		Me.Label6_3 = New System.Windows.Forms.Label
		Me.Label5_3 = New System.Windows.Forms.Label
		Me.Label4_3 = New System.Windows.Forms.Label
		Me.Label1_3 = New System.Windows.Forms.Label
		Me.Label2_3 = New System.Windows.Forms.Label
		Me.Label3_3 = New System.Windows.Forms.Label
		Me.Timer1_3 = New System.Windows.Forms.Timer(components)
		Me.Frame1_2 = New System.Windows.Forms.GroupBox
		Me.HScroll3_2 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_2 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_2 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_2 = New System.Windows.Forms.HScrollBar
		Me.Check2_2 = New System.Windows.Forms.CheckBox
		Me.Picture1_2 = New System.Windows.Forms.Panel
		Me.Text3_2 = New System.Windows.Forms.TextBox
		Me.Text2_2 = New System.Windows.Forms.TextBox
		Me.Text1_2 = New System.Windows.Forms.TextBox
		Me.Check1_2 = New System.Windows.Forms.CheckBox
		Me.Command1_2 = New System.Windows.Forms.Button
		Me.Command2_2 = New System.Windows.Forms.Button
		Me.Command3_2 = New System.Windows.Forms.Button
		Me.Label9_2 = New System.Windows.Forms.Label
		Me.Label8_2 = New System.Windows.Forms.Label
		Me.Label7_2 = New System.Windows.Forms.Label
		Me.Label6_2 = New System.Windows.Forms.Label
		Me.Label5_2 = New System.Windows.Forms.Label
		Me.Label4_2 = New System.Windows.Forms.Label
		Me.Label1_2 = New System.Windows.Forms.Label
		Me.Label2_2 = New System.Windows.Forms.Label
		Me.Label3_2 = New System.Windows.Forms.Label
		Me.Timer1_2 = New System.Windows.Forms.Timer(components)
		Me.Frame1_1 = New System.Windows.Forms.GroupBox
		Me.HScroll3_1 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_1 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_1 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_1 = New System.Windows.Forms.HScrollBar
		Me.Check2_1 = New System.Windows.Forms.CheckBox
		Me.Picture1_1 = New System.Windows.Forms.Panel
		Me.Text3_1 = New System.Windows.Forms.TextBox
		Me.Text2_1 = New System.Windows.Forms.TextBox
		Me.Text1_1 = New System.Windows.Forms.TextBox
		Me.Check1_1 = New System.Windows.Forms.CheckBox
		Me.Command1_1 = New System.Windows.Forms.Button
		Me.Command2_1 = New System.Windows.Forms.Button
		Me.Command3_1 = New System.Windows.Forms.Button
		Me.Label9_1 = New System.Windows.Forms.Label
		Me.Label8_1 = New System.Windows.Forms.Label
		Me.Label7_1 = New System.Windows.Forms.Label
		Me.Label6_1 = New System.Windows.Forms.Label
		Me.Label5_1 = New System.Windows.Forms.Label
		Me.Label4_1 = New System.Windows.Forms.Label
		Me.Label1_1 = New System.Windows.Forms.Label
		Me.Label2_1 = New System.Windows.Forms.Label
		Me.Label3_1 = New System.Windows.Forms.Label
		Me.Timer1_1 = New System.Windows.Forms.Timer(components)
		Me.Frame1_0 = New System.Windows.Forms.GroupBox
		Me.HScroll3_0 = New System.Windows.Forms.HScrollBar
		Me.HScroll2_0 = New System.Windows.Forms.HScrollBar
		Me.VScroll1_0 = New System.Windows.Forms.VScrollBar
		Me.HScroll1_0 = New System.Windows.Forms.HScrollBar
		Me.Check2_0 = New System.Windows.Forms.CheckBox
		Me.Picture1_0 = New System.Windows.Forms.Panel
		Me.Text3_0 = New System.Windows.Forms.TextBox
		Me.Text2_0 = New System.Windows.Forms.TextBox
		Me.Command3_0 = New System.Windows.Forms.Button
		Me.Command2_0 = New System.Windows.Forms.Button
		Me.Command1_0 = New System.Windows.Forms.Button
		Me.Check1_0 = New System.Windows.Forms.CheckBox
		Me.Text1_0 = New System.Windows.Forms.TextBox
		Me.Label9_0 = New System.Windows.Forms.Label
		Me.Label8_0 = New System.Windows.Forms.Label
		Me.Label7_0 = New System.Windows.Forms.Label
		Me.Label6_0 = New System.Windows.Forms.Label
		Me.Label5_0 = New System.Windows.Forms.Label
		Me.Label4_0 = New System.Windows.Forms.Label
		Me.Label3_0 = New System.Windows.Forms.Label
		Me.Label2_0 = New System.Windows.Forms.Label
		Me.Label1_0 = New System.Windows.Forms.Label
		Me.Timer5 = New System.Windows.Forms.Timer(components)
		Me.Timer4 = New System.Windows.Forms.Timer(components)
		Me.Timer1_0 = New System.Windows.Forms.Timer(components)
		Me.Timer2 = New System.Windows.Forms.Timer(components)
		Me.Timer3 = New System.Windows.Forms.Timer(components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(components)
		Me.MenuFile = New System.Windows.Forms.MenuItem
		Me.MenuFileExit = New System.Windows.Forms.MenuItem
		Me.MenuHelp = New System.Windows.Forms.MenuItem
		Me.MenuHelpIndex = New System.Windows.Forms.MenuItem
		Me.MenuHelpIni = New System.Windows.Forms.MenuItem
		Me.MenuHelpVer = New System.Windows.Forms.MenuItem
		Me.alldsp = New System.Windows.Forms.MenuItem
		Me.Full = New System.Windows.Forms.MenuItem
		Me.ZoomUp = New System.Windows.Forms.MenuItem
		Me.Normal = New System.Windows.Forms.MenuItem
		Me.Auto_Renamed = New System.Windows.Forms.MenuItem
		Me.MENUBACK = New System.Windows.Forms.MenuItem
		Me.MNEUDEF = New System.Windows.Forms.MenuItem
		Me.MENUBLK = New System.Windows.Forms.MenuItem
		Me.MENUWH = New System.Windows.Forms.MenuItem
		Me.iniwrtmenu = New System.Windows.Forms.MenuItem
		Me.iniwrt = New System.Windows.Forms.MenuItem
		Me.MENULOG = New System.Windows.Forms.MenuItem
		Me.MENULGLIST = New System.Windows.Forms.MenuItem
		Me.Frame1_5.SuspendLayout()
		Me.Frame1_4.SuspendLayout()
		Me.Frame1_3.SuspendLayout()
		Me.Frame1_2.SuspendLayout()
		Me.Frame1_1.SuspendLayout()
		Me.Frame1_0.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1_5
		'
		Me.Frame1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_5.Controls.Add(Me.HScroll3_5)
		Me.Frame1_5.Controls.Add(Me.HScroll2_5)
		Me.Frame1_5.Controls.Add(Me.VScroll1_5)
		Me.Frame1_5.Controls.Add(Me.HScroll1_5)
		Me.Frame1_5.Controls.Add(Me.Check2_5)
		Me.Frame1_5.Controls.Add(Me.Picture1_5)
		Me.Frame1_5.Controls.Add(Me.Text3_5)
		Me.Frame1_5.Controls.Add(Me.Text2_5)
		Me.Frame1_5.Controls.Add(Me.Command3_5)
		Me.Frame1_5.Controls.Add(Me.Command2_5)
		Me.Frame1_5.Controls.Add(Me.Command1_5)
		Me.Frame1_5.Controls.Add(Me.Check1_5)
		Me.Frame1_5.Controls.Add(Me.Text1_5)
		Me.Frame1_5.Controls.Add(Me.Label9_5)
		Me.Frame1_5.Controls.Add(Me.Label8_5)
		Me.Frame1_5.Controls.Add(Me.label7_5)
		Me.Frame1_5.Controls.Add(Me.Label6_5)
		Me.Frame1_5.Controls.Add(Me.Label5_5)
		Me.Frame1_5.Controls.Add(Me.Label4_5)
		Me.Frame1_5.Controls.Add(Me.Label3_5)
		Me.Frame1_5.Controls.Add(Me.Label2_5)
		Me.Frame1_5.Controls.Add(Me.Label1_5)
		Me.Frame1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_5.Location = New System.Drawing.Point(480, 244)
		Me.Frame1_5.Name = "Frame1_5"
		Me.Frame1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_5.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_5.TabIndex = 45
		Me.Frame1_5.TabStop = False
		Me.Frame1_5.Text = "カメラ０６号機"
		'
		'HScroll3_5
		'
		Me.HScroll3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_5.LargeChange = 1
		Me.HScroll3_5.Location = New System.Drawing.Point(144, 214)
		Me.HScroll3_5.Maximum = 20
		Me.HScroll3_5.Name = "HScroll3_5"
		Me.HScroll3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_5.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_5.TabIndex = 116
		Me.HScroll3_5.TabStop = True
		Me.HScroll3_5.Value = 10
		'
		'HScroll2_5
		'
		Me.HScroll2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_5.LargeChange = 1
		Me.HScroll2_5.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_5.Maximum = 20
		Me.HScroll2_5.Name = "HScroll2_5"
		Me.HScroll2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_5.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_5.TabIndex = 110
		Me.HScroll2_5.TabStop = True
		Me.HScroll2_5.Value = 10
		'
		'VScroll1_5
		'
		Me.VScroll1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_5.LargeChange = 1
		Me.VScroll1_5.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_5.Maximum = 20
		Me.VScroll1_5.Name = "VScroll1_5"
		Me.VScroll1_5.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_5.TabIndex = 89
		Me.VScroll1_5.TabStop = True
		Me.VScroll1_5.Value = 20
		'
		'HScroll1_5
		'
		Me.HScroll1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_5.LargeChange = 1
		Me.HScroll1_5.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_5.Maximum = 20
		Me.HScroll1_5.Name = "HScroll1_5"
		Me.HScroll1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_5.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_5.TabIndex = 85
		Me.HScroll1_5.TabStop = True
		Me.HScroll1_5.Value = 10
		'
		'Check2_5
		'
		Me.Check2_5.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_5.Location = New System.Drawing.Point(112, 15)
		Me.Check2_5.Name = "Check2_5"
		Me.Check2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_5.Size = New System.Drawing.Size(57, 15)
		Me.Check2_5.TabIndex = 77
		Me.Check2_5.Text = "色補正"
		Me.Check2_5.UseVisualStyleBackColor = False
		'
		'Picture1_5
		'
		Me.Picture1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_5.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_5.Name = "Picture1_5"
		Me.Picture1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_5.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_5.TabIndex = 71
		Me.Picture1_5.TabStop = True
		'
		'Text3_5
		'
		Me.Text3_5.AcceptsReturn = True
		Me.Text3_5.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_5.Location = New System.Drawing.Point(136, 59)
		Me.Text3_5.MaxLength = 0
		Me.Text3_5.Name = "Text3_5"
		Me.Text3_5.ReadOnly = True
		Me.Text3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_5.Size = New System.Drawing.Size(81, 19)
		Me.Text3_5.TabIndex = 64
		Me.Text3_5.Text = "Text3"
		Me.Text3_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_5
		'
		Me.Text2_5.AcceptsReturn = True
		Me.Text2_5.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_5.Location = New System.Drawing.Point(104, 59)
		Me.Text2_5.MaxLength = 0
		Me.Text2_5.Name = "Text2_5"
		Me.Text2_5.ReadOnly = True
		Me.Text2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_5.Size = New System.Drawing.Size(33, 19)
		Me.Text2_5.TabIndex = 59
		Me.Text2_5.Text = "I420"
		'
		'Command3_5
		'
		Me.Command3_5.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_5.Location = New System.Drawing.Point(176, 15)
		Me.Command3_5.Name = "Command3_5"
		Me.Command3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_5.Size = New System.Drawing.Size(41, 23)
		Me.Command3_5.TabIndex = 50
		Me.Command3_5.Text = "再生"
		Me.Command3_5.UseVisualStyleBackColor = False
		'
		'Command2_5
		'
		Me.Command2_5.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_5.Location = New System.Drawing.Point(64, 15)
		Me.Command2_5.Name = "Command2_5"
		Me.Command2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_5.Size = New System.Drawing.Size(41, 23)
		Me.Command2_5.TabIndex = 49
		Me.Command2_5.Text = "停止"
		Me.Command2_5.UseVisualStyleBackColor = False
		'
		'Command1_5
		'
		Me.Command1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_5.Location = New System.Drawing.Point(8, 15)
		Me.Command1_5.Name = "Command1_5"
		Me.Command1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_5.Size = New System.Drawing.Size(41, 23)
		Me.Command1_5.TabIndex = 48
		Me.Command1_5.Text = "開始"
		Me.Command1_5.UseVisualStyleBackColor = False
		'
		'Check1_5
		'
		Me.Check1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_5.Checked = True
		Me.Check1_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_5.Location = New System.Drawing.Point(168, 44)
		Me.Check1_5.Name = "Check1_5"
		Me.Check1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_5.Size = New System.Drawing.Size(49, 16)
		Me.Check1_5.TabIndex = 47
		Me.Check1_5.Text = "録画"
		Me.Check1_5.UseVisualStyleBackColor = False
		'
		'Text1_5
		'
		Me.Text1_5.AcceptsReturn = True
		Me.Text1_5.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_5.Location = New System.Drawing.Point(48, 59)
		Me.Text1_5.MaxLength = 0
		Me.Text1_5.Name = "Text1_5"
		Me.Text1_5.ReadOnly = True
		Me.Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_5.Size = New System.Drawing.Size(57, 19)
		Me.Text1_5.TabIndex = 46
		Me.Text1_5.Text = "640*480"
		Me.Text1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label9_5
		'
		Me.Label9_5.AutoSize = True
		Me.Label9_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_5.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_5.Location = New System.Drawing.Point(112, 30)
		Me.Label9_5.Name = "Label9_5"
		Me.Label9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_5.Size = New System.Drawing.Size(37, 14)
		Me.Label9_5.TabIndex = 137
		Me.Label9_5.Text = "Reset"
		Me.Label9_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_5
		'
		Me.Label8_5.AutoSize = True
		Me.Label8_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_5.Location = New System.Drawing.Point(170, 200)
		Me.Label8_5.Name = "Label8_5"
		Me.Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_5.Size = New System.Drawing.Size(34, 12)
		Me.Label8_5.TabIndex = 131
		Me.Label8_5.Text = "BLUE"
		'
		'label7_5
		'
		Me.label7_5.AutoSize = True
		Me.label7_5.BackColor = System.Drawing.SystemColors.Control
		Me.label7_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.label7_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.label7_5.Location = New System.Drawing.Point(95, 200)
		Me.label7_5.Name = "label7_5"
		Me.label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.label7_5.Size = New System.Drawing.Size(44, 12)
		Me.label7_5.TabIndex = 126
		Me.label7_5.Text = "GRENN"
		'
		'Label6_5
		'
		Me.Label6_5.AutoSize = True
		Me.Label6_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_5.Location = New System.Drawing.Point(30, 200)
		Me.Label6_5.Name = "Label6_5"
		Me.Label6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_5.Size = New System.Drawing.Size(28, 12)
		Me.Label6_5.TabIndex = 121
		Me.Label6_5.Text = "RED"
		'
		'Label5_5
		'
		Me.Label5_5.AutoSize = True
		Me.Label5_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_5.Location = New System.Drawing.Point(208, 192)
		Me.Label5_5.Name = "Label5_5"
		Me.Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_5.Size = New System.Drawing.Size(17, 12)
		Me.Label5_5.TabIndex = 101
		Me.Label5_5.Text = "暗"
		'
		'Label4_5
		'
		Me.Label4_5.AutoSize = True
		Me.Label4_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_5.Location = New System.Drawing.Point(208, 81)
		Me.Label4_5.Name = "Label4_5"
		Me.Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_5.Size = New System.Drawing.Size(17, 12)
		Me.Label4_5.TabIndex = 96
		Me.Label4_5.Text = "明"
		'
		'Label3_5
		'
		Me.Label3_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_5.Location = New System.Drawing.Point(8, 59)
		Me.Label3_5.Name = "Label3_5"
		Me.Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_5.Size = New System.Drawing.Size(41, 16)
		Me.Label3_5.TabIndex = 53
		Me.Label3_5.Text = "FMT"
		Me.Label3_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_5
		'
		Me.Label2_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.Location = New System.Drawing.Point(48, 44)
		Me.Label2_5.Name = "Label2_5"
		Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_5.Size = New System.Drawing.Size(113, 16)
		Me.Label2_5.TabIndex = 52
		'
		'Label1_5
		'
		Me.Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_5.Location = New System.Drawing.Point(8, 44)
		Me.Label1_5.Name = "Label1_5"
		Me.Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_5.Size = New System.Drawing.Size(41, 16)
		Me.Label1_5.TabIndex = 51
		Me.Label1_5.Text = "実行中"
		Me.Label1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1_5
		'
		Me.Timer1_5.Interval = 500
		'
		'Frame1_4
		'
		Me.Frame1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_4.Controls.Add(Me.HScroll3_4)
		Me.Frame1_4.Controls.Add(Me.HScroll2_4)
		Me.Frame1_4.Controls.Add(Me.VScroll1_4)
		Me.Frame1_4.Controls.Add(Me.HScroll1_4)
		Me.Frame1_4.Controls.Add(Me.Check2_4)
		Me.Frame1_4.Controls.Add(Me.Picture1_4)
		Me.Frame1_4.Controls.Add(Me.Text3_4)
		Me.Frame1_4.Controls.Add(Me.Text2_4)
		Me.Frame1_4.Controls.Add(Me.Command3_4)
		Me.Frame1_4.Controls.Add(Me.Command2_4)
		Me.Frame1_4.Controls.Add(Me.Command1_4)
		Me.Frame1_4.Controls.Add(Me.Check1_4)
		Me.Frame1_4.Controls.Add(Me.Text1_4)
		Me.Frame1_4.Controls.Add(Me.Label9_4)
		Me.Frame1_4.Controls.Add(Me.Label8_4)
		Me.Frame1_4.Controls.Add(Me.Label7_4)
		Me.Frame1_4.Controls.Add(Me.Label6_4)
		Me.Frame1_4.Controls.Add(Me.Label5_4)
		Me.Frame1_4.Controls.Add(Me.Label4_4)
		Me.Frame1_4.Controls.Add(Me.Label3_4)
		Me.Frame1_4.Controls.Add(Me.Label2_4)
		Me.Frame1_4.Controls.Add(Me.Label1_4)
		Me.Frame1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_4.Location = New System.Drawing.Point(248, 244)
		Me.Frame1_4.Name = "Frame1_4"
		Me.Frame1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_4.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_4.TabIndex = 36
		Me.Frame1_4.TabStop = False
		Me.Frame1_4.Text = "カメラ０５号機"
		'
		'HScroll3_4
		'
		Me.HScroll3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_4.LargeChange = 1
		Me.HScroll3_4.Location = New System.Drawing.Point(152, 214)
		Me.HScroll3_4.Maximum = 20
		Me.HScroll3_4.Name = "HScroll3_4"
		Me.HScroll3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_4.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_4.TabIndex = 115
		Me.HScroll3_4.TabStop = True
		Me.HScroll3_4.Value = 10
		'
		'HScroll2_4
		'
		Me.HScroll2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_4.LargeChange = 1
		Me.HScroll2_4.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_4.Maximum = 20
		Me.HScroll2_4.Name = "HScroll2_4"
		Me.HScroll2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_4.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_4.TabIndex = 109
		Me.HScroll2_4.TabStop = True
		Me.HScroll2_4.Value = 10
		'
		'VScroll1_4
		'
		Me.VScroll1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_4.LargeChange = 1
		Me.VScroll1_4.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_4.Maximum = 20
		Me.VScroll1_4.Name = "VScroll1_4"
		Me.VScroll1_4.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_4.TabIndex = 88
		Me.VScroll1_4.TabStop = True
		Me.VScroll1_4.Value = 20
		'
		'HScroll1_4
		'
		Me.HScroll1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_4.LargeChange = 1
		Me.HScroll1_4.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_4.Maximum = 20
		Me.HScroll1_4.Name = "HScroll1_4"
		Me.HScroll1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_4.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_4.TabIndex = 84
		Me.HScroll1_4.TabStop = True
		Me.HScroll1_4.Value = 10
		'
		'Check2_4
		'
		Me.Check2_4.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_4.Location = New System.Drawing.Point(112, 15)
		Me.Check2_4.Name = "Check2_4"
		Me.Check2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_4.Size = New System.Drawing.Size(57, 15)
		Me.Check2_4.TabIndex = 76
		Me.Check2_4.Text = "色補正"
		Me.Check2_4.UseVisualStyleBackColor = False
		'
		'Picture1_4
		'
		Me.Picture1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_4.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_4.Name = "Picture1_4"
		Me.Picture1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_4.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_4.TabIndex = 70
		Me.Picture1_4.TabStop = True
		'
		'Text3_4
		'
		Me.Text3_4.AcceptsReturn = True
		Me.Text3_4.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_4.Location = New System.Drawing.Point(136, 59)
		Me.Text3_4.MaxLength = 0
		Me.Text3_4.Name = "Text3_4"
		Me.Text3_4.ReadOnly = True
		Me.Text3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_4.Size = New System.Drawing.Size(81, 19)
		Me.Text3_4.TabIndex = 63
		Me.Text3_4.Text = "Text3"
		Me.Text3_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_4
		'
		Me.Text2_4.AcceptsReturn = True
		Me.Text2_4.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_4.Location = New System.Drawing.Point(104, 59)
		Me.Text2_4.MaxLength = 0
		Me.Text2_4.Name = "Text2_4"
		Me.Text2_4.ReadOnly = True
		Me.Text2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_4.Size = New System.Drawing.Size(33, 19)
		Me.Text2_4.TabIndex = 58
		Me.Text2_4.Text = "I420"
		'
		'Command3_4
		'
		Me.Command3_4.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_4.Location = New System.Drawing.Point(176, 15)
		Me.Command3_4.Name = "Command3_4"
		Me.Command3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_4.Size = New System.Drawing.Size(41, 23)
		Me.Command3_4.TabIndex = 41
		Me.Command3_4.Text = "再生"
		Me.Command3_4.UseVisualStyleBackColor = False
		'
		'Command2_4
		'
		Me.Command2_4.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_4.Location = New System.Drawing.Point(64, 15)
		Me.Command2_4.Name = "Command2_4"
		Me.Command2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_4.Size = New System.Drawing.Size(41, 23)
		Me.Command2_4.TabIndex = 40
		Me.Command2_4.Text = "停止"
		Me.Command2_4.UseVisualStyleBackColor = False
		'
		'Command1_4
		'
		Me.Command1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_4.Location = New System.Drawing.Point(8, 15)
		Me.Command1_4.Name = "Command1_4"
		Me.Command1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_4.Size = New System.Drawing.Size(41, 23)
		Me.Command1_4.TabIndex = 39
		Me.Command1_4.Text = "開始"
		Me.Command1_4.UseVisualStyleBackColor = False
		'
		'Check1_4
		'
		Me.Check1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_4.Checked = True
		Me.Check1_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_4.Location = New System.Drawing.Point(168, 44)
		Me.Check1_4.Name = "Check1_4"
		Me.Check1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_4.Size = New System.Drawing.Size(49, 16)
		Me.Check1_4.TabIndex = 38
		Me.Check1_4.Text = "録画"
		Me.Check1_4.UseVisualStyleBackColor = False
		'
		'Text1_4
		'
		Me.Text1_4.AcceptsReturn = True
		Me.Text1_4.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_4.Location = New System.Drawing.Point(48, 59)
		Me.Text1_4.MaxLength = 0
		Me.Text1_4.Name = "Text1_4"
		Me.Text1_4.ReadOnly = True
		Me.Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_4.Size = New System.Drawing.Size(57, 19)
		Me.Text1_4.TabIndex = 37
		Me.Text1_4.Text = "640*480"
		Me.Text1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label9_4
		'
		Me.Label9_4.AutoSize = True
		Me.Label9_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_4.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_4.Location = New System.Drawing.Point(112, 30)
		Me.Label9_4.Name = "Label9_4"
		Me.Label9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_4.Size = New System.Drawing.Size(37, 14)
		Me.Label9_4.TabIndex = 136
		Me.Label9_4.Text = "Reset"
		Me.Label9_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_4
		'
		Me.Label8_4.AutoSize = True
		Me.Label8_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_4.Location = New System.Drawing.Point(170, 200)
		Me.Label8_4.Name = "Label8_4"
		Me.Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_4.Size = New System.Drawing.Size(34, 12)
		Me.Label8_4.TabIndex = 130
		Me.Label8_4.Text = "BLUE"
		'
		'Label7_4
		'
		Me.Label7_4.AutoSize = True
		Me.Label7_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label7_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7_4.Location = New System.Drawing.Point(95, 200)
		Me.Label7_4.Name = "Label7_4"
		Me.Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7_4.Size = New System.Drawing.Size(44, 12)
		Me.Label7_4.TabIndex = 125
		Me.Label7_4.Text = "GRENN"
		'
		'Label6_4
		'
		Me.Label6_4.AutoSize = True
		Me.Label6_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_4.Location = New System.Drawing.Point(30, 200)
		Me.Label6_4.Name = "Label6_4"
		Me.Label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_4.Size = New System.Drawing.Size(28, 12)
		Me.Label6_4.TabIndex = 120
		Me.Label6_4.Text = "RED"
		'
		'Label5_4
		'
		Me.Label5_4.AutoSize = True
		Me.Label5_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_4.Location = New System.Drawing.Point(208, 192)
		Me.Label5_4.Name = "Label5_4"
		Me.Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_4.Size = New System.Drawing.Size(17, 12)
		Me.Label5_4.TabIndex = 100
		Me.Label5_4.Text = "暗"
		'
		'Label4_4
		'
		Me.Label4_4.AutoSize = True
		Me.Label4_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_4.Location = New System.Drawing.Point(208, 81)
		Me.Label4_4.Name = "Label4_4"
		Me.Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_4.Size = New System.Drawing.Size(17, 12)
		Me.Label4_4.TabIndex = 95
		Me.Label4_4.Text = "明"
		'
		'Label3_4
		'
		Me.Label3_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_4.Location = New System.Drawing.Point(8, 59)
		Me.Label3_4.Name = "Label3_4"
		Me.Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_4.Size = New System.Drawing.Size(41, 16)
		Me.Label3_4.TabIndex = 44
		Me.Label3_4.Text = "FMT"
		Me.Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_4
		'
		Me.Label2_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_4.Location = New System.Drawing.Point(48, 44)
		Me.Label2_4.Name = "Label2_4"
		Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_4.Size = New System.Drawing.Size(113, 16)
		Me.Label2_4.TabIndex = 43
		'
		'Label1_4
		'
		Me.Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_4.Location = New System.Drawing.Point(8, 44)
		Me.Label1_4.Name = "Label1_4"
		Me.Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_4.Size = New System.Drawing.Size(41, 16)
		Me.Label1_4.TabIndex = 42
		Me.Label1_4.Text = "実行中"
		Me.Label1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1_4
		'
		Me.Timer1_4.Interval = 500
		'
		'Frame1_3
		'
		Me.Frame1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_3.Controls.Add(Me.HScroll3_3)
		Me.Frame1_3.Controls.Add(Me.HScroll2_3)
		Me.Frame1_3.Controls.Add(Me.VScroll1_3)
		Me.Frame1_3.Controls.Add(Me.HScroll1_3)
		Me.Frame1_3.Controls.Add(Me.Check2_3)
		Me.Frame1_3.Controls.Add(Me.Picture1_3)
		Me.Frame1_3.Controls.Add(Me.Text3_3)
		Me.Frame1_3.Controls.Add(Me.Text2_3)
		Me.Frame1_3.Controls.Add(Me.Text1_3)
		Me.Frame1_3.Controls.Add(Me.Check1_3)
		Me.Frame1_3.Controls.Add(Me.Command1_3)
		Me.Frame1_3.Controls.Add(Me.Command2_3)
		Me.Frame1_3.Controls.Add(Me.Command3_3)
		Me.Frame1_3.Controls.Add(Me.Label9_3)
		Me.Frame1_3.Controls.Add(Me.Label8_3)
		Me.Frame1_3.Controls.Add(Me.Label7_3)
		Me.Frame1_3.Controls.Add(Me.Label6_3)
		Me.Frame1_3.Controls.Add(Me.Label5_3)
		Me.Frame1_3.Controls.Add(Me.Label4_3)
		Me.Frame1_3.Controls.Add(Me.Label1_3)
		Me.Frame1_3.Controls.Add(Me.Label2_3)
		Me.Frame1_3.Controls.Add(Me.Label3_3)
		Me.Frame1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_3.Location = New System.Drawing.Point(16, 244)
		Me.Frame1_3.Name = "Frame1_3"
		Me.Frame1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_3.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_3.TabIndex = 27
		Me.Frame1_3.TabStop = False
		Me.Frame1_3.Text = "カメラ０４号機"
		'
		'HScroll3_3
		'
		Me.HScroll3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_3.LargeChange = 1
		Me.HScroll3_3.Location = New System.Drawing.Point(144, 214)
		Me.HScroll3_3.Maximum = 20
		Me.HScroll3_3.Name = "HScroll3_3"
		Me.HScroll3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_3.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_3.TabIndex = 114
		Me.HScroll3_3.TabStop = True
		Me.HScroll3_3.Value = 10
		'
		'HScroll2_3
		'
		Me.HScroll2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_3.LargeChange = 1
		Me.HScroll2_3.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_3.Maximum = 20
		Me.HScroll2_3.Name = "HScroll2_3"
		Me.HScroll2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_3.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_3.TabIndex = 108
		Me.HScroll2_3.TabStop = True
		Me.HScroll2_3.Value = 10
		'
		'VScroll1_3
		'
		Me.VScroll1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_3.LargeChange = 1
		Me.VScroll1_3.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_3.Maximum = 20
		Me.VScroll1_3.Name = "VScroll1_3"
		Me.VScroll1_3.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_3.TabIndex = 87
		Me.VScroll1_3.TabStop = True
		Me.VScroll1_3.Value = 20
		'
		'HScroll1_3
		'
		Me.HScroll1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_3.LargeChange = 1
		Me.HScroll1_3.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_3.Maximum = 20
		Me.HScroll1_3.Name = "HScroll1_3"
		Me.HScroll1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_3.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_3.TabIndex = 83
		Me.HScroll1_3.TabStop = True
		Me.HScroll1_3.Value = 10
		'
		'Check2_3
		'
		Me.Check2_3.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_3.Location = New System.Drawing.Point(112, 15)
		Me.Check2_3.Name = "Check2_3"
		Me.Check2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_3.Size = New System.Drawing.Size(57, 15)
		Me.Check2_3.TabIndex = 75
		Me.Check2_3.Text = "色補正"
		Me.Check2_3.UseVisualStyleBackColor = False
		'
		'Picture1_3
		'
		Me.Picture1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_3.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_3.Name = "Picture1_3"
		Me.Picture1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_3.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_3.TabIndex = 69
		Me.Picture1_3.TabStop = True
		'
		'Text3_3
		'
		Me.Text3_3.AcceptsReturn = True
		Me.Text3_3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_3.Location = New System.Drawing.Point(136, 59)
		Me.Text3_3.MaxLength = 0
		Me.Text3_3.Name = "Text3_3"
		Me.Text3_3.ReadOnly = True
		Me.Text3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_3.Size = New System.Drawing.Size(81, 19)
		Me.Text3_3.TabIndex = 62
		Me.Text3_3.Text = "Text3"
		Me.Text3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_3
		'
		Me.Text2_3.AcceptsReturn = True
		Me.Text2_3.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_3.Location = New System.Drawing.Point(104, 59)
		Me.Text2_3.MaxLength = 0
		Me.Text2_3.Name = "Text2_3"
		Me.Text2_3.ReadOnly = True
		Me.Text2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_3.Size = New System.Drawing.Size(33, 19)
		Me.Text2_3.TabIndex = 57
		Me.Text2_3.Text = "I420"
		'
		'Text1_3
		'
		Me.Text1_3.AcceptsReturn = True
		Me.Text1_3.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_3.Location = New System.Drawing.Point(48, 59)
		Me.Text1_3.MaxLength = 0
		Me.Text1_3.Name = "Text1_3"
		Me.Text1_3.ReadOnly = True
		Me.Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_3.Size = New System.Drawing.Size(57, 19)
		Me.Text1_3.TabIndex = 32
		Me.Text1_3.Text = "640*480"
		Me.Text1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Check1_3
		'
		Me.Check1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_3.Checked = True
		Me.Check1_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_3.Location = New System.Drawing.Point(168, 44)
		Me.Check1_3.Name = "Check1_3"
		Me.Check1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_3.Size = New System.Drawing.Size(49, 16)
		Me.Check1_3.TabIndex = 31
		Me.Check1_3.Text = "録画"
		Me.Check1_3.UseVisualStyleBackColor = False
		'
		'Command1_3
		'
		Me.Command1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_3.Location = New System.Drawing.Point(8, 15)
		Me.Command1_3.Name = "Command1_3"
		Me.Command1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_3.Size = New System.Drawing.Size(41, 23)
		Me.Command1_3.TabIndex = 30
		Me.Command1_3.Text = "開始"
		Me.Command1_3.UseVisualStyleBackColor = False
		'
		'Command2_3
		'
		Me.Command2_3.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_3.Location = New System.Drawing.Point(64, 15)
		Me.Command2_3.Name = "Command2_3"
		Me.Command2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_3.Size = New System.Drawing.Size(41, 23)
		Me.Command2_3.TabIndex = 29
		Me.Command2_3.Text = "停止"
		Me.Command2_3.UseVisualStyleBackColor = False
		'
		'Command3_3
		'
		Me.Command3_3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_3.Location = New System.Drawing.Point(176, 15)
		Me.Command3_3.Name = "Command3_3"
		Me.Command3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_3.Size = New System.Drawing.Size(41, 23)
		Me.Command3_3.TabIndex = 28
		Me.Command3_3.Text = "再生"
		Me.Command3_3.UseVisualStyleBackColor = False
		'
		'Label9_3
		'
		Me.Label9_3.AutoSize = True
		Me.Label9_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_3.Location = New System.Drawing.Point(112, 30)
		Me.Label9_3.Name = "Label9_3"
		Me.Label9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_3.Size = New System.Drawing.Size(37, 14)
		Me.Label9_3.TabIndex = 135
		Me.Label9_3.Text = "Reset"
		Me.Label9_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_3
		'
		Me.Label8_3.AutoSize = True
		Me.Label8_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_3.Location = New System.Drawing.Point(170, 200)
		Me.Label8_3.Name = "Label8_3"
		Me.Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_3.Size = New System.Drawing.Size(34, 12)
		Me.Label8_3.TabIndex = 129
		Me.Label8_3.Text = "BLUE"
		'
		'Label7_3
		'
		Me.Label7_3.AutoSize = True
		Me.Label7_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7_3.Location = New System.Drawing.Point(95, 200)
		Me.Label7_3.Name = "Label7_3"
		Me.Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7_3.Size = New System.Drawing.Size(44, 12)
		Me.Label7_3.TabIndex = 124
		Me.Label7_3.Text = "GRENN"
		'
		'Label6_3
		'
		Me.Label6_3.AutoSize = True
		Me.Label6_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_3.Location = New System.Drawing.Point(30, 200)
		Me.Label6_3.Name = "Label6_3"
		Me.Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_3.Size = New System.Drawing.Size(28, 12)
		Me.Label6_3.TabIndex = 119
		Me.Label6_3.Text = "RED"
		'
		'Label5_3
		'
		Me.Label5_3.AutoSize = True
		Me.Label5_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_3.Location = New System.Drawing.Point(208, 192)
		Me.Label5_3.Name = "Label5_3"
		Me.Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_3.Size = New System.Drawing.Size(17, 12)
		Me.Label5_3.TabIndex = 99
		Me.Label5_3.Text = "暗"
		'
		'Label4_3
		'
		Me.Label4_3.AutoSize = True
		Me.Label4_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_3.Location = New System.Drawing.Point(208, 81)
		Me.Label4_3.Name = "Label4_3"
		Me.Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_3.Size = New System.Drawing.Size(17, 12)
		Me.Label4_3.TabIndex = 94
		Me.Label4_3.Text = "明"
		'
		'Label1_3
		'
		Me.Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_3.Location = New System.Drawing.Point(8, 44)
		Me.Label1_3.Name = "Label1_3"
		Me.Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_3.Size = New System.Drawing.Size(41, 16)
		Me.Label1_3.TabIndex = 35
		Me.Label1_3.Text = "実行中"
		Me.Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_3
		'
		Me.Label2_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_3.Location = New System.Drawing.Point(48, 44)
		Me.Label2_3.Name = "Label2_3"
		Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_3.Size = New System.Drawing.Size(113, 16)
		Me.Label2_3.TabIndex = 34
		'
		'Label3_3
		'
		Me.Label3_3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_3.Location = New System.Drawing.Point(8, 59)
		Me.Label3_3.Name = "Label3_3"
		Me.Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_3.Size = New System.Drawing.Size(41, 16)
		Me.Label3_3.TabIndex = 33
		Me.Label3_3.Text = "FMT"
		Me.Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1_3
		'
		Me.Timer1_3.Interval = 500
		'
		'Frame1_2
		'
		Me.Frame1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_2.Controls.Add(Me.HScroll3_2)
		Me.Frame1_2.Controls.Add(Me.HScroll2_2)
		Me.Frame1_2.Controls.Add(Me.VScroll1_2)
		Me.Frame1_2.Controls.Add(Me.HScroll1_2)
		Me.Frame1_2.Controls.Add(Me.Check2_2)
		Me.Frame1_2.Controls.Add(Me.Picture1_2)
		Me.Frame1_2.Controls.Add(Me.Text3_2)
		Me.Frame1_2.Controls.Add(Me.Text2_2)
		Me.Frame1_2.Controls.Add(Me.Text1_2)
		Me.Frame1_2.Controls.Add(Me.Check1_2)
		Me.Frame1_2.Controls.Add(Me.Command1_2)
		Me.Frame1_2.Controls.Add(Me.Command2_2)
		Me.Frame1_2.Controls.Add(Me.Command3_2)
		Me.Frame1_2.Controls.Add(Me.Label9_2)
		Me.Frame1_2.Controls.Add(Me.Label8_2)
		Me.Frame1_2.Controls.Add(Me.Label7_2)
		Me.Frame1_2.Controls.Add(Me.Label6_2)
		Me.Frame1_2.Controls.Add(Me.Label5_2)
		Me.Frame1_2.Controls.Add(Me.Label4_2)
		Me.Frame1_2.Controls.Add(Me.Label1_2)
		Me.Frame1_2.Controls.Add(Me.Label2_2)
		Me.Frame1_2.Controls.Add(Me.Label3_2)
		Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_2.Location = New System.Drawing.Point(480, 7)
		Me.Frame1_2.Name = "Frame1_2"
		Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_2.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_2.TabIndex = 18
		Me.Frame1_2.TabStop = False
		Me.Frame1_2.Text = "カメラ０３号機"
		'
		'HScroll3_2
		'
		Me.HScroll3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_2.LargeChange = 1
		Me.HScroll3_2.Location = New System.Drawing.Point(144, 214)
		Me.HScroll3_2.Maximum = 20
		Me.HScroll3_2.Name = "HScroll3_2"
		Me.HScroll3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_2.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_2.TabIndex = 113
		Me.HScroll3_2.TabStop = True
		Me.HScroll3_2.Value = 10
		'
		'HScroll2_2
		'
		Me.HScroll2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_2.LargeChange = 1
		Me.HScroll2_2.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_2.Maximum = 20
		Me.HScroll2_2.Name = "HScroll2_2"
		Me.HScroll2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_2.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_2.TabIndex = 107
		Me.HScroll2_2.TabStop = True
		Me.HScroll2_2.Value = 10
		'
		'VScroll1_2
		'
		Me.VScroll1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_2.LargeChange = 1
		Me.VScroll1_2.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_2.Maximum = 20
		Me.VScroll1_2.Name = "VScroll1_2"
		Me.VScroll1_2.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_2.TabIndex = 86
		Me.VScroll1_2.TabStop = True
		Me.VScroll1_2.Value = 20
		'
		'HScroll1_2
		'
		Me.HScroll1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_2.LargeChange = 1
		Me.HScroll1_2.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_2.Maximum = 20
		Me.HScroll1_2.Name = "HScroll1_2"
		Me.HScroll1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_2.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_2.TabIndex = 82
		Me.HScroll1_2.TabStop = True
		Me.HScroll1_2.Value = 10
		'
		'Check2_2
		'
		Me.Check2_2.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_2.Location = New System.Drawing.Point(112, 15)
		Me.Check2_2.Name = "Check2_2"
		Me.Check2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_2.Size = New System.Drawing.Size(57, 15)
		Me.Check2_2.TabIndex = 74
		Me.Check2_2.Text = "色補正"
		Me.Check2_2.UseVisualStyleBackColor = False
		'
		'Picture1_2
		'
		Me.Picture1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_2.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_2.Name = "Picture1_2"
		Me.Picture1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_2.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_2.TabIndex = 68
		Me.Picture1_2.TabStop = True
		'
		'Text3_2
		'
		Me.Text3_2.AcceptsReturn = True
		Me.Text3_2.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_2.Location = New System.Drawing.Point(136, 59)
		Me.Text3_2.MaxLength = 0
		Me.Text3_2.Name = "Text3_2"
		Me.Text3_2.ReadOnly = True
		Me.Text3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_2.Size = New System.Drawing.Size(81, 19)
		Me.Text3_2.TabIndex = 61
		Me.Text3_2.Text = "Text3"
		Me.Text3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_2
		'
		Me.Text2_2.AcceptsReturn = True
		Me.Text2_2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_2.Location = New System.Drawing.Point(104, 59)
		Me.Text2_2.MaxLength = 0
		Me.Text2_2.Name = "Text2_2"
		Me.Text2_2.ReadOnly = True
		Me.Text2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_2.Size = New System.Drawing.Size(33, 19)
		Me.Text2_2.TabIndex = 56
		Me.Text2_2.Text = "I420"
		'
		'Text1_2
		'
		Me.Text1_2.AcceptsReturn = True
		Me.Text1_2.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_2.Location = New System.Drawing.Point(48, 59)
		Me.Text1_2.MaxLength = 0
		Me.Text1_2.Name = "Text1_2"
		Me.Text1_2.ReadOnly = True
		Me.Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_2.Size = New System.Drawing.Size(57, 19)
		Me.Text1_2.TabIndex = 23
		Me.Text1_2.Text = "640*480"
		Me.Text1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Check1_2
		'
		Me.Check1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_2.Checked = True
		Me.Check1_2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_2.Location = New System.Drawing.Point(168, 44)
		Me.Check1_2.Name = "Check1_2"
		Me.Check1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_2.Size = New System.Drawing.Size(49, 16)
		Me.Check1_2.TabIndex = 22
		Me.Check1_2.Text = "録画"
		Me.Check1_2.UseVisualStyleBackColor = False
		'
		'Command1_2
		'
		Me.Command1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_2.Location = New System.Drawing.Point(8, 15)
		Me.Command1_2.Name = "Command1_2"
		Me.Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_2.Size = New System.Drawing.Size(41, 23)
		Me.Command1_2.TabIndex = 21
		Me.Command1_2.Text = "開始"
		Me.Command1_2.UseVisualStyleBackColor = False
		'
		'Command2_2
		'
		Me.Command2_2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_2.Location = New System.Drawing.Point(64, 15)
		Me.Command2_2.Name = "Command2_2"
		Me.Command2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_2.Size = New System.Drawing.Size(41, 23)
		Me.Command2_2.TabIndex = 20
		Me.Command2_2.Text = "停止"
		Me.Command2_2.UseVisualStyleBackColor = False
		'
		'Command3_2
		'
		Me.Command3_2.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_2.Location = New System.Drawing.Point(176, 15)
		Me.Command3_2.Name = "Command3_2"
		Me.Command3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_2.Size = New System.Drawing.Size(41, 23)
		Me.Command3_2.TabIndex = 19
		Me.Command3_2.Text = "再生"
		Me.Command3_2.UseVisualStyleBackColor = False
		'
		'Label9_2
		'
		Me.Label9_2.AutoSize = True
		Me.Label9_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_2.Location = New System.Drawing.Point(112, 30)
		Me.Label9_2.Name = "Label9_2"
		Me.Label9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_2.Size = New System.Drawing.Size(37, 14)
		Me.Label9_2.TabIndex = 134
		Me.Label9_2.Text = "Reset"
		Me.Label9_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_2
		'
		Me.Label8_2.AutoSize = True
		Me.Label8_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_2.Location = New System.Drawing.Point(170, 200)
		Me.Label8_2.Name = "Label8_2"
		Me.Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_2.Size = New System.Drawing.Size(34, 12)
		Me.Label8_2.TabIndex = 128
		Me.Label8_2.Text = "BLUE"
		'
		'Label7_2
		'
		Me.Label7_2.AutoSize = True
		Me.Label7_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7_2.Location = New System.Drawing.Point(95, 200)
		Me.Label7_2.Name = "Label7_2"
		Me.Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7_2.Size = New System.Drawing.Size(44, 12)
		Me.Label7_2.TabIndex = 123
		Me.Label7_2.Text = "GRENN"
		'
		'Label6_2
		'
		Me.Label6_2.AutoSize = True
		Me.Label6_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_2.Location = New System.Drawing.Point(30, 200)
		Me.Label6_2.Name = "Label6_2"
		Me.Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_2.Size = New System.Drawing.Size(28, 12)
		Me.Label6_2.TabIndex = 118
		Me.Label6_2.Text = "RED"
		'
		'Label5_2
		'
		Me.Label5_2.AutoSize = True
		Me.Label5_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_2.Location = New System.Drawing.Point(208, 192)
		Me.Label5_2.Name = "Label5_2"
		Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_2.Size = New System.Drawing.Size(17, 12)
		Me.Label5_2.TabIndex = 98
		Me.Label5_2.Text = "暗"
		'
		'Label4_2
		'
		Me.Label4_2.AutoSize = True
		Me.Label4_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_2.Location = New System.Drawing.Point(208, 81)
		Me.Label4_2.Name = "Label4_2"
		Me.Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_2.Size = New System.Drawing.Size(17, 12)
		Me.Label4_2.TabIndex = 93
		Me.Label4_2.Text = "明"
		'
		'Label1_2
		'
		Me.Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_2.Location = New System.Drawing.Point(8, 44)
		Me.Label1_2.Name = "Label1_2"
		Me.Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_2.Size = New System.Drawing.Size(41, 16)
		Me.Label1_2.TabIndex = 26
		Me.Label1_2.Text = "実行中"
		Me.Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_2
		'
		Me.Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.Location = New System.Drawing.Point(48, 44)
		Me.Label2_2.Name = "Label2_2"
		Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_2.Size = New System.Drawing.Size(113, 16)
		Me.Label2_2.TabIndex = 25
		'
		'Label3_2
		'
		Me.Label3_2.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_2.Location = New System.Drawing.Point(8, 59)
		Me.Label3_2.Name = "Label3_2"
		Me.Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_2.Size = New System.Drawing.Size(41, 16)
		Me.Label3_2.TabIndex = 24
		Me.Label3_2.Text = "FMT"
		Me.Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1_2
		'
		Me.Timer1_2.Interval = 500
		'
		'Frame1_1
		'
		Me.Frame1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_1.Controls.Add(Me.HScroll3_1)
		Me.Frame1_1.Controls.Add(Me.HScroll2_1)
		Me.Frame1_1.Controls.Add(Me.VScroll1_1)
		Me.Frame1_1.Controls.Add(Me.HScroll1_1)
		Me.Frame1_1.Controls.Add(Me.Check2_1)
		Me.Frame1_1.Controls.Add(Me.Picture1_1)
		Me.Frame1_1.Controls.Add(Me.Text3_1)
		Me.Frame1_1.Controls.Add(Me.Text2_1)
		Me.Frame1_1.Controls.Add(Me.Text1_1)
		Me.Frame1_1.Controls.Add(Me.Check1_1)
		Me.Frame1_1.Controls.Add(Me.Command1_1)
		Me.Frame1_1.Controls.Add(Me.Command2_1)
		Me.Frame1_1.Controls.Add(Me.Command3_1)
		Me.Frame1_1.Controls.Add(Me.Label9_1)
		Me.Frame1_1.Controls.Add(Me.Label8_1)
		Me.Frame1_1.Controls.Add(Me.Label7_1)
		Me.Frame1_1.Controls.Add(Me.Label6_1)
		Me.Frame1_1.Controls.Add(Me.Label5_1)
		Me.Frame1_1.Controls.Add(Me.Label4_1)
		Me.Frame1_1.Controls.Add(Me.Label1_1)
		Me.Frame1_1.Controls.Add(Me.Label2_1)
		Me.Frame1_1.Controls.Add(Me.Label3_1)
		Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_1.Location = New System.Drawing.Point(248, 7)
		Me.Frame1_1.Name = "Frame1_1"
		Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_1.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_1.TabIndex = 9
		Me.Frame1_1.TabStop = False
		Me.Frame1_1.Text = "カメラ０２号機 "
		'
		'HScroll3_1
		'
		Me.HScroll3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_1.LargeChange = 1
		Me.HScroll3_1.Location = New System.Drawing.Point(144, 214)
		Me.HScroll3_1.Maximum = 20
		Me.HScroll3_1.Name = "HScroll3_1"
		Me.HScroll3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_1.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_1.TabIndex = 112
		Me.HScroll3_1.TabStop = True
		Me.HScroll3_1.Value = 10
		'
		'HScroll2_1
		'
		Me.HScroll2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_1.LargeChange = 1
		Me.HScroll2_1.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_1.Maximum = 20
		Me.HScroll2_1.Name = "HScroll2_1"
		Me.HScroll2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_1.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_1.TabIndex = 106
		Me.HScroll2_1.TabStop = True
		Me.HScroll2_1.Value = 10
		'
		'VScroll1_1
		'
		Me.VScroll1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_1.LargeChange = 1
		Me.VScroll1_1.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_1.Maximum = 20
		Me.VScroll1_1.Name = "VScroll1_1"
		Me.VScroll1_1.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_1.TabIndex = 81
		Me.VScroll1_1.TabStop = True
		Me.VScroll1_1.Value = 20
		'
		'HScroll1_1
		'
		Me.HScroll1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_1.LargeChange = 1
		Me.HScroll1_1.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_1.Maximum = 20
		Me.HScroll1_1.Name = "HScroll1_1"
		Me.HScroll1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_1.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_1.TabIndex = 80
		Me.HScroll1_1.TabStop = True
		Me.HScroll1_1.Value = 10
		'
		'Check2_1
		'
		Me.Check2_1.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_1.Location = New System.Drawing.Point(112, 15)
		Me.Check2_1.Name = "Check2_1"
		Me.Check2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_1.Size = New System.Drawing.Size(57, 15)
		Me.Check2_1.TabIndex = 73
		Me.Check2_1.Text = "色補正"
		Me.Check2_1.UseVisualStyleBackColor = False
		'
		'Picture1_1
		'
		Me.Picture1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_1.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_1.Name = "Picture1_1"
		Me.Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_1.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_1.TabIndex = 67
		Me.Picture1_1.TabStop = True
		'
		'Text3_1
		'
		Me.Text3_1.AcceptsReturn = True
		Me.Text3_1.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_1.Location = New System.Drawing.Point(136, 59)
		Me.Text3_1.MaxLength = 0
		Me.Text3_1.Name = "Text3_1"
		Me.Text3_1.ReadOnly = True
		Me.Text3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_1.Size = New System.Drawing.Size(81, 19)
		Me.Text3_1.TabIndex = 65
		Me.Text3_1.Text = "Text3"
		Me.Text3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_1
		'
		Me.Text2_1.AcceptsReturn = True
		Me.Text2_1.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_1.Location = New System.Drawing.Point(104, 59)
		Me.Text2_1.MaxLength = 0
		Me.Text2_1.Name = "Text2_1"
		Me.Text2_1.ReadOnly = True
		Me.Text2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_1.Size = New System.Drawing.Size(33, 19)
		Me.Text2_1.TabIndex = 55
		Me.Text2_1.Text = "I420"
		'
		'Text1_1
		'
		Me.Text1_1.AcceptsReturn = True
		Me.Text1_1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_1.Location = New System.Drawing.Point(48, 59)
		Me.Text1_1.MaxLength = 0
		Me.Text1_1.Name = "Text1_1"
		Me.Text1_1.ReadOnly = True
		Me.Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_1.Size = New System.Drawing.Size(57, 19)
		Me.Text1_1.TabIndex = 14
		Me.Text1_1.Text = "640*480"
		Me.Text1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Check1_1
		'
		Me.Check1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_1.Checked = True
		Me.Check1_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_1.Location = New System.Drawing.Point(168, 44)
		Me.Check1_1.Name = "Check1_1"
		Me.Check1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_1.Size = New System.Drawing.Size(49, 16)
		Me.Check1_1.TabIndex = 13
		Me.Check1_1.Text = "録画"
		Me.Check1_1.UseVisualStyleBackColor = False
		'
		'Command1_1
		'
		Me.Command1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_1.Location = New System.Drawing.Point(8, 15)
		Me.Command1_1.Name = "Command1_1"
		Me.Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_1.Size = New System.Drawing.Size(41, 23)
		Me.Command1_1.TabIndex = 12
		Me.Command1_1.Text = "開始"
		Me.Command1_1.UseVisualStyleBackColor = False
		'
		'Command2_1
		'
		Me.Command2_1.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_1.Location = New System.Drawing.Point(64, 15)
		Me.Command2_1.Name = "Command2_1"
		Me.Command2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_1.Size = New System.Drawing.Size(41, 23)
		Me.Command2_1.TabIndex = 11
		Me.Command2_1.Text = "停止"
		Me.Command2_1.UseVisualStyleBackColor = False
		'
		'Command3_1
		'
		Me.Command3_1.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_1.Location = New System.Drawing.Point(176, 15)
		Me.Command3_1.Name = "Command3_1"
		Me.Command3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_1.Size = New System.Drawing.Size(41, 23)
		Me.Command3_1.TabIndex = 10
		Me.Command3_1.Text = "再生"
		Me.Command3_1.UseVisualStyleBackColor = False
		'
		'Label9_1
		'
		Me.Label9_1.AutoSize = True
		Me.Label9_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_1.Location = New System.Drawing.Point(112, 30)
		Me.Label9_1.Name = "Label9_1"
		Me.Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_1.Size = New System.Drawing.Size(37, 14)
		Me.Label9_1.TabIndex = 133
		Me.Label9_1.Text = "Reset"
		Me.Label9_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_1
		'
		Me.Label8_1.AutoSize = True
		Me.Label8_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_1.Location = New System.Drawing.Point(170, 200)
		Me.Label8_1.Name = "Label8_1"
		Me.Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_1.Size = New System.Drawing.Size(34, 12)
		Me.Label8_1.TabIndex = 127
		Me.Label8_1.Text = "BLUE"
		'
		'Label7_1
		'
		Me.Label7_1.AutoSize = True
		Me.Label7_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7_1.Location = New System.Drawing.Point(95, 200)
		Me.Label7_1.Name = "Label7_1"
		Me.Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7_1.Size = New System.Drawing.Size(44, 12)
		Me.Label7_1.TabIndex = 122
		Me.Label7_1.Text = "GRENN"
		'
		'Label6_1
		'
		Me.Label6_1.AutoSize = True
		Me.Label6_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_1.Location = New System.Drawing.Point(30, 200)
		Me.Label6_1.Name = "Label6_1"
		Me.Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_1.Size = New System.Drawing.Size(28, 12)
		Me.Label6_1.TabIndex = 117
		Me.Label6_1.Text = "RED"
		'
		'Label5_1
		'
		Me.Label5_1.AutoSize = True
		Me.Label5_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_1.Location = New System.Drawing.Point(208, 192)
		Me.Label5_1.Name = "Label5_1"
		Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_1.Size = New System.Drawing.Size(17, 12)
		Me.Label5_1.TabIndex = 97
		Me.Label5_1.Text = "暗"
		'
		'Label4_1
		'
		Me.Label4_1.AutoSize = True
		Me.Label4_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_1.Location = New System.Drawing.Point(208, 81)
		Me.Label4_1.Name = "Label4_1"
		Me.Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_1.Size = New System.Drawing.Size(17, 12)
		Me.Label4_1.TabIndex = 92
		Me.Label4_1.Text = "明"
		'
		'Label1_1
		'
		Me.Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_1.Location = New System.Drawing.Point(8, 44)
		Me.Label1_1.Name = "Label1_1"
		Me.Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_1.Size = New System.Drawing.Size(41, 16)
		Me.Label1_1.TabIndex = 17
		Me.Label1_1.Text = "実行中"
		Me.Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_1
		'
		Me.Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(48, 44)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(113, 16)
		Me.Label2_1.TabIndex = 16
		'
		'Label3_1
		'
		Me.Label3_1.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_1.Location = New System.Drawing.Point(8, 59)
		Me.Label3_1.Name = "Label3_1"
		Me.Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_1.Size = New System.Drawing.Size(41, 16)
		Me.Label3_1.TabIndex = 15
		Me.Label3_1.Text = "FMT"
		Me.Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer1_1
		'
		Me.Timer1_1.Interval = 500
		'
		'Frame1_0
		'
		Me.Frame1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1_0.Controls.Add(Me.HScroll3_0)
		Me.Frame1_0.Controls.Add(Me.HScroll2_0)
		Me.Frame1_0.Controls.Add(Me.VScroll1_0)
		Me.Frame1_0.Controls.Add(Me.HScroll1_0)
		Me.Frame1_0.Controls.Add(Me.Check2_0)
		Me.Frame1_0.Controls.Add(Me.Picture1_0)
		Me.Frame1_0.Controls.Add(Me.Text3_0)
		Me.Frame1_0.Controls.Add(Me.Text2_0)
		Me.Frame1_0.Controls.Add(Me.Command3_0)
		Me.Frame1_0.Controls.Add(Me.Command2_0)
		Me.Frame1_0.Controls.Add(Me.Command1_0)
		Me.Frame1_0.Controls.Add(Me.Check1_0)
		Me.Frame1_0.Controls.Add(Me.Text1_0)
		Me.Frame1_0.Controls.Add(Me.Label9_0)
		Me.Frame1_0.Controls.Add(Me.Label8_0)
		Me.Frame1_0.Controls.Add(Me.Label7_0)
		Me.Frame1_0.Controls.Add(Me.Label6_0)
		Me.Frame1_0.Controls.Add(Me.Label5_0)
		Me.Frame1_0.Controls.Add(Me.Label4_0)
		Me.Frame1_0.Controls.Add(Me.Label3_0)
		Me.Frame1_0.Controls.Add(Me.Label2_0)
		Me.Frame1_0.Controls.Add(Me.Label1_0)
		Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_0.Location = New System.Drawing.Point(16, 7)
		Me.Frame1_0.Name = "Frame1_0"
		Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_0.Size = New System.Drawing.Size(225, 230)
		Me.Frame1_0.TabIndex = 0
		Me.Frame1_0.TabStop = False
		Me.Frame1_0.Text = "カメラ０１号機 "
		'
		'HScroll3_0
		'
		Me.HScroll3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll3_0.LargeChange = 1
		Me.HScroll3_0.Location = New System.Drawing.Point(144, 214)
		Me.HScroll3_0.Maximum = 20
		Me.HScroll3_0.Name = "HScroll3_0"
		Me.HScroll3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll3_0.Size = New System.Drawing.Size(76, 8)
		Me.HScroll3_0.TabIndex = 111
		Me.HScroll3_0.TabStop = True
		Me.HScroll3_0.Value = 10
		'
		'HScroll2_0
		'
		Me.HScroll2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2_0.LargeChange = 1
		Me.HScroll2_0.Location = New System.Drawing.Point(72, 214)
		Me.HScroll2_0.Maximum = 20
		Me.HScroll2_0.Name = "HScroll2_0"
		Me.HScroll2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll2_0.Size = New System.Drawing.Size(76, 8)
		Me.HScroll2_0.TabIndex = 105
		Me.HScroll2_0.TabStop = True
		Me.HScroll2_0.Value = 10
		'
		'VScroll1_0
		'
		Me.VScroll1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1_0.LargeChange = 1
		Me.VScroll1_0.Location = New System.Drawing.Point(208, 96)
		Me.VScroll1_0.Maximum = 20
		Me.VScroll1_0.Name = "VScroll1_0"
		Me.VScroll1_0.Size = New System.Drawing.Size(9, 90)
		Me.VScroll1_0.TabIndex = 79
		Me.VScroll1_0.TabStop = True
		Me.VScroll1_0.Value = 20
		'
		'HScroll1_0
		'
		Me.HScroll1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll1_0.LargeChange = 1
		Me.HScroll1_0.Location = New System.Drawing.Point(0, 214)
		Me.HScroll1_0.Maximum = 20
		Me.HScroll1_0.Name = "HScroll1_0"
		Me.HScroll1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HScroll1_0.Size = New System.Drawing.Size(76, 8)
		Me.HScroll1_0.TabIndex = 78
		Me.HScroll1_0.TabStop = True
		Me.HScroll1_0.Value = 10
		'
		'Check2_0
		'
		Me.Check2_0.BackColor = System.Drawing.SystemColors.Control
		Me.Check2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2_0.Location = New System.Drawing.Point(112, 15)
		Me.Check2_0.Name = "Check2_0"
		Me.Check2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2_0.Size = New System.Drawing.Size(57, 15)
		Me.Check2_0.TabIndex = 72
		Me.Check2_0.Text = "色補正"
		Me.Check2_0.UseVisualStyleBackColor = False
		'
		'Picture1_0
		'
		Me.Picture1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1_0.Location = New System.Drawing.Point(8, 81)
		Me.Picture1_0.Name = "Picture1_0"
		Me.Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1_0.Size = New System.Drawing.Size(195, 120)
		Me.Picture1_0.TabIndex = 66
		Me.Picture1_0.TabStop = True
		'
		'Text3_0
		'
		Me.Text3_0.AcceptsReturn = True
		Me.Text3_0.BackColor = System.Drawing.SystemColors.Window
		Me.Text3_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3_0.Location = New System.Drawing.Point(136, 59)
		Me.Text3_0.MaxLength = 0
		Me.Text3_0.Name = "Text3_0"
		Me.Text3_0.ReadOnly = True
		Me.Text3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3_0.Size = New System.Drawing.Size(81, 18)
		Me.Text3_0.TabIndex = 60
		Me.Text3_0.Text = "Text3"
		Me.Text3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text2_0
		'
		Me.Text2_0.AcceptsReturn = True
		Me.Text2_0.BackColor = System.Drawing.SystemColors.Window
		Me.Text2_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text2_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2_0.Location = New System.Drawing.Point(104, 59)
		Me.Text2_0.MaxLength = 0
		Me.Text2_0.Name = "Text2_0"
		Me.Text2_0.ReadOnly = True
		Me.Text2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2_0.Size = New System.Drawing.Size(33, 19)
		Me.Text2_0.TabIndex = 54
		Me.Text2_0.Text = "I420"
		'
		'Command3_0
		'
		Me.Command3_0.BackColor = System.Drawing.SystemColors.Control
		Me.Command3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3_0.Location = New System.Drawing.Point(176, 15)
		Me.Command3_0.Name = "Command3_0"
		Me.Command3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3_0.Size = New System.Drawing.Size(41, 23)
		Me.Command3_0.TabIndex = 8
		Me.Command3_0.Text = "再生"
		Me.Command3_0.UseVisualStyleBackColor = False
		'
		'Command2_0
		'
		Me.Command2_0.BackColor = System.Drawing.SystemColors.Control
		Me.Command2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2_0.Location = New System.Drawing.Point(64, 15)
		Me.Command2_0.Name = "Command2_0"
		Me.Command2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2_0.Size = New System.Drawing.Size(41, 23)
		Me.Command2_0.TabIndex = 7
		Me.Command2_0.Text = "停止"
		Me.Command2_0.UseVisualStyleBackColor = False
		'
		'Command1_0
		'
		Me.Command1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Command1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1_0.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1_0.Location = New System.Drawing.Point(8, 15)
		Me.Command1_0.Name = "Command1_0"
		Me.Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1_0.Size = New System.Drawing.Size(41, 23)
		Me.Command1_0.TabIndex = 6
		Me.Command1_0.Text = "開始"
		Me.Command1_0.UseVisualStyleBackColor = False
		'
		'Check1_0
		'
		Me.Check1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Check1_0.Checked = True
		Me.Check1_0.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1_0.Location = New System.Drawing.Point(168, 44)
		Me.Check1_0.Name = "Check1_0"
		Me.Check1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1_0.Size = New System.Drawing.Size(49, 16)
		Me.Check1_0.TabIndex = 5
		Me.Check1_0.Text = "録画"
		Me.Check1_0.UseVisualStyleBackColor = False
		'
		'Text1_0
		'
		Me.Text1_0.AcceptsReturn = True
		Me.Text1_0.BackColor = System.Drawing.SystemColors.Window
		Me.Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_0.Location = New System.Drawing.Point(48, 59)
		Me.Text1_0.MaxLength = 0
		Me.Text1_0.Name = "Text1_0"
		Me.Text1_0.ReadOnly = True
		Me.Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_0.Size = New System.Drawing.Size(57, 18)
		Me.Text1_0.TabIndex = 4
		Me.Text1_0.Text = "640*480"
		Me.Text1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label9_0
		'
		Me.Label9_0.AutoSize = True
		Me.Label9_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label9_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9_0.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9_0.Location = New System.Drawing.Point(112, 30)
		Me.Label9_0.Name = "Label9_0"
		Me.Label9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9_0.Size = New System.Drawing.Size(37, 14)
		Me.Label9_0.TabIndex = 132
		Me.Label9_0.Text = "Reset"
		Me.Label9_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8_0
		'
		Me.Label8_0.AutoSize = True
		Me.Label8_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label8_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8_0.Location = New System.Drawing.Point(170, 200)
		Me.Label8_0.Name = "Label8_0"
		Me.Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8_0.Size = New System.Drawing.Size(31, 11)
		Me.Label8_0.TabIndex = 104
		Me.Label8_0.Text = "BLUE"
		'
		'Label7_0
		'
		Me.Label7_0.AutoSize = True
		Me.Label7_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7_0.Location = New System.Drawing.Point(95, 200)
		Me.Label7_0.Name = "Label7_0"
		Me.Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7_0.Size = New System.Drawing.Size(39, 11)
		Me.Label7_0.TabIndex = 103
		Me.Label7_0.Text = "GRENN"
		'
		'Label6_0
		'
		Me.Label6_0.AutoSize = True
		Me.Label6_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6_0.Location = New System.Drawing.Point(30, 200)
		Me.Label6_0.Name = "Label6_0"
		Me.Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6_0.Size = New System.Drawing.Size(25, 11)
		Me.Label6_0.TabIndex = 102
		Me.Label6_0.Text = "RED"
		'
		'Label5_0
		'
		Me.Label5_0.AutoSize = True
		Me.Label5_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5_0.Location = New System.Drawing.Point(208, 192)
		Me.Label5_0.Name = "Label5_0"
		Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5_0.Size = New System.Drawing.Size(16, 11)
		Me.Label5_0.TabIndex = 91
		Me.Label5_0.Text = "暗"
		'
		'Label4_0
		'
		Me.Label4_0.AutoSize = True
		Me.Label4_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4_0.Location = New System.Drawing.Point(208, 81)
		Me.Label4_0.Name = "Label4_0"
		Me.Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4_0.Size = New System.Drawing.Size(16, 11)
		Me.Label4_0.TabIndex = 90
		Me.Label4_0.Text = "明"
		'
		'Label3_0
		'
		Me.Label3_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3_0.Location = New System.Drawing.Point(8, 59)
		Me.Label3_0.Name = "Label3_0"
		Me.Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3_0.Size = New System.Drawing.Size(41, 16)
		Me.Label3_0.TabIndex = 3
		Me.Label3_0.Text = "FMT"
		Me.Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_0
		'
		Me.Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(48, 44)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(113, 16)
		Me.Label2_0.TabIndex = 2
		'
		'Label1_0
		'
		Me.Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1_0.Location = New System.Drawing.Point(8, 44)
		Me.Label1_0.Name = "Label1_0"
		Me.Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1_0.Size = New System.Drawing.Size(41, 16)
		Me.Label1_0.TabIndex = 1
		Me.Label1_0.Text = "実行中"
		Me.Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer5
		'
		Me.Timer5.Interval = 1
		'
		'Timer1_0
		'
		Me.Timer1_0.Interval = 500
		'
		'Timer2
		'
		Me.Timer2.Interval = 5000
		'
		'Timer3
		'
		Me.Timer3.Interval = 1
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuHelp, Me.alldsp, Me.MENUBACK, Me.iniwrtmenu, Me.MENULOG})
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
		Me.MenuFileExit.Text = "終了"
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
		'alldsp
		'
		Me.alldsp.Index = 2
		Me.alldsp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Full, Me.ZoomUp, Me.Normal, Me.Auto_Renamed})
		Me.alldsp.Text = "全画面"
		'
		'Full
		'
		Me.Full.Index = 0
		Me.Full.Text = "Full"
		'
		'ZoomUp
		'
		Me.ZoomUp.Index = 1
		Me.ZoomUp.Text = "４：３"
		'
		'Normal
		'
		Me.Normal.Index = 2
		Me.Normal.Text = "通常"
		'
		'Auto_Renamed
		'
		Me.Auto_Renamed.Index = 3
		Me.Auto_Renamed.Text = "Auto"
		'
		'MENUBACK
		'
		Me.MENUBACK.Index = 3
		Me.MENUBACK.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MNEUDEF, Me.MENUBLK, Me.MENUWH})
		Me.MENUBACK.Text = "背景"
		'
		'MNEUDEF
		'
		Me.MNEUDEF.Index = 0
		Me.MNEUDEF.Text = "Defalt"
		'
		'MENUBLK
		'
		Me.MENUBLK.Index = 1
		Me.MENUBLK.Text = "黒"
		'
		'MENUWH
		'
		Me.MENUWH.Index = 2
		Me.MENUWH.Text = "白"
		'
		'iniwrtmenu
		'
		Me.iniwrtmenu.Index = 4
		Me.iniwrtmenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.iniwrt})
		Me.iniwrtmenu.Text = "初期ファイル"
		'
		'iniwrt
		'
		Me.iniwrt.Index = 0
		Me.iniwrt.Text = "保存"
		'
		'MENULOG
		'
		Me.MENULOG.Index = 5
		Me.MENULOG.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENULGLIST})
		Me.MENULOG.Text = "ログ"
		'
		'MENULGLIST
		'
		Me.MENULGLIST.Index = 0
		Me.MENULGLIST.Text = "LOGLIST"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(713, 488)
		Me.Controls.Add(Me.Frame1_5)
		Me.Controls.Add(Me.Frame1_4)
		Me.Controls.Add(Me.Frame1_3)
		Me.Controls.Add(Me.Frame1_2)
		Me.Controls.Add(Me.Frame1_1)
		Me.Controls.Add(Me.Frame1_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 56)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "カメラ監視"
		Me.Frame1_5.ResumeLayout(False)
		Me.Frame1_5.PerformLayout()
		Me.Frame1_4.ResumeLayout(False)
		Me.Frame1_4.PerformLayout()
		Me.Frame1_3.ResumeLayout(False)
		Me.Frame1_3.PerformLayout()
		Me.Frame1_2.ResumeLayout(False)
		Me.Frame1_2.PerformLayout()
		Me.Frame1_1.ResumeLayout(False)
		Me.Frame1_1.PerformLayout()
		Me.Frame1_0.ResumeLayout(False)
		Me.Frame1_0.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
