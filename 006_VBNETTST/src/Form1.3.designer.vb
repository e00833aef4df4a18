Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16_5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16_4 = New System.Windows.Forms.Label()
        Me.Label16_3 = New System.Windows.Forms.Label()
        Me.Label16_2 = New System.Windows.Forms.Label()
        Me.Label16_1 = New System.Windows.Forms.Label()
        Me.Label16_0 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.HScroll1_1 = New System.Windows.Forms.HScrollBar()
        Me.HScroll1_0 = New System.Windows.Forms.HScrollBar()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Command20 = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Command21 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Command19 = New System.Windows.Forms.Button()
        Me.Text12 = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option1_2 = New System.Windows.Forms.RadioButton()
        Me.Option1_1 = New System.Windows.Forms.RadioButton()
        Me.Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Text11 = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Command13 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Command12 = New System.Windows.Forms.Button()
        Me.Frame1_4 = New System.Windows.Forms.GroupBox()
        Me.Command18_5 = New System.Windows.Forms.Button()
        Me.Command18_4 = New System.Windows.Forms.Button()
        Me.Command18_3 = New System.Windows.Forms.Button()
        Me.Command18_2 = New System.Windows.Forms.Button()
        Me.Command18_1 = New System.Windows.Forms.Button()
        Me.Command18_0 = New System.Windows.Forms.Button()
        Me.Text10_5 = New System.Windows.Forms.TextBox()
        Me.Text10_4 = New System.Windows.Forms.TextBox()
        Me.Text10_3 = New System.Windows.Forms.TextBox()
        Me.Text10_2 = New System.Windows.Forms.TextBox()
        Me.Text10_1 = New System.Windows.Forms.TextBox()
        Me.Command11_5 = New System.Windows.Forms.Button()
        Me.Command11_4 = New System.Windows.Forms.Button()
        Me.Command11_3 = New System.Windows.Forms.Button()
        Me.Command11_2 = New System.Windows.Forms.Button()
        Me.Command11_1 = New System.Windows.Forms.Button()
        Me.Command7_5 = New System.Windows.Forms.Button()
        Me.Command7_4 = New System.Windows.Forms.Button()
        Me.Command7_3 = New System.Windows.Forms.Button()
        Me.Command7_2 = New System.Windows.Forms.Button()
        Me.Command7_1 = New System.Windows.Forms.Button()
        Me.Text10_0 = New System.Windows.Forms.TextBox()
        Me.Command11_0 = New System.Windows.Forms.Button()
        Me.Command7_0 = New System.Windows.Forms.Button()
        Me.Label5_5 = New System.Windows.Forms.Label()
        Me.Label5_4 = New System.Windows.Forms.Label()
        Me.Label5_3 = New System.Windows.Forms.Label()
        Me.Label5_2 = New System.Windows.Forms.Label()
        Me.Label5_1 = New System.Windows.Forms.Label()
        Me.Label5_0 = New System.Windows.Forms.Label()
        Me.Frame1_3 = New System.Windows.Forms.GroupBox()
        Me.Command17_5 = New System.Windows.Forms.Button()
        Me.Command17_4 = New System.Windows.Forms.Button()
        Me.Command17_3 = New System.Windows.Forms.Button()
        Me.Command17_2 = New System.Windows.Forms.Button()
        Me.Command17_1 = New System.Windows.Forms.Button()
        Me.Command17_0 = New System.Windows.Forms.Button()
        Me.Text9_5 = New System.Windows.Forms.TextBox()
        Me.Text9_4 = New System.Windows.Forms.TextBox()
        Me.Text9_3 = New System.Windows.Forms.TextBox()
        Me.Text9_2 = New System.Windows.Forms.TextBox()
        Me.Text9_1 = New System.Windows.Forms.TextBox()
        Me.Command10_5 = New System.Windows.Forms.Button()
        Me.Command10_4 = New System.Windows.Forms.Button()
        Me.Command10_3 = New System.Windows.Forms.Button()
        Me.Command10_2 = New System.Windows.Forms.Button()
        Me.Command10_1 = New System.Windows.Forms.Button()
        Me.Command6_5 = New System.Windows.Forms.Button()
        Me.Command6_4 = New System.Windows.Forms.Button()
        Me.Command6_3 = New System.Windows.Forms.Button()
        Me.Command6_2 = New System.Windows.Forms.Button()
        Me.Command6_1 = New System.Windows.Forms.Button()
        Me.Text9_0 = New System.Windows.Forms.TextBox()
        Me.Command10_0 = New System.Windows.Forms.Button()
        Me.Command6_0 = New System.Windows.Forms.Button()
        Me.Label4_5 = New System.Windows.Forms.Label()
        Me.Label4_4 = New System.Windows.Forms.Label()
        Me.Label4_3 = New System.Windows.Forms.Label()
        Me.Label4_2 = New System.Windows.Forms.Label()
        Me.Label4_1 = New System.Windows.Forms.Label()
        Me.Label4_0 = New System.Windows.Forms.Label()
        Me.Frame1_2 = New System.Windows.Forms.GroupBox()
        Me.Command16_5 = New System.Windows.Forms.Button()
        Me.Command16_4 = New System.Windows.Forms.Button()
        Me.Command16_3 = New System.Windows.Forms.Button()
        Me.Command16_2 = New System.Windows.Forms.Button()
        Me.Command16_1 = New System.Windows.Forms.Button()
        Me.Command16_0 = New System.Windows.Forms.Button()
        Me.Text8_5 = New System.Windows.Forms.TextBox()
        Me.Text8_4 = New System.Windows.Forms.TextBox()
        Me.Text8_3 = New System.Windows.Forms.TextBox()
        Me.Text8_2 = New System.Windows.Forms.TextBox()
        Me.Text8_1 = New System.Windows.Forms.TextBox()
        Me.Command9_5 = New System.Windows.Forms.Button()
        Me.Command9_4 = New System.Windows.Forms.Button()
        Me.Command9_3 = New System.Windows.Forms.Button()
        Me.Command9_2 = New System.Windows.Forms.Button()
        Me.Command9_1 = New System.Windows.Forms.Button()
        Me.Command5_5 = New System.Windows.Forms.Button()
        Me.Command5_4 = New System.Windows.Forms.Button()
        Me.Command5_3 = New System.Windows.Forms.Button()
        Me.Command5_2 = New System.Windows.Forms.Button()
        Me.Command5_1 = New System.Windows.Forms.Button()
        Me.Text8_0 = New System.Windows.Forms.TextBox()
        Me.Command9_0 = New System.Windows.Forms.Button()
        Me.Command5_0 = New System.Windows.Forms.Button()
        Me.Label3_5 = New System.Windows.Forms.Label()
        Me.Label3_4 = New System.Windows.Forms.Label()
        Me.Label3_3 = New System.Windows.Forms.Label()
        Me.Label3_2 = New System.Windows.Forms.Label()
        Me.Label3_1 = New System.Windows.Forms.Label()
        Me.Label3_0 = New System.Windows.Forms.Label()
        Me.Frame1_1 = New System.Windows.Forms.GroupBox()
        Me.Command15_5 = New System.Windows.Forms.Button()
        Me.Command15_4 = New System.Windows.Forms.Button()
        Me.Command15_3 = New System.Windows.Forms.Button()
        Me.Command15_2 = New System.Windows.Forms.Button()
        Me.Command15_1 = New System.Windows.Forms.Button()
        Me.Command15_0 = New System.Windows.Forms.Button()
        Me.Command8_5 = New System.Windows.Forms.Button()
        Me.Command8_4 = New System.Windows.Forms.Button()
        Me.Command8_3 = New System.Windows.Forms.Button()
        Me.Command8_2 = New System.Windows.Forms.Button()
        Me.Command8_1 = New System.Windows.Forms.Button()
        Me.Command4_5 = New System.Windows.Forms.Button()
        Me.Command4_4 = New System.Windows.Forms.Button()
        Me.Command4_3 = New System.Windows.Forms.Button()
        Me.Command4_2 = New System.Windows.Forms.Button()
        Me.Command4_1 = New System.Windows.Forms.Button()
        Me.Text7_5 = New System.Windows.Forms.TextBox()
        Me.Text7_4 = New System.Windows.Forms.TextBox()
        Me.Text7_3 = New System.Windows.Forms.TextBox()
        Me.Text7_2 = New System.Windows.Forms.TextBox()
        Me.Text7_1 = New System.Windows.Forms.TextBox()
        Me.Text7_0 = New System.Windows.Forms.TextBox()
        Me.Command8_0 = New System.Windows.Forms.Button()
        Me.Command4_0 = New System.Windows.Forms.Button()
        Me.Label2_5 = New System.Windows.Forms.Label()
        Me.Label2_4 = New System.Windows.Forms.Label()
        Me.Label2_3 = New System.Windows.Forms.Label()
        Me.Label2_2 = New System.Windows.Forms.Label()
        Me.Label2_1 = New System.Windows.Forms.Label()
        Me.Label2_0 = New System.Windows.Forms.Label()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Frame1_0 = New System.Windows.Forms.GroupBox()
        Me.Command14_5 = New System.Windows.Forms.Button()
        Me.Command14_4 = New System.Windows.Forms.Button()
        Me.Command14_3 = New System.Windows.Forms.Button()
        Me.Command14_2 = New System.Windows.Forms.Button()
        Me.Command14_1 = New System.Windows.Forms.Button()
        Me.Command14_0 = New System.Windows.Forms.Button()
        Me.Text6_5 = New System.Windows.Forms.TextBox()
        Me.Text6_4 = New System.Windows.Forms.TextBox()
        Me.Text6_3 = New System.Windows.Forms.TextBox()
        Me.Text6_2 = New System.Windows.Forms.TextBox()
        Me.Text6_1 = New System.Windows.Forms.TextBox()
        Me.Text6_0 = New System.Windows.Forms.TextBox()
        Me.Command2_5 = New System.Windows.Forms.Button()
        Me.Command2_4 = New System.Windows.Forms.Button()
        Me.Command2_3 = New System.Windows.Forms.Button()
        Me.Command2_2 = New System.Windows.Forms.Button()
        Me.Command2_1 = New System.Windows.Forms.Button()
        Me.Command1_5 = New System.Windows.Forms.Button()
        Me.Command1_4 = New System.Windows.Forms.Button()
        Me.Command1_3 = New System.Windows.Forms.Button()
        Me.Command1_2 = New System.Windows.Forms.Button()
        Me.Command1_1 = New System.Windows.Forms.Button()
        Me.Command2_0 = New System.Windows.Forms.Button()
        Me.Command1_0 = New System.Windows.Forms.Button()
        Me.Label1_5 = New System.Windows.Forms.Label()
        Me.Label1_4 = New System.Windows.Forms.Label()
        Me.Label1_3 = New System.Windows.Forms.Label()
        Me.Label1_2 = New System.Windows.Forms.Label()
        Me.Label1_1 = New System.Windows.Forms.Label()
        Me.Label1_0 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14_1 = New System.Windows.Forms.Label()
        Me.Label14_0 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12_1 = New System.Windows.Forms.Label()
        Me.Label12_0 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.JPGQUL_0 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_1 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_2 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_3 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_4 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_5 = New System.Windows.Forms.MenuItem()
        Me.JPGQUL_6 = New System.Windows.Forms.MenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuFile = New System.Windows.Forms.MenuItem()
        Me.MenuEnd = New System.Windows.Forms.MenuItem()
        Me.HELPMENU = New System.Windows.Forms.MenuItem()
        Me.HELPDISPLAY = New System.Windows.Forms.MenuItem()
        Me.VERSIONMENU = New System.Windows.Forms.MenuItem()
        Me.JPGQULTY = New System.Windows.Forms.MenuItem()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1_4.SuspendLayout()
        Me.Frame1_3.SuspendLayout()
        Me.Frame1_2.SuspendLayout()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Label23)
        Me.Frame3.Controls.Add(Me.Label16_5)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.Label21)
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.Label19)
        Me.Frame3.Controls.Add(Me.Label18)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label16_4)
        Me.Frame3.Controls.Add(Me.Label16_3)
        Me.Frame3.Controls.Add(Me.Label16_2)
        Me.Frame3.Controls.Add(Me.Label16_1)
        Me.Frame3.Controls.Add(Me.Label16_0)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 393)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(769, 41)
        Me.Frame3.TabIndex = 188
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "STATUS"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(688, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(73, 15)
        Me.Label23.TabIndex = 201
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_5
        '
        Me.Label16_5.AutoSize = True
        Me.Label16_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_5.Location = New System.Drawing.Point(656, 16)
        Me.Label16_5.Name = "Label16_5"
        Me.Label16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_5.Size = New System.Drawing.Size(29, 12)
        Me.Label16_5.TabIndex = 200
        Me.Label16_5.Text = "合計"
        Me.Label16_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(56, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(67, 15)
        Me.Label22.TabIndex = 199
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(176, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(67, 15)
        Me.Label21.TabIndex = 198
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(296, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(67, 15)
        Me.Label20.TabIndex = 197
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(424, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(67, 15)
        Me.Label19.TabIndex = 196
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(584, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 195
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(552, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(33, 15)
        Me.Label17.TabIndex = 194
        Me.Label17.Text = "20"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_4
        '
        Me.Label16_4.AutoSize = True
        Me.Label16_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_4.Location = New System.Drawing.Point(496, 16)
        Me.Label16_4.Name = "Label16_4"
        Me.Label16_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_4.Size = New System.Drawing.Size(51, 12)
        Me.Label16_4.TabIndex = 193
        Me.Label16_4.Text = "JPG変換"
        Me.Label16_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_3
        '
        Me.Label16_3.AutoSize = True
        Me.Label16_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_3.Location = New System.Drawing.Point(368, 16)
        Me.Label16_3.Name = "Label16_3"
        Me.Label16_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_3.Size = New System.Drawing.Size(53, 12)
        Me.Label16_3.TabIndex = 192
        Me.Label16_3.Text = "画面表示"
        Me.Label16_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_2
        '
        Me.Label16_2.AutoSize = True
        Me.Label16_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_2.Location = New System.Drawing.Point(248, 16)
        Me.Label16_2.Name = "Label16_2"
        Me.Label16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_2.Size = New System.Drawing.Size(53, 12)
        Me.Label16_2.TabIndex = 191
        Me.Label16_2.Text = "拡大処理"
        Me.Label16_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_1
        '
        Me.Label16_1.AutoSize = True
        Me.Label16_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_1.Location = New System.Drawing.Point(128, 16)
        Me.Label16_1.Name = "Label16_1"
        Me.Label16_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_1.Size = New System.Drawing.Size(53, 12)
        Me.Label16_1.TabIndex = 190
        Me.Label16_1.Text = "回転処理"
        Me.Label16_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16_0
        '
        Me.Label16_0.AutoSize = True
        Me.Label16_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label16_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16_0.Location = New System.Drawing.Point(8, 16)
        Me.Label16_0.Name = "Label16_0"
        Me.Label16_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16_0.Size = New System.Drawing.Size(53, 12)
        Me.Label16_0.TabIndex = 189
        Me.Label16_0.Text = "BMP変換"
        Me.Label16_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'HScroll1_1
        '
        Me.HScroll1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1_1.LargeChange = 1
        Me.HScroll1_1.Location = New System.Drawing.Point(160, 206)
        Me.HScroll1_1.Maximum = 10
        Me.HScroll1_1.Minimum = 1
        Me.HScroll1_1.Name = "HScroll1_1"
        Me.HScroll1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1_1.Size = New System.Drawing.Size(81, 17)
        Me.HScroll1_1.TabIndex = 184
        Me.HScroll1_1.TabStop = True
        Me.HScroll1_1.Value = 10
        '
        'HScroll1_0
        '
        Me.HScroll1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1_0.LargeChange = 1
        Me.HScroll1_0.Location = New System.Drawing.Point(72, 206)
        Me.HScroll1_0.Maximum = 36
        Me.HScroll1_0.Name = "HScroll1_0"
        Me.HScroll1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1_0.Size = New System.Drawing.Size(81, 17)
        Me.HScroll1_0.TabIndex = 183
        Me.HScroll1_0.TabStop = True
        Me.HScroll1_0.Value = 18
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(8, 189)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(61, 17)
        Me.Check2.TabIndex = 182
        Me.Check2.Text = "  画像　加工"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(200, 32)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(17, 19)
        Me.Text4.TabIndex = 181
        Me.Text4.Text = "Text3"
        Me.Text4.Visible = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(393, -6)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(81, 33)
        Me.Check1.TabIndex = 179
        Me.Check1.Text = "自動起動"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(200, 64)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(17, 19)
        Me.Text3.TabIndex = 177
        Me.Text3.Text = "Text3"
        Me.Text3.Visible = False
        '
        'Command20
        '
        Me.Command20.BackColor = System.Drawing.SystemColors.Control
        Me.Command20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command20.Location = New System.Drawing.Point(216, 76)
        Me.Command20.Name = "Command20"
        Me.Command20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command20.Size = New System.Drawing.Size(41, 35)
        Me.Command20.TabIndex = 174
        Me.Command20.Text = "File"
        Me.Command20.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(312, 31)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.ReadOnly = True
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(73, 19)
        Me.Text2.TabIndex = 173
        Me.Text2.Text = "CAP1.BMP"
        '
        'Command21
        '
        Me.Command21.BackColor = System.Drawing.SystemColors.Control
        Me.Command21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command21.Location = New System.Drawing.Point(725, 2)
        Me.Command21.Name = "Command21"
        Me.Command21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command21.Size = New System.Drawing.Size(76, 49)
        Me.Command21.TabIndex = 171
        Me.Command21.Text = "終了"
        Me.Command21.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(312, 8)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.ReadOnly = True
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(73, 19)
        Me.Text1.TabIndex = 169
        Me.Text1.Text = "CAP0.BMP"
        '
        'Command19
        '
        Me.Command19.BackColor = System.Drawing.SystemColors.Control
        Me.Command19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command19.Location = New System.Drawing.Point(169, 76)
        Me.Command19.Name = "Command19"
        Me.Command19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command19.Size = New System.Drawing.Size(41, 33)
        Me.Command19.TabIndex = 168
        Me.Command19.Text = "カメラ"
        Me.Command19.UseVisualStyleBackColor = False
        '
        'Text12
        '
        Me.Text12.AcceptsReturn = True
        Me.Text12.BackColor = System.Drawing.SystemColors.Window
        Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text12.Location = New System.Drawing.Point(160, 8)
        Me.Text12.MaxLength = 0
        Me.Text12.Name = "Text12"
        Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text12.Size = New System.Drawing.Size(57, 19)
        Me.Text12.TabIndex = 134
        Me.Text12.Text = "1000"
        Me.Text12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Option1_2)
        Me.Frame2.Controls.Add(Me.Option1_1)
        Me.Frame2.Controls.Add(Me.Option1_0)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(166, 111)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(105, 65)
        Me.Frame2.TabIndex = 131
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "送信ファイル"
        '
        'Option1_2
        '
        Me.Option1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_2.Checked = True
        Me.Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_2.Location = New System.Drawing.Point(8, 32)
        Me.Option1_2.Name = "Option1_2"
        Me.Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_2.Size = New System.Drawing.Size(89, 15)
        Me.Option1_2.TabIndex = 180
        Me.Option1_2.TabStop = True
        Me.Option1_2.Text = "JPG Capture"
        Me.Option1_2.UseVisualStyleBackColor = False
        '
        'Option1_1
        '
        Me.Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_1.Location = New System.Drawing.Point(8, 48)
        Me.Option1_1.Name = "Option1_1"
        Me.Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_1.Size = New System.Drawing.Size(73, 15)
        Me.Option1_1.TabIndex = 133
        Me.Option1_1.TabStop = True
        Me.Option1_1.Text = "BMP File"
        Me.Option1_1.UseVisualStyleBackColor = False
        '
        'Option1_0
        '
        Me.Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1_0.Location = New System.Drawing.Point(8, 16)
        Me.Option1_0.Name = "Option1_0"
        Me.Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1_0.Size = New System.Drawing.Size(89, 15)
        Me.Option1_0.TabIndex = 132
        Me.Option1_0.TabStop = True
        Me.Option1_0.Text = "RGB Capture"
        Me.Option1_0.UseVisualStyleBackColor = False
        '
        'Text11
        '
        Me.Text11.AcceptsReturn = True
        Me.Text11.BackColor = System.Drawing.SystemColors.Window
        Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text11.Location = New System.Drawing.Point(41, 8)
        Me.Text11.MaxLength = 0
        Me.Text11.Name = "Text11"
        Me.Text11.ReadOnly = True
        Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text11.Size = New System.Drawing.Size(114, 19)
        Me.Text11.TabIndex = 130
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(10, 71)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(145, 105)
        Me.Picture1.TabIndex = 128
        Me.Picture1.TabStop = False
        '
        'Command13
        '
        Me.Command13.BackColor = System.Drawing.SystemColors.Control
        Me.Command13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command13.Location = New System.Drawing.Point(169, 33)
        Me.Command13.Name = "Command13"
        Me.Command13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command13.Size = New System.Drawing.Size(41, 41)
        Me.Command13.TabIndex = 127
        Me.Command13.Text = "開始"
        Me.Command13.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Command12
        '
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Location = New System.Drawing.Point(547, 18)
        Me.Command12.Name = "Command12"
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.Size = New System.Drawing.Size(72, 33)
        Me.Command12.TabIndex = 126
        Me.Command12.Text = "設定保存"
        Me.Command12.UseVisualStyleBackColor = False
        '
        'Frame1_4
        '
        Me.Frame1_4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_4.Controls.Add(Me.Command18_5)
        Me.Frame1_4.Controls.Add(Me.Command18_4)
        Me.Frame1_4.Controls.Add(Me.Command18_3)
        Me.Frame1_4.Controls.Add(Me.Command18_2)
        Me.Frame1_4.Controls.Add(Me.Command18_1)
        Me.Frame1_4.Controls.Add(Me.Command18_0)
        Me.Frame1_4.Controls.Add(Me.Text10_5)
        Me.Frame1_4.Controls.Add(Me.Text10_4)
        Me.Frame1_4.Controls.Add(Me.Text10_3)
        Me.Frame1_4.Controls.Add(Me.Text10_2)
        Me.Frame1_4.Controls.Add(Me.Text10_1)
        Me.Frame1_4.Controls.Add(Me.Command11_5)
        Me.Frame1_4.Controls.Add(Me.Command11_4)
        Me.Frame1_4.Controls.Add(Me.Command11_3)
        Me.Frame1_4.Controls.Add(Me.Command11_2)
        Me.Frame1_4.Controls.Add(Me.Command11_1)
        Me.Frame1_4.Controls.Add(Me.Command7_5)
        Me.Frame1_4.Controls.Add(Me.Command7_4)
        Me.Frame1_4.Controls.Add(Me.Command7_3)
        Me.Frame1_4.Controls.Add(Me.Command7_2)
        Me.Frame1_4.Controls.Add(Me.Command7_1)
        Me.Frame1_4.Controls.Add(Me.Text10_0)
        Me.Frame1_4.Controls.Add(Me.Command11_0)
        Me.Frame1_4.Controls.Add(Me.Command7_0)
        Me.Frame1_4.Controls.Add(Me.Label5_5)
        Me.Frame1_4.Controls.Add(Me.Label5_4)
        Me.Frame1_4.Controls.Add(Me.Label5_3)
        Me.Frame1_4.Controls.Add(Me.Label5_2)
        Me.Frame1_4.Controls.Add(Me.Label5_1)
        Me.Frame1_4.Controls.Add(Me.Label5_0)
        Me.Frame1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_4.Location = New System.Drawing.Point(554, 226)
        Me.Frame1_4.Name = "Frame1_4"
        Me.Frame1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_4.Size = New System.Drawing.Size(247, 161)
        Me.Frame1_4.TabIndex = 23
        Me.Frame1_4.TabStop = False
        Me.Frame1_4.Text = "５号機"
        '
        'Command18_5
        '
        Me.Command18_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_5.Location = New System.Drawing.Point(224, 136)
        Me.Command18_5.Name = "Command18_5"
        Me.Command18_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_5.Size = New System.Drawing.Size(17, 15)
        Me.Command18_5.TabIndex = 155
        Me.Command18_5.Text = "…"
        Me.Command18_5.UseVisualStyleBackColor = False
        '
        'Command18_4
        '
        Me.Command18_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_4.Location = New System.Drawing.Point(224, 112)
        Me.Command18_4.Name = "Command18_4"
        Me.Command18_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_4.Size = New System.Drawing.Size(17, 15)
        Me.Command18_4.TabIndex = 154
        Me.Command18_4.Text = "…"
        Me.Command18_4.UseVisualStyleBackColor = False
        '
        'Command18_3
        '
        Me.Command18_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_3.Location = New System.Drawing.Point(224, 88)
        Me.Command18_3.Name = "Command18_3"
        Me.Command18_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_3.Size = New System.Drawing.Size(17, 15)
        Me.Command18_3.TabIndex = 153
        Me.Command18_3.Text = "…"
        Me.Command18_3.UseVisualStyleBackColor = False
        '
        'Command18_2
        '
        Me.Command18_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_2.Location = New System.Drawing.Point(224, 64)
        Me.Command18_2.Name = "Command18_2"
        Me.Command18_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_2.Size = New System.Drawing.Size(17, 15)
        Me.Command18_2.TabIndex = 152
        Me.Command18_2.Text = "…"
        Me.Command18_2.UseVisualStyleBackColor = False
        '
        'Command18_1
        '
        Me.Command18_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_1.Location = New System.Drawing.Point(224, 40)
        Me.Command18_1.Name = "Command18_1"
        Me.Command18_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_1.Size = New System.Drawing.Size(17, 15)
        Me.Command18_1.TabIndex = 151
        Me.Command18_1.Text = "…"
        Me.Command18_1.UseVisualStyleBackColor = False
        '
        'Command18_0
        '
        Me.Command18_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command18_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18_0.Location = New System.Drawing.Point(224, 16)
        Me.Command18_0.Name = "Command18_0"
        Me.Command18_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18_0.Size = New System.Drawing.Size(17, 15)
        Me.Command18_0.TabIndex = 140
        Me.Command18_0.Text = "…"
        Me.Command18_0.UseVisualStyleBackColor = False
        '
        'Text10_5
        '
        Me.Text10_5.AcceptsReturn = True
        Me.Text10_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_5.Location = New System.Drawing.Point(96, 136)
        Me.Text10_5.MaxLength = 0
        Me.Text10_5.Name = "Text10_5"
        Me.Text10_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_5.Size = New System.Drawing.Size(121, 19)
        Me.Text10_5.TabIndex = 125
        Me.Text10_5.Text = "c:\cap5\w6\"
        '
        'Text10_4
        '
        Me.Text10_4.AcceptsReturn = True
        Me.Text10_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_4.Location = New System.Drawing.Point(96, 112)
        Me.Text10_4.MaxLength = 0
        Me.Text10_4.Name = "Text10_4"
        Me.Text10_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_4.Size = New System.Drawing.Size(121, 19)
        Me.Text10_4.TabIndex = 124
        Me.Text10_4.Text = "c:\cap5\w5\"
        '
        'Text10_3
        '
        Me.Text10_3.AcceptsReturn = True
        Me.Text10_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_3.Location = New System.Drawing.Point(96, 88)
        Me.Text10_3.MaxLength = 0
        Me.Text10_3.Name = "Text10_3"
        Me.Text10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_3.Size = New System.Drawing.Size(121, 19)
        Me.Text10_3.TabIndex = 123
        Me.Text10_3.Text = "c:\cap5\w4\"
        '
        'Text10_2
        '
        Me.Text10_2.AcceptsReturn = True
        Me.Text10_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_2.Location = New System.Drawing.Point(96, 64)
        Me.Text10_2.MaxLength = 0
        Me.Text10_2.Name = "Text10_2"
        Me.Text10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_2.Size = New System.Drawing.Size(121, 19)
        Me.Text10_2.TabIndex = 122
        Me.Text10_2.Text = "c:\cap5\w3\"
        '
        'Text10_1
        '
        Me.Text10_1.AcceptsReturn = True
        Me.Text10_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_1.Location = New System.Drawing.Point(96, 40)
        Me.Text10_1.MaxLength = 0
        Me.Text10_1.Name = "Text10_1"
        Me.Text10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_1.Size = New System.Drawing.Size(121, 19)
        Me.Text10_1.TabIndex = 121
        Me.Text10_1.Text = "c:\cap5\w2\"
        '
        'Command11_5
        '
        Me.Command11_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_5.Location = New System.Drawing.Point(64, 136)
        Me.Command11_5.Name = "Command11_5"
        Me.Command11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_5.Size = New System.Drawing.Size(33, 20)
        Me.Command11_5.TabIndex = 120
        Me.Command11_5.Text = "停止"
        Me.Command11_5.UseVisualStyleBackColor = False
        '
        'Command11_4
        '
        Me.Command11_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_4.Location = New System.Drawing.Point(64, 112)
        Me.Command11_4.Name = "Command11_4"
        Me.Command11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_4.Size = New System.Drawing.Size(33, 20)
        Me.Command11_4.TabIndex = 119
        Me.Command11_4.Text = "停止"
        Me.Command11_4.UseVisualStyleBackColor = False
        '
        'Command11_3
        '
        Me.Command11_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_3.Location = New System.Drawing.Point(64, 88)
        Me.Command11_3.Name = "Command11_3"
        Me.Command11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_3.Size = New System.Drawing.Size(33, 20)
        Me.Command11_3.TabIndex = 118
        Me.Command11_3.Text = "停止"
        Me.Command11_3.UseVisualStyleBackColor = False
        '
        'Command11_2
        '
        Me.Command11_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_2.Location = New System.Drawing.Point(64, 64)
        Me.Command11_2.Name = "Command11_2"
        Me.Command11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_2.Size = New System.Drawing.Size(33, 20)
        Me.Command11_2.TabIndex = 117
        Me.Command11_2.Text = "停止"
        Me.Command11_2.UseVisualStyleBackColor = False
        '
        'Command11_1
        '
        Me.Command11_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_1.Location = New System.Drawing.Point(64, 40)
        Me.Command11_1.Name = "Command11_1"
        Me.Command11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_1.Size = New System.Drawing.Size(33, 20)
        Me.Command11_1.TabIndex = 116
        Me.Command11_1.Text = "停止"
        Me.Command11_1.UseVisualStyleBackColor = False
        '
        'Command7_5
        '
        Me.Command7_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_5.Location = New System.Drawing.Point(32, 136)
        Me.Command7_5.Name = "Command7_5"
        Me.Command7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_5.Size = New System.Drawing.Size(33, 20)
        Me.Command7_5.TabIndex = 115
        Me.Command7_5.Text = "送信"
        Me.Command7_5.UseVisualStyleBackColor = False
        '
        'Command7_4
        '
        Me.Command7_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_4.Location = New System.Drawing.Point(32, 112)
        Me.Command7_4.Name = "Command7_4"
        Me.Command7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_4.Size = New System.Drawing.Size(33, 20)
        Me.Command7_4.TabIndex = 114
        Me.Command7_4.Text = "送信"
        Me.Command7_4.UseVisualStyleBackColor = False
        '
        'Command7_3
        '
        Me.Command7_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_3.Location = New System.Drawing.Point(32, 88)
        Me.Command7_3.Name = "Command7_3"
        Me.Command7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_3.Size = New System.Drawing.Size(33, 20)
        Me.Command7_3.TabIndex = 113
        Me.Command7_3.Text = "送信"
        Me.Command7_3.UseVisualStyleBackColor = False
        '
        'Command7_2
        '
        Me.Command7_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_2.Location = New System.Drawing.Point(32, 64)
        Me.Command7_2.Name = "Command7_2"
        Me.Command7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_2.Size = New System.Drawing.Size(33, 20)
        Me.Command7_2.TabIndex = 112
        Me.Command7_2.Text = "送信"
        Me.Command7_2.UseVisualStyleBackColor = False
        '
        'Command7_1
        '
        Me.Command7_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_1.Location = New System.Drawing.Point(32, 40)
        Me.Command7_1.Name = "Command7_1"
        Me.Command7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_1.Size = New System.Drawing.Size(33, 20)
        Me.Command7_1.TabIndex = 111
        Me.Command7_1.Text = "送信"
        Me.Command7_1.UseVisualStyleBackColor = False
        '
        'Text10_0
        '
        Me.Text10_0.AcceptsReturn = True
        Me.Text10_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text10_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text10_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text10_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text10_0.Location = New System.Drawing.Point(96, 16)
        Me.Text10_0.MaxLength = 0
        Me.Text10_0.Name = "Text10_0"
        Me.Text10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text10_0.Size = New System.Drawing.Size(121, 19)
        Me.Text10_0.TabIndex = 40
        Me.Text10_0.Text = "c:\cap5\w1\"
        '
        'Command11_0
        '
        Me.Command11_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11_0.Location = New System.Drawing.Point(64, 16)
        Me.Command11_0.Name = "Command11_0"
        Me.Command11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11_0.Size = New System.Drawing.Size(33, 20)
        Me.Command11_0.TabIndex = 35
        Me.Command11_0.Text = "停止"
        Me.Command11_0.UseVisualStyleBackColor = False
        '
        'Command7_0
        '
        Me.Command7_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7_0.Location = New System.Drawing.Point(32, 16)
        Me.Command7_0.Name = "Command7_0"
        Me.Command7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7_0.Size = New System.Drawing.Size(33, 20)
        Me.Command7_0.TabIndex = 31
        Me.Command7_0.Text = "送信"
        Me.Command7_0.UseVisualStyleBackColor = False
        '
        'Label5_5
        '
        Me.Label5_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_5.Location = New System.Drawing.Point(8, 136)
        Me.Label5_5.Name = "Label5_5"
        Me.Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_5.Size = New System.Drawing.Size(20, 17)
        Me.Label5_5.TabIndex = 110
        Me.Label5_5.Text = "30"
        Me.Label5_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_4
        '
        Me.Label5_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_4.Location = New System.Drawing.Point(8, 112)
        Me.Label5_4.Name = "Label5_4"
        Me.Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_4.Size = New System.Drawing.Size(20, 17)
        Me.Label5_4.TabIndex = 109
        Me.Label5_4.Text = "29"
        Me.Label5_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_3
        '
        Me.Label5_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_3.Location = New System.Drawing.Point(8, 88)
        Me.Label5_3.Name = "Label5_3"
        Me.Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_3.Size = New System.Drawing.Size(20, 17)
        Me.Label5_3.TabIndex = 108
        Me.Label5_3.Text = "28"
        Me.Label5_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_2
        '
        Me.Label5_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(8, 64)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(20, 17)
        Me.Label5_2.TabIndex = 107
        Me.Label5_2.Text = "27"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_1
        '
        Me.Label5_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_1.Location = New System.Drawing.Point(8, 40)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_1.Size = New System.Drawing.Size(20, 17)
        Me.Label5_1.TabIndex = 106
        Me.Label5_1.Text = "26"
        Me.Label5_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_0
        '
        Me.Label5_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_0.Location = New System.Drawing.Point(8, 16)
        Me.Label5_0.Name = "Label5_0"
        Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_0.Size = New System.Drawing.Size(20, 17)
        Me.Label5_0.TabIndex = 27
        Me.Label5_0.Text = "25"
        Me.Label5_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_3
        '
        Me.Frame1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_3.Controls.Add(Me.Command17_5)
        Me.Frame1_3.Controls.Add(Me.Command17_4)
        Me.Frame1_3.Controls.Add(Me.Command17_3)
        Me.Frame1_3.Controls.Add(Me.Command17_2)
        Me.Frame1_3.Controls.Add(Me.Command17_1)
        Me.Frame1_3.Controls.Add(Me.Command17_0)
        Me.Frame1_3.Controls.Add(Me.Text9_5)
        Me.Frame1_3.Controls.Add(Me.Text9_4)
        Me.Frame1_3.Controls.Add(Me.Text9_3)
        Me.Frame1_3.Controls.Add(Me.Text9_2)
        Me.Frame1_3.Controls.Add(Me.Text9_1)
        Me.Frame1_3.Controls.Add(Me.Command10_5)
        Me.Frame1_3.Controls.Add(Me.Command10_4)
        Me.Frame1_3.Controls.Add(Me.Command10_3)
        Me.Frame1_3.Controls.Add(Me.Command10_2)
        Me.Frame1_3.Controls.Add(Me.Command10_1)
        Me.Frame1_3.Controls.Add(Me.Command6_5)
        Me.Frame1_3.Controls.Add(Me.Command6_4)
        Me.Frame1_3.Controls.Add(Me.Command6_3)
        Me.Frame1_3.Controls.Add(Me.Command6_2)
        Me.Frame1_3.Controls.Add(Me.Command6_1)
        Me.Frame1_3.Controls.Add(Me.Text9_0)
        Me.Frame1_3.Controls.Add(Me.Command10_0)
        Me.Frame1_3.Controls.Add(Me.Command6_0)
        Me.Frame1_3.Controls.Add(Me.Label4_5)
        Me.Frame1_3.Controls.Add(Me.Label4_4)
        Me.Frame1_3.Controls.Add(Me.Label4_3)
        Me.Frame1_3.Controls.Add(Me.Label4_2)
        Me.Frame1_3.Controls.Add(Me.Label4_1)
        Me.Frame1_3.Controls.Add(Me.Label4_0)
        Me.Frame1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_3.Location = New System.Drawing.Point(286, 226)
        Me.Frame1_3.Name = "Frame1_3"
        Me.Frame1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_3.Size = New System.Drawing.Size(247, 161)
        Me.Frame1_3.TabIndex = 22
        Me.Frame1_3.TabStop = False
        Me.Frame1_3.Text = "４号機"
        '
        'Command17_5
        '
        Me.Command17_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_5.Location = New System.Drawing.Point(224, 136)
        Me.Command17_5.Name = "Command17_5"
        Me.Command17_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_5.Size = New System.Drawing.Size(17, 15)
        Me.Command17_5.TabIndex = 160
        Me.Command17_5.Text = "…"
        Me.Command17_5.UseVisualStyleBackColor = False
        '
        'Command17_4
        '
        Me.Command17_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_4.Location = New System.Drawing.Point(224, 112)
        Me.Command17_4.Name = "Command17_4"
        Me.Command17_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_4.Size = New System.Drawing.Size(17, 15)
        Me.Command17_4.TabIndex = 159
        Me.Command17_4.Text = "…"
        Me.Command17_4.UseVisualStyleBackColor = False
        '
        'Command17_3
        '
        Me.Command17_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_3.Location = New System.Drawing.Point(224, 88)
        Me.Command17_3.Name = "Command17_3"
        Me.Command17_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_3.Size = New System.Drawing.Size(17, 15)
        Me.Command17_3.TabIndex = 158
        Me.Command17_3.Text = "…"
        Me.Command17_3.UseVisualStyleBackColor = False
        '
        'Command17_2
        '
        Me.Command17_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_2.Location = New System.Drawing.Point(224, 64)
        Me.Command17_2.Name = "Command17_2"
        Me.Command17_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_2.Size = New System.Drawing.Size(17, 15)
        Me.Command17_2.TabIndex = 157
        Me.Command17_2.Text = "…"
        Me.Command17_2.UseVisualStyleBackColor = False
        '
        'Command17_1
        '
        Me.Command17_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_1.Location = New System.Drawing.Point(224, 40)
        Me.Command17_1.Name = "Command17_1"
        Me.Command17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_1.Size = New System.Drawing.Size(17, 15)
        Me.Command17_1.TabIndex = 156
        Me.Command17_1.Text = "…"
        Me.Command17_1.UseVisualStyleBackColor = False
        '
        'Command17_0
        '
        Me.Command17_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17_0.Location = New System.Drawing.Point(224, 16)
        Me.Command17_0.Name = "Command17_0"
        Me.Command17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17_0.Size = New System.Drawing.Size(17, 15)
        Me.Command17_0.TabIndex = 139
        Me.Command17_0.Text = "…"
        Me.Command17_0.UseVisualStyleBackColor = False
        '
        'Text9_5
        '
        Me.Text9_5.AcceptsReturn = True
        Me.Text9_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_5.Location = New System.Drawing.Point(96, 136)
        Me.Text9_5.MaxLength = 0
        Me.Text9_5.Name = "Text9_5"
        Me.Text9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_5.Size = New System.Drawing.Size(121, 19)
        Me.Text9_5.TabIndex = 105
        Me.Text9_5.Text = "c:\cap4\w6\"
        '
        'Text9_4
        '
        Me.Text9_4.AcceptsReturn = True
        Me.Text9_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_4.Location = New System.Drawing.Point(96, 112)
        Me.Text9_4.MaxLength = 0
        Me.Text9_4.Name = "Text9_4"
        Me.Text9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_4.Size = New System.Drawing.Size(121, 19)
        Me.Text9_4.TabIndex = 104
        Me.Text9_4.Text = "c:\cap4\w5\"
        '
        'Text9_3
        '
        Me.Text9_3.AcceptsReturn = True
        Me.Text9_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_3.Location = New System.Drawing.Point(96, 88)
        Me.Text9_3.MaxLength = 0
        Me.Text9_3.Name = "Text9_3"
        Me.Text9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_3.Size = New System.Drawing.Size(121, 19)
        Me.Text9_3.TabIndex = 103
        Me.Text9_3.Text = "c:\cap4\w4\"
        '
        'Text9_2
        '
        Me.Text9_2.AcceptsReturn = True
        Me.Text9_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_2.Location = New System.Drawing.Point(96, 64)
        Me.Text9_2.MaxLength = 0
        Me.Text9_2.Name = "Text9_2"
        Me.Text9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_2.Size = New System.Drawing.Size(121, 19)
        Me.Text9_2.TabIndex = 102
        Me.Text9_2.Text = "c:\cap4\w3\"
        '
        'Text9_1
        '
        Me.Text9_1.AcceptsReturn = True
        Me.Text9_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_1.Location = New System.Drawing.Point(96, 40)
        Me.Text9_1.MaxLength = 0
        Me.Text9_1.Name = "Text9_1"
        Me.Text9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_1.Size = New System.Drawing.Size(121, 19)
        Me.Text9_1.TabIndex = 101
        Me.Text9_1.Text = "c:\cap4\w2\"
        '
        'Command10_5
        '
        Me.Command10_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_5.Location = New System.Drawing.Point(64, 136)
        Me.Command10_5.Name = "Command10_5"
        Me.Command10_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_5.Size = New System.Drawing.Size(33, 20)
        Me.Command10_5.TabIndex = 100
        Me.Command10_5.Text = "停止"
        Me.Command10_5.UseVisualStyleBackColor = False
        '
        'Command10_4
        '
        Me.Command10_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_4.Location = New System.Drawing.Point(64, 112)
        Me.Command10_4.Name = "Command10_4"
        Me.Command10_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_4.Size = New System.Drawing.Size(33, 20)
        Me.Command10_4.TabIndex = 99
        Me.Command10_4.Text = "停止"
        Me.Command10_4.UseVisualStyleBackColor = False
        '
        'Command10_3
        '
        Me.Command10_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_3.Location = New System.Drawing.Point(64, 88)
        Me.Command10_3.Name = "Command10_3"
        Me.Command10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_3.Size = New System.Drawing.Size(33, 20)
        Me.Command10_3.TabIndex = 98
        Me.Command10_3.Text = "停止"
        Me.Command10_3.UseVisualStyleBackColor = False
        '
        'Command10_2
        '
        Me.Command10_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_2.Location = New System.Drawing.Point(64, 64)
        Me.Command10_2.Name = "Command10_2"
        Me.Command10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_2.Size = New System.Drawing.Size(33, 20)
        Me.Command10_2.TabIndex = 97
        Me.Command10_2.Text = "停止"
        Me.Command10_2.UseVisualStyleBackColor = False
        '
        'Command10_1
        '
        Me.Command10_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_1.Location = New System.Drawing.Point(64, 40)
        Me.Command10_1.Name = "Command10_1"
        Me.Command10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_1.Size = New System.Drawing.Size(33, 20)
        Me.Command10_1.TabIndex = 96
        Me.Command10_1.Text = "停止"
        Me.Command10_1.UseVisualStyleBackColor = False
        '
        'Command6_5
        '
        Me.Command6_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_5.Location = New System.Drawing.Point(32, 136)
        Me.Command6_5.Name = "Command6_5"
        Me.Command6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_5.Size = New System.Drawing.Size(33, 20)
        Me.Command6_5.TabIndex = 95
        Me.Command6_5.Text = "送信"
        Me.Command6_5.UseVisualStyleBackColor = False
        '
        'Command6_4
        '
        Me.Command6_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_4.Location = New System.Drawing.Point(32, 112)
        Me.Command6_4.Name = "Command6_4"
        Me.Command6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_4.Size = New System.Drawing.Size(33, 20)
        Me.Command6_4.TabIndex = 94
        Me.Command6_4.Text = "送信"
        Me.Command6_4.UseVisualStyleBackColor = False
        '
        'Command6_3
        '
        Me.Command6_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_3.Location = New System.Drawing.Point(32, 88)
        Me.Command6_3.Name = "Command6_3"
        Me.Command6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_3.Size = New System.Drawing.Size(33, 20)
        Me.Command6_3.TabIndex = 93
        Me.Command6_3.Text = "送信"
        Me.Command6_3.UseVisualStyleBackColor = False
        '
        'Command6_2
        '
        Me.Command6_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_2.Location = New System.Drawing.Point(32, 64)
        Me.Command6_2.Name = "Command6_2"
        Me.Command6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_2.Size = New System.Drawing.Size(33, 20)
        Me.Command6_2.TabIndex = 92
        Me.Command6_2.Text = "送信"
        Me.Command6_2.UseVisualStyleBackColor = False
        '
        'Command6_1
        '
        Me.Command6_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_1.Location = New System.Drawing.Point(32, 40)
        Me.Command6_1.Name = "Command6_1"
        Me.Command6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_1.Size = New System.Drawing.Size(33, 20)
        Me.Command6_1.TabIndex = 91
        Me.Command6_1.Text = "送信"
        Me.Command6_1.UseVisualStyleBackColor = False
        '
        'Text9_0
        '
        Me.Text9_0.AcceptsReturn = True
        Me.Text9_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text9_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text9_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9_0.Location = New System.Drawing.Point(96, 16)
        Me.Text9_0.MaxLength = 0
        Me.Text9_0.Name = "Text9_0"
        Me.Text9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9_0.Size = New System.Drawing.Size(121, 19)
        Me.Text9_0.TabIndex = 39
        Me.Text9_0.Text = "c:\cap4\w1\"
        '
        'Command10_0
        '
        Me.Command10_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10_0.Location = New System.Drawing.Point(64, 16)
        Me.Command10_0.Name = "Command10_0"
        Me.Command10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10_0.Size = New System.Drawing.Size(33, 20)
        Me.Command10_0.TabIndex = 34
        Me.Command10_0.Text = "停止"
        Me.Command10_0.UseVisualStyleBackColor = False
        '
        'Command6_0
        '
        Me.Command6_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6_0.Location = New System.Drawing.Point(32, 16)
        Me.Command6_0.Name = "Command6_0"
        Me.Command6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6_0.Size = New System.Drawing.Size(33, 20)
        Me.Command6_0.TabIndex = 30
        Me.Command6_0.Text = "送信"
        Me.Command6_0.UseVisualStyleBackColor = False
        '
        'Label4_5
        '
        Me.Label4_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_5.Location = New System.Drawing.Point(8, 136)
        Me.Label4_5.Name = "Label4_5"
        Me.Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_5.Size = New System.Drawing.Size(20, 17)
        Me.Label4_5.TabIndex = 90
        Me.Label4_5.Text = "24"
        Me.Label4_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4_4
        '
        Me.Label4_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_4.Location = New System.Drawing.Point(8, 112)
        Me.Label4_4.Name = "Label4_4"
        Me.Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_4.Size = New System.Drawing.Size(20, 17)
        Me.Label4_4.TabIndex = 89
        Me.Label4_4.Text = "23"
        Me.Label4_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4_3
        '
        Me.Label4_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_3.Location = New System.Drawing.Point(8, 88)
        Me.Label4_3.Name = "Label4_3"
        Me.Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_3.Size = New System.Drawing.Size(20, 17)
        Me.Label4_3.TabIndex = 88
        Me.Label4_3.Text = "22"
        Me.Label4_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4_2
        '
        Me.Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_2.Location = New System.Drawing.Point(8, 64)
        Me.Label4_2.Name = "Label4_2"
        Me.Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_2.Size = New System.Drawing.Size(20, 17)
        Me.Label4_2.TabIndex = 87
        Me.Label4_2.Text = "21"
        Me.Label4_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4_1
        '
        Me.Label4_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_1.Location = New System.Drawing.Point(8, 40)
        Me.Label4_1.Name = "Label4_1"
        Me.Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_1.Size = New System.Drawing.Size(20, 17)
        Me.Label4_1.TabIndex = 86
        Me.Label4_1.Text = "20"
        Me.Label4_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4_0
        '
        Me.Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_0.Location = New System.Drawing.Point(8, 16)
        Me.Label4_0.Name = "Label4_0"
        Me.Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_0.Size = New System.Drawing.Size(20, 17)
        Me.Label4_0.TabIndex = 26
        Me.Label4_0.Text = "19"
        Me.Label4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_2
        '
        Me.Frame1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_2.Controls.Add(Me.Command16_5)
        Me.Frame1_2.Controls.Add(Me.Command16_4)
        Me.Frame1_2.Controls.Add(Me.Command16_3)
        Me.Frame1_2.Controls.Add(Me.Command16_2)
        Me.Frame1_2.Controls.Add(Me.Command16_1)
        Me.Frame1_2.Controls.Add(Me.Command16_0)
        Me.Frame1_2.Controls.Add(Me.Text8_5)
        Me.Frame1_2.Controls.Add(Me.Text8_4)
        Me.Frame1_2.Controls.Add(Me.Text8_3)
        Me.Frame1_2.Controls.Add(Me.Text8_2)
        Me.Frame1_2.Controls.Add(Me.Text8_1)
        Me.Frame1_2.Controls.Add(Me.Command9_5)
        Me.Frame1_2.Controls.Add(Me.Command9_4)
        Me.Frame1_2.Controls.Add(Me.Command9_3)
        Me.Frame1_2.Controls.Add(Me.Command9_2)
        Me.Frame1_2.Controls.Add(Me.Command9_1)
        Me.Frame1_2.Controls.Add(Me.Command5_5)
        Me.Frame1_2.Controls.Add(Me.Command5_4)
        Me.Frame1_2.Controls.Add(Me.Command5_3)
        Me.Frame1_2.Controls.Add(Me.Command5_2)
        Me.Frame1_2.Controls.Add(Me.Command5_1)
        Me.Frame1_2.Controls.Add(Me.Text8_0)
        Me.Frame1_2.Controls.Add(Me.Command9_0)
        Me.Frame1_2.Controls.Add(Me.Command5_0)
        Me.Frame1_2.Controls.Add(Me.Label3_5)
        Me.Frame1_2.Controls.Add(Me.Label3_4)
        Me.Frame1_2.Controls.Add(Me.Label3_3)
        Me.Frame1_2.Controls.Add(Me.Label3_2)
        Me.Frame1_2.Controls.Add(Me.Label3_1)
        Me.Frame1_2.Controls.Add(Me.Label3_0)
        Me.Frame1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_2.Location = New System.Drawing.Point(16, 226)
        Me.Frame1_2.Name = "Frame1_2"
        Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_2.Size = New System.Drawing.Size(255, 161)
        Me.Frame1_2.TabIndex = 21
        Me.Frame1_2.TabStop = False
        Me.Frame1_2.Text = "３号機"
        '
        'Command16_5
        '
        Me.Command16_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_5.Location = New System.Drawing.Point(224, 136)
        Me.Command16_5.Name = "Command16_5"
        Me.Command16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_5.Size = New System.Drawing.Size(17, 15)
        Me.Command16_5.TabIndex = 165
        Me.Command16_5.Text = "…"
        Me.Command16_5.UseVisualStyleBackColor = False
        '
        'Command16_4
        '
        Me.Command16_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_4.Location = New System.Drawing.Point(224, 112)
        Me.Command16_4.Name = "Command16_4"
        Me.Command16_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_4.Size = New System.Drawing.Size(17, 15)
        Me.Command16_4.TabIndex = 164
        Me.Command16_4.Text = "…"
        Me.Command16_4.UseVisualStyleBackColor = False
        '
        'Command16_3
        '
        Me.Command16_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_3.Location = New System.Drawing.Point(224, 88)
        Me.Command16_3.Name = "Command16_3"
        Me.Command16_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_3.Size = New System.Drawing.Size(17, 15)
        Me.Command16_3.TabIndex = 163
        Me.Command16_3.Text = "…"
        Me.Command16_3.UseVisualStyleBackColor = False
        '
        'Command16_2
        '
        Me.Command16_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_2.Location = New System.Drawing.Point(224, 64)
        Me.Command16_2.Name = "Command16_2"
        Me.Command16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_2.Size = New System.Drawing.Size(17, 15)
        Me.Command16_2.TabIndex = 162
        Me.Command16_2.Text = "…"
        Me.Command16_2.UseVisualStyleBackColor = False
        '
        'Command16_1
        '
        Me.Command16_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_1.Location = New System.Drawing.Point(224, 40)
        Me.Command16_1.Name = "Command16_1"
        Me.Command16_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_1.Size = New System.Drawing.Size(17, 15)
        Me.Command16_1.TabIndex = 161
        Me.Command16_1.Text = "…"
        Me.Command16_1.UseVisualStyleBackColor = False
        '
        'Command16_0
        '
        Me.Command16_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command16_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command16_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16_0.Location = New System.Drawing.Point(224, 16)
        Me.Command16_0.Name = "Command16_0"
        Me.Command16_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16_0.Size = New System.Drawing.Size(17, 15)
        Me.Command16_0.TabIndex = 138
        Me.Command16_0.Text = "…"
        Me.Command16_0.UseVisualStyleBackColor = False
        '
        'Text8_5
        '
        Me.Text8_5.AcceptsReturn = True
        Me.Text8_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_5.Location = New System.Drawing.Point(96, 136)
        Me.Text8_5.MaxLength = 0
        Me.Text8_5.Name = "Text8_5"
        Me.Text8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_5.Size = New System.Drawing.Size(121, 19)
        Me.Text8_5.TabIndex = 85
        Me.Text8_5.Text = "c:\cap3\w6\"
        '
        'Text8_4
        '
        Me.Text8_4.AcceptsReturn = True
        Me.Text8_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_4.Location = New System.Drawing.Point(96, 112)
        Me.Text8_4.MaxLength = 0
        Me.Text8_4.Name = "Text8_4"
        Me.Text8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_4.Size = New System.Drawing.Size(121, 19)
        Me.Text8_4.TabIndex = 84
        Me.Text8_4.Text = "c:\cap3\w5\"
        '
        'Text8_3
        '
        Me.Text8_3.AcceptsReturn = True
        Me.Text8_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_3.Location = New System.Drawing.Point(96, 88)
        Me.Text8_3.MaxLength = 0
        Me.Text8_3.Name = "Text8_3"
        Me.Text8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_3.Size = New System.Drawing.Size(121, 19)
        Me.Text8_3.TabIndex = 83
        Me.Text8_3.Text = "c:\cap3\w4\"
        '
        'Text8_2
        '
        Me.Text8_2.AcceptsReturn = True
        Me.Text8_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_2.Location = New System.Drawing.Point(96, 64)
        Me.Text8_2.MaxLength = 0
        Me.Text8_2.Name = "Text8_2"
        Me.Text8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_2.Size = New System.Drawing.Size(121, 19)
        Me.Text8_2.TabIndex = 82
        Me.Text8_2.Text = "c:\cap3\w3\"
        '
        'Text8_1
        '
        Me.Text8_1.AcceptsReturn = True
        Me.Text8_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_1.Location = New System.Drawing.Point(96, 40)
        Me.Text8_1.MaxLength = 0
        Me.Text8_1.Name = "Text8_1"
        Me.Text8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_1.Size = New System.Drawing.Size(121, 19)
        Me.Text8_1.TabIndex = 81
        Me.Text8_1.Text = "c:\cap3\w2\"
        '
        'Command9_5
        '
        Me.Command9_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_5.Location = New System.Drawing.Point(64, 136)
        Me.Command9_5.Name = "Command9_5"
        Me.Command9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_5.Size = New System.Drawing.Size(33, 20)
        Me.Command9_5.TabIndex = 80
        Me.Command9_5.Text = "停止"
        Me.Command9_5.UseVisualStyleBackColor = False
        '
        'Command9_4
        '
        Me.Command9_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_4.Location = New System.Drawing.Point(64, 112)
        Me.Command9_4.Name = "Command9_4"
        Me.Command9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_4.Size = New System.Drawing.Size(33, 20)
        Me.Command9_4.TabIndex = 79
        Me.Command9_4.Text = "停止"
        Me.Command9_4.UseVisualStyleBackColor = False
        '
        'Command9_3
        '
        Me.Command9_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_3.Location = New System.Drawing.Point(64, 88)
        Me.Command9_3.Name = "Command9_3"
        Me.Command9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_3.Size = New System.Drawing.Size(33, 20)
        Me.Command9_3.TabIndex = 78
        Me.Command9_3.Text = "停止"
        Me.Command9_3.UseVisualStyleBackColor = False
        '
        'Command9_2
        '
        Me.Command9_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_2.Location = New System.Drawing.Point(64, 64)
        Me.Command9_2.Name = "Command9_2"
        Me.Command9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_2.Size = New System.Drawing.Size(33, 20)
        Me.Command9_2.TabIndex = 77
        Me.Command9_2.Text = "停止"
        Me.Command9_2.UseVisualStyleBackColor = False
        '
        'Command9_1
        '
        Me.Command9_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_1.Location = New System.Drawing.Point(64, 40)
        Me.Command9_1.Name = "Command9_1"
        Me.Command9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_1.Size = New System.Drawing.Size(33, 20)
        Me.Command9_1.TabIndex = 76
        Me.Command9_1.Text = "停止"
        Me.Command9_1.UseVisualStyleBackColor = False
        '
        'Command5_5
        '
        Me.Command5_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_5.Location = New System.Drawing.Point(32, 136)
        Me.Command5_5.Name = "Command5_5"
        Me.Command5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_5.Size = New System.Drawing.Size(33, 20)
        Me.Command5_5.TabIndex = 75
        Me.Command5_5.Text = "送信"
        Me.Command5_5.UseVisualStyleBackColor = False
        '
        'Command5_4
        '
        Me.Command5_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_4.Location = New System.Drawing.Point(32, 112)
        Me.Command5_4.Name = "Command5_4"
        Me.Command5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_4.Size = New System.Drawing.Size(33, 20)
        Me.Command5_4.TabIndex = 74
        Me.Command5_4.Text = "送信"
        Me.Command5_4.UseVisualStyleBackColor = False
        '
        'Command5_3
        '
        Me.Command5_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_3.Location = New System.Drawing.Point(32, 88)
        Me.Command5_3.Name = "Command5_3"
        Me.Command5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_3.Size = New System.Drawing.Size(33, 20)
        Me.Command5_3.TabIndex = 73
        Me.Command5_3.Text = "送信"
        Me.Command5_3.UseVisualStyleBackColor = False
        '
        'Command5_2
        '
        Me.Command5_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_2.Location = New System.Drawing.Point(32, 64)
        Me.Command5_2.Name = "Command5_2"
        Me.Command5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_2.Size = New System.Drawing.Size(33, 20)
        Me.Command5_2.TabIndex = 72
        Me.Command5_2.Text = "送信"
        Me.Command5_2.UseVisualStyleBackColor = False
        '
        'Command5_1
        '
        Me.Command5_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_1.Location = New System.Drawing.Point(32, 40)
        Me.Command5_1.Name = "Command5_1"
        Me.Command5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_1.Size = New System.Drawing.Size(33, 20)
        Me.Command5_1.TabIndex = 71
        Me.Command5_1.Text = "送信"
        Me.Command5_1.UseVisualStyleBackColor = False
        '
        'Text8_0
        '
        Me.Text8_0.AcceptsReturn = True
        Me.Text8_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text8_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text8_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text8_0.Location = New System.Drawing.Point(96, 16)
        Me.Text8_0.MaxLength = 0
        Me.Text8_0.Name = "Text8_0"
        Me.Text8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8_0.Size = New System.Drawing.Size(121, 19)
        Me.Text8_0.TabIndex = 38
        Me.Text8_0.Text = "c:\cap3\w1\"
        '
        'Command9_0
        '
        Me.Command9_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command9_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9_0.Location = New System.Drawing.Point(64, 16)
        Me.Command9_0.Name = "Command9_0"
        Me.Command9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9_0.Size = New System.Drawing.Size(33, 20)
        Me.Command9_0.TabIndex = 33
        Me.Command9_0.Text = "停止"
        Me.Command9_0.UseVisualStyleBackColor = False
        '
        'Command5_0
        '
        Me.Command5_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5_0.Location = New System.Drawing.Point(32, 16)
        Me.Command5_0.Name = "Command5_0"
        Me.Command5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5_0.Size = New System.Drawing.Size(33, 20)
        Me.Command5_0.TabIndex = 29
        Me.Command5_0.Text = "送信"
        Me.Command5_0.UseVisualStyleBackColor = False
        '
        'Label3_5
        '
        Me.Label3_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_5.Location = New System.Drawing.Point(8, 136)
        Me.Label3_5.Name = "Label3_5"
        Me.Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_5.Size = New System.Drawing.Size(20, 17)
        Me.Label3_5.TabIndex = 70
        Me.Label3_5.Text = "18"
        Me.Label3_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_4
        '
        Me.Label3_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_4.Location = New System.Drawing.Point(8, 112)
        Me.Label3_4.Name = "Label3_4"
        Me.Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_4.Size = New System.Drawing.Size(20, 17)
        Me.Label3_4.TabIndex = 69
        Me.Label3_4.Text = "17"
        Me.Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_3
        '
        Me.Label3_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_3.Location = New System.Drawing.Point(8, 88)
        Me.Label3_3.Name = "Label3_3"
        Me.Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_3.Size = New System.Drawing.Size(20, 17)
        Me.Label3_3.TabIndex = 68
        Me.Label3_3.Text = "16"
        Me.Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_2
        '
        Me.Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_2.Location = New System.Drawing.Point(8, 64)
        Me.Label3_2.Name = "Label3_2"
        Me.Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_2.Size = New System.Drawing.Size(20, 17)
        Me.Label3_2.TabIndex = 67
        Me.Label3_2.Text = "15"
        Me.Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_1
        '
        Me.Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_1.Location = New System.Drawing.Point(8, 40)
        Me.Label3_1.Name = "Label3_1"
        Me.Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_1.Size = New System.Drawing.Size(20, 17)
        Me.Label3_1.TabIndex = 66
        Me.Label3_1.Text = "14"
        Me.Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_0
        '
        Me.Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_0.Location = New System.Drawing.Point(8, 16)
        Me.Label3_0.Name = "Label3_0"
        Me.Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_0.Size = New System.Drawing.Size(20, 17)
        Me.Label3_0.TabIndex = 25
        Me.Label3_0.Text = "13"
        Me.Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_1.Controls.Add(Me.Command15_5)
        Me.Frame1_1.Controls.Add(Me.Command15_4)
        Me.Frame1_1.Controls.Add(Me.Command15_3)
        Me.Frame1_1.Controls.Add(Me.Command15_2)
        Me.Frame1_1.Controls.Add(Me.Command15_1)
        Me.Frame1_1.Controls.Add(Me.Command15_0)
        Me.Frame1_1.Controls.Add(Me.Command8_5)
        Me.Frame1_1.Controls.Add(Me.Command8_4)
        Me.Frame1_1.Controls.Add(Me.Command8_3)
        Me.Frame1_1.Controls.Add(Me.Command8_2)
        Me.Frame1_1.Controls.Add(Me.Command8_1)
        Me.Frame1_1.Controls.Add(Me.Command4_5)
        Me.Frame1_1.Controls.Add(Me.Command4_4)
        Me.Frame1_1.Controls.Add(Me.Command4_3)
        Me.Frame1_1.Controls.Add(Me.Command4_2)
        Me.Frame1_1.Controls.Add(Me.Command4_1)
        Me.Frame1_1.Controls.Add(Me.Text7_5)
        Me.Frame1_1.Controls.Add(Me.Text7_4)
        Me.Frame1_1.Controls.Add(Me.Text7_3)
        Me.Frame1_1.Controls.Add(Me.Text7_2)
        Me.Frame1_1.Controls.Add(Me.Text7_1)
        Me.Frame1_1.Controls.Add(Me.Text7_0)
        Me.Frame1_1.Controls.Add(Me.Command8_0)
        Me.Frame1_1.Controls.Add(Me.Command4_0)
        Me.Frame1_1.Controls.Add(Me.Label2_5)
        Me.Frame1_1.Controls.Add(Me.Label2_4)
        Me.Frame1_1.Controls.Add(Me.Label2_3)
        Me.Frame1_1.Controls.Add(Me.Label2_2)
        Me.Frame1_1.Controls.Add(Me.Label2_1)
        Me.Frame1_1.Controls.Add(Me.Label2_0)
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(554, 55)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(247, 162)
        Me.Frame1_1.TabIndex = 20
        Me.Frame1_1.TabStop = False
        Me.Frame1_1.Text = "２号機"
        '
        'Command15_5
        '
        Me.Command15_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_5.Location = New System.Drawing.Point(224, 136)
        Me.Command15_5.Name = "Command15_5"
        Me.Command15_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_5.Size = New System.Drawing.Size(17, 15)
        Me.Command15_5.TabIndex = 150
        Me.Command15_5.Text = "…"
        Me.Command15_5.UseVisualStyleBackColor = False
        '
        'Command15_4
        '
        Me.Command15_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_4.Location = New System.Drawing.Point(224, 112)
        Me.Command15_4.Name = "Command15_4"
        Me.Command15_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_4.Size = New System.Drawing.Size(17, 15)
        Me.Command15_4.TabIndex = 149
        Me.Command15_4.Text = "…"
        Me.Command15_4.UseVisualStyleBackColor = False
        '
        'Command15_3
        '
        Me.Command15_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_3.Location = New System.Drawing.Point(224, 88)
        Me.Command15_3.Name = "Command15_3"
        Me.Command15_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_3.Size = New System.Drawing.Size(17, 15)
        Me.Command15_3.TabIndex = 148
        Me.Command15_3.Text = "…"
        Me.Command15_3.UseVisualStyleBackColor = False
        '
        'Command15_2
        '
        Me.Command15_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_2.Location = New System.Drawing.Point(224, 64)
        Me.Command15_2.Name = "Command15_2"
        Me.Command15_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_2.Size = New System.Drawing.Size(17, 15)
        Me.Command15_2.TabIndex = 147
        Me.Command15_2.Text = "…"
        Me.Command15_2.UseVisualStyleBackColor = False
        '
        'Command15_1
        '
        Me.Command15_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_1.Location = New System.Drawing.Point(224, 40)
        Me.Command15_1.Name = "Command15_1"
        Me.Command15_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_1.Size = New System.Drawing.Size(17, 15)
        Me.Command15_1.TabIndex = 146
        Me.Command15_1.Text = "…"
        Me.Command15_1.UseVisualStyleBackColor = False
        '
        'Command15_0
        '
        Me.Command15_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command15_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15_0.Location = New System.Drawing.Point(224, 16)
        Me.Command15_0.Name = "Command15_0"
        Me.Command15_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15_0.Size = New System.Drawing.Size(17, 15)
        Me.Command15_0.TabIndex = 137
        Me.Command15_0.Text = "…"
        Me.Command15_0.UseVisualStyleBackColor = False
        '
        'Command8_5
        '
        Me.Command8_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_5.Location = New System.Drawing.Point(64, 136)
        Me.Command8_5.Name = "Command8_5"
        Me.Command8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_5.Size = New System.Drawing.Size(33, 20)
        Me.Command8_5.TabIndex = 65
        Me.Command8_5.Text = "停止"
        Me.Command8_5.UseVisualStyleBackColor = False
        '
        'Command8_4
        '
        Me.Command8_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_4.Location = New System.Drawing.Point(64, 112)
        Me.Command8_4.Name = "Command8_4"
        Me.Command8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_4.Size = New System.Drawing.Size(33, 20)
        Me.Command8_4.TabIndex = 64
        Me.Command8_4.Text = "停止"
        Me.Command8_4.UseVisualStyleBackColor = False
        '
        'Command8_3
        '
        Me.Command8_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_3.Location = New System.Drawing.Point(64, 88)
        Me.Command8_3.Name = "Command8_3"
        Me.Command8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_3.Size = New System.Drawing.Size(33, 20)
        Me.Command8_3.TabIndex = 63
        Me.Command8_3.Text = "停止"
        Me.Command8_3.UseVisualStyleBackColor = False
        '
        'Command8_2
        '
        Me.Command8_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_2.Location = New System.Drawing.Point(64, 64)
        Me.Command8_2.Name = "Command8_2"
        Me.Command8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_2.Size = New System.Drawing.Size(33, 20)
        Me.Command8_2.TabIndex = 62
        Me.Command8_2.Text = "停止"
        Me.Command8_2.UseVisualStyleBackColor = False
        '
        'Command8_1
        '
        Me.Command8_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_1.Location = New System.Drawing.Point(64, 40)
        Me.Command8_1.Name = "Command8_1"
        Me.Command8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_1.Size = New System.Drawing.Size(33, 20)
        Me.Command8_1.TabIndex = 61
        Me.Command8_1.Text = "停止"
        Me.Command8_1.UseVisualStyleBackColor = False
        '
        'Command4_5
        '
        Me.Command4_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_5.Location = New System.Drawing.Point(32, 136)
        Me.Command4_5.Name = "Command4_5"
        Me.Command4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_5.Size = New System.Drawing.Size(33, 20)
        Me.Command4_5.TabIndex = 60
        Me.Command4_5.Text = "送信"
        Me.Command4_5.UseVisualStyleBackColor = False
        '
        'Command4_4
        '
        Me.Command4_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_4.Location = New System.Drawing.Point(32, 112)
        Me.Command4_4.Name = "Command4_4"
        Me.Command4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_4.Size = New System.Drawing.Size(33, 20)
        Me.Command4_4.TabIndex = 59
        Me.Command4_4.Text = "送信"
        Me.Command4_4.UseVisualStyleBackColor = False
        '
        'Command4_3
        '
        Me.Command4_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_3.Location = New System.Drawing.Point(32, 88)
        Me.Command4_3.Name = "Command4_3"
        Me.Command4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_3.Size = New System.Drawing.Size(33, 20)
        Me.Command4_3.TabIndex = 58
        Me.Command4_3.Text = "送信"
        Me.Command4_3.UseVisualStyleBackColor = False
        '
        'Command4_2
        '
        Me.Command4_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_2.Location = New System.Drawing.Point(32, 64)
        Me.Command4_2.Name = "Command4_2"
        Me.Command4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_2.Size = New System.Drawing.Size(33, 20)
        Me.Command4_2.TabIndex = 57
        Me.Command4_2.Text = "送信"
        Me.Command4_2.UseVisualStyleBackColor = False
        '
        'Command4_1
        '
        Me.Command4_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_1.Location = New System.Drawing.Point(32, 40)
        Me.Command4_1.Name = "Command4_1"
        Me.Command4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_1.Size = New System.Drawing.Size(33, 20)
        Me.Command4_1.TabIndex = 56
        Me.Command4_1.Text = "送信"
        Me.Command4_1.UseVisualStyleBackColor = False
        '
        'Text7_5
        '
        Me.Text7_5.AcceptsReturn = True
        Me.Text7_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_5.Location = New System.Drawing.Point(96, 136)
        Me.Text7_5.MaxLength = 0
        Me.Text7_5.Name = "Text7_5"
        Me.Text7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_5.Size = New System.Drawing.Size(121, 19)
        Me.Text7_5.TabIndex = 50
        Me.Text7_5.Text = "c:\cap2\w6\"
        '
        'Text7_4
        '
        Me.Text7_4.AcceptsReturn = True
        Me.Text7_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_4.Location = New System.Drawing.Point(96, 112)
        Me.Text7_4.MaxLength = 0
        Me.Text7_4.Name = "Text7_4"
        Me.Text7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_4.Size = New System.Drawing.Size(121, 19)
        Me.Text7_4.TabIndex = 49
        Me.Text7_4.Text = "c:\cap2\w5\"
        '
        'Text7_3
        '
        Me.Text7_3.AcceptsReturn = True
        Me.Text7_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_3.Location = New System.Drawing.Point(96, 88)
        Me.Text7_3.MaxLength = 0
        Me.Text7_3.Name = "Text7_3"
        Me.Text7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_3.Size = New System.Drawing.Size(121, 19)
        Me.Text7_3.TabIndex = 48
        Me.Text7_3.Text = "c:\cap2\w4\"
        '
        'Text7_2
        '
        Me.Text7_2.AcceptsReturn = True
        Me.Text7_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_2.Location = New System.Drawing.Point(96, 64)
        Me.Text7_2.MaxLength = 0
        Me.Text7_2.Name = "Text7_2"
        Me.Text7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_2.Size = New System.Drawing.Size(121, 19)
        Me.Text7_2.TabIndex = 47
        Me.Text7_2.Text = "c:\cap2\w3\"
        '
        'Text7_1
        '
        Me.Text7_1.AcceptsReturn = True
        Me.Text7_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_1.Location = New System.Drawing.Point(96, 40)
        Me.Text7_1.MaxLength = 0
        Me.Text7_1.Name = "Text7_1"
        Me.Text7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_1.Size = New System.Drawing.Size(121, 19)
        Me.Text7_1.TabIndex = 46
        Me.Text7_1.Text = "c:\cap2\w2\"
        '
        'Text7_0
        '
        Me.Text7_0.AcceptsReturn = True
        Me.Text7_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text7_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text7_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text7_0.Location = New System.Drawing.Point(96, 16)
        Me.Text7_0.MaxLength = 0
        Me.Text7_0.Name = "Text7_0"
        Me.Text7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7_0.Size = New System.Drawing.Size(121, 19)
        Me.Text7_0.TabIndex = 37
        Me.Text7_0.Text = "c:\cap2\w1\"
        '
        'Command8_0
        '
        Me.Command8_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8_0.Location = New System.Drawing.Point(64, 16)
        Me.Command8_0.Name = "Command8_0"
        Me.Command8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8_0.Size = New System.Drawing.Size(33, 20)
        Me.Command8_0.TabIndex = 32
        Me.Command8_0.Text = "停止"
        Me.Command8_0.UseVisualStyleBackColor = False
        '
        'Command4_0
        '
        Me.Command4_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4_0.Location = New System.Drawing.Point(32, 16)
        Me.Command4_0.Name = "Command4_0"
        Me.Command4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4_0.Size = New System.Drawing.Size(33, 20)
        Me.Command4_0.TabIndex = 28
        Me.Command4_0.Text = "送信"
        Me.Command4_0.UseVisualStyleBackColor = False
        '
        'Label2_5
        '
        Me.Label2_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(8, 136)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(20, 17)
        Me.Label2_5.TabIndex = 55
        Me.Label2_5.Text = "12"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(8, 112)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(20, 17)
        Me.Label2_4.TabIndex = 54
        Me.Label2_4.Text = "11"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(8, 88)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(20, 17)
        Me.Label2_3.TabIndex = 53
        Me.Label2_3.Text = "10"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_2
        '
        Me.Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(8, 64)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(20, 17)
        Me.Label2_2.TabIndex = 52
        Me.Label2_2.Text = "9"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(8, 40)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(20, 17)
        Me.Label2_1.TabIndex = 51
        Me.Label2_1.Text = "8"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(8, 16)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(20, 17)
        Me.Label2_0.TabIndex = 24
        Me.Label2_0.Text = "7"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(216, 32)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(41, 42)
        Me.Command3.TabIndex = 19
        Me.Command3.Text = "停止"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_0.Controls.Add(Me.Command14_5)
        Me.Frame1_0.Controls.Add(Me.Command14_4)
        Me.Frame1_0.Controls.Add(Me.Command14_3)
        Me.Frame1_0.Controls.Add(Me.Command14_2)
        Me.Frame1_0.Controls.Add(Me.Command14_1)
        Me.Frame1_0.Controls.Add(Me.Command14_0)
        Me.Frame1_0.Controls.Add(Me.Text6_5)
        Me.Frame1_0.Controls.Add(Me.Text6_4)
        Me.Frame1_0.Controls.Add(Me.Text6_3)
        Me.Frame1_0.Controls.Add(Me.Text6_2)
        Me.Frame1_0.Controls.Add(Me.Text6_1)
        Me.Frame1_0.Controls.Add(Me.Text6_0)
        Me.Frame1_0.Controls.Add(Me.Command2_5)
        Me.Frame1_0.Controls.Add(Me.Command2_4)
        Me.Frame1_0.Controls.Add(Me.Command2_3)
        Me.Frame1_0.Controls.Add(Me.Command2_2)
        Me.Frame1_0.Controls.Add(Me.Command2_1)
        Me.Frame1_0.Controls.Add(Me.Command1_5)
        Me.Frame1_0.Controls.Add(Me.Command1_4)
        Me.Frame1_0.Controls.Add(Me.Command1_3)
        Me.Frame1_0.Controls.Add(Me.Command1_2)
        Me.Frame1_0.Controls.Add(Me.Command1_1)
        Me.Frame1_0.Controls.Add(Me.Command2_0)
        Me.Frame1_0.Controls.Add(Me.Command1_0)
        Me.Frame1_0.Controls.Add(Me.Label1_5)
        Me.Frame1_0.Controls.Add(Me.Label1_4)
        Me.Frame1_0.Controls.Add(Me.Label1_3)
        Me.Frame1_0.Controls.Add(Me.Label1_2)
        Me.Frame1_0.Controls.Add(Me.Label1_1)
        Me.Frame1_0.Controls.Add(Me.Label1_0)
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(286, 56)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(247, 161)
        Me.Frame1_0.TabIndex = 0
        Me.Frame1_0.TabStop = False
        Me.Frame1_0.Text = "１号機"
        '
        'Command14_5
        '
        Me.Command14_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_5.Location = New System.Drawing.Point(224, 136)
        Me.Command14_5.Name = "Command14_5"
        Me.Command14_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_5.Size = New System.Drawing.Size(17, 15)
        Me.Command14_5.TabIndex = 145
        Me.Command14_5.Text = "…"
        Me.Command14_5.UseVisualStyleBackColor = False
        '
        'Command14_4
        '
        Me.Command14_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_4.Location = New System.Drawing.Point(224, 112)
        Me.Command14_4.Name = "Command14_4"
        Me.Command14_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_4.Size = New System.Drawing.Size(17, 15)
        Me.Command14_4.TabIndex = 144
        Me.Command14_4.Text = "…"
        Me.Command14_4.UseVisualStyleBackColor = False
        '
        'Command14_3
        '
        Me.Command14_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_3.Location = New System.Drawing.Point(224, 88)
        Me.Command14_3.Name = "Command14_3"
        Me.Command14_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_3.Size = New System.Drawing.Size(17, 15)
        Me.Command14_3.TabIndex = 143
        Me.Command14_3.Text = "…"
        Me.Command14_3.UseVisualStyleBackColor = False
        '
        'Command14_2
        '
        Me.Command14_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_2.Location = New System.Drawing.Point(224, 64)
        Me.Command14_2.Name = "Command14_2"
        Me.Command14_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_2.Size = New System.Drawing.Size(17, 15)
        Me.Command14_2.TabIndex = 142
        Me.Command14_2.Text = "…"
        Me.Command14_2.UseVisualStyleBackColor = False
        '
        'Command14_1
        '
        Me.Command14_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_1.Location = New System.Drawing.Point(224, 40)
        Me.Command14_1.Name = "Command14_1"
        Me.Command14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_1.Size = New System.Drawing.Size(17, 15)
        Me.Command14_1.TabIndex = 141
        Me.Command14_1.Text = "…"
        Me.Command14_1.UseVisualStyleBackColor = False
        '
        'Command14_0
        '
        Me.Command14_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14_0.Location = New System.Drawing.Point(224, 16)
        Me.Command14_0.Name = "Command14_0"
        Me.Command14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14_0.Size = New System.Drawing.Size(17, 15)
        Me.Command14_0.TabIndex = 136
        Me.Command14_0.Text = "…"
        Me.Command14_0.UseVisualStyleBackColor = False
        '
        'Text6_5
        '
        Me.Text6_5.AcceptsReturn = True
        Me.Text6_5.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_5.Location = New System.Drawing.Point(96, 136)
        Me.Text6_5.MaxLength = 0
        Me.Text6_5.Name = "Text6_5"
        Me.Text6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_5.Size = New System.Drawing.Size(121, 19)
        Me.Text6_5.TabIndex = 45
        Me.Text6_5.Text = "c:\cap1\w6\"
        '
        'Text6_4
        '
        Me.Text6_4.AcceptsReturn = True
        Me.Text6_4.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_4.Location = New System.Drawing.Point(96, 112)
        Me.Text6_4.MaxLength = 0
        Me.Text6_4.Name = "Text6_4"
        Me.Text6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_4.Size = New System.Drawing.Size(121, 19)
        Me.Text6_4.TabIndex = 44
        Me.Text6_4.Text = "c:\cap1\w5\"
        '
        'Text6_3
        '
        Me.Text6_3.AcceptsReturn = True
        Me.Text6_3.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_3.Location = New System.Drawing.Point(96, 88)
        Me.Text6_3.MaxLength = 0
        Me.Text6_3.Name = "Text6_3"
        Me.Text6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_3.Size = New System.Drawing.Size(121, 19)
        Me.Text6_3.TabIndex = 43
        Me.Text6_3.Text = "c:\cap1\w4\"
        '
        'Text6_2
        '
        Me.Text6_2.AcceptsReturn = True
        Me.Text6_2.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_2.Location = New System.Drawing.Point(96, 64)
        Me.Text6_2.MaxLength = 0
        Me.Text6_2.Name = "Text6_2"
        Me.Text6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_2.Size = New System.Drawing.Size(121, 19)
        Me.Text6_2.TabIndex = 42
        Me.Text6_2.Text = "c:\cap1\w3\"
        '
        'Text6_1
        '
        Me.Text6_1.AcceptsReturn = True
        Me.Text6_1.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_1.Location = New System.Drawing.Point(96, 40)
        Me.Text6_1.MaxLength = 0
        Me.Text6_1.Name = "Text6_1"
        Me.Text6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_1.Size = New System.Drawing.Size(121, 19)
        Me.Text6_1.TabIndex = 41
        Me.Text6_1.Text = "c:\cap1\w2\"
        '
        'Text6_0
        '
        Me.Text6_0.AcceptsReturn = True
        Me.Text6_0.BackColor = System.Drawing.SystemColors.Window
        Me.Text6_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text6_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text6_0.Location = New System.Drawing.Point(96, 16)
        Me.Text6_0.MaxLength = 0
        Me.Text6_0.Name = "Text6_0"
        Me.Text6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6_0.Size = New System.Drawing.Size(121, 19)
        Me.Text6_0.TabIndex = 36
        Me.Text6_0.Text = "c:\cap1\w1\"
        '
        'Command2_5
        '
        Me.Command2_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_5.Location = New System.Drawing.Point(64, 136)
        Me.Command2_5.Name = "Command2_5"
        Me.Command2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_5.Size = New System.Drawing.Size(33, 20)
        Me.Command2_5.TabIndex = 18
        Me.Command2_5.Text = "停止"
        Me.Command2_5.UseVisualStyleBackColor = False
        '
        'Command2_4
        '
        Me.Command2_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_4.Location = New System.Drawing.Point(64, 112)
        Me.Command2_4.Name = "Command2_4"
        Me.Command2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_4.Size = New System.Drawing.Size(33, 20)
        Me.Command2_4.TabIndex = 17
        Me.Command2_4.Text = "停止"
        Me.Command2_4.UseVisualStyleBackColor = False
        '
        'Command2_3
        '
        Me.Command2_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_3.Location = New System.Drawing.Point(64, 88)
        Me.Command2_3.Name = "Command2_3"
        Me.Command2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_3.Size = New System.Drawing.Size(33, 20)
        Me.Command2_3.TabIndex = 16
        Me.Command2_3.Text = "停止"
        Me.Command2_3.UseVisualStyleBackColor = False
        '
        'Command2_2
        '
        Me.Command2_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_2.Location = New System.Drawing.Point(64, 64)
        Me.Command2_2.Name = "Command2_2"
        Me.Command2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_2.Size = New System.Drawing.Size(33, 20)
        Me.Command2_2.TabIndex = 15
        Me.Command2_2.Text = "停止"
        Me.Command2_2.UseVisualStyleBackColor = False
        '
        'Command2_1
        '
        Me.Command2_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_1.Location = New System.Drawing.Point(64, 40)
        Me.Command2_1.Name = "Command2_1"
        Me.Command2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_1.Size = New System.Drawing.Size(33, 20)
        Me.Command2_1.TabIndex = 14
        Me.Command2_1.Text = "停止"
        Me.Command2_1.UseVisualStyleBackColor = False
        '
        'Command1_5
        '
        Me.Command1_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_5.Location = New System.Drawing.Point(32, 136)
        Me.Command1_5.Name = "Command1_5"
        Me.Command1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_5.Size = New System.Drawing.Size(33, 20)
        Me.Command1_5.TabIndex = 13
        Me.Command1_5.Text = "送信"
        Me.Command1_5.UseVisualStyleBackColor = False
        '
        'Command1_4
        '
        Me.Command1_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_4.Location = New System.Drawing.Point(32, 112)
        Me.Command1_4.Name = "Command1_4"
        Me.Command1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_4.Size = New System.Drawing.Size(33, 20)
        Me.Command1_4.TabIndex = 12
        Me.Command1_4.Text = "送信"
        Me.Command1_4.UseVisualStyleBackColor = False
        '
        'Command1_3
        '
        Me.Command1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_3.Location = New System.Drawing.Point(32, 88)
        Me.Command1_3.Name = "Command1_3"
        Me.Command1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_3.Size = New System.Drawing.Size(33, 20)
        Me.Command1_3.TabIndex = 11
        Me.Command1_3.Text = "送信"
        Me.Command1_3.UseVisualStyleBackColor = False
        '
        'Command1_2
        '
        Me.Command1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_2.Location = New System.Drawing.Point(32, 64)
        Me.Command1_2.Name = "Command1_2"
        Me.Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_2.Size = New System.Drawing.Size(33, 20)
        Me.Command1_2.TabIndex = 10
        Me.Command1_2.Text = "送信"
        Me.Command1_2.UseVisualStyleBackColor = False
        '
        'Command1_1
        '
        Me.Command1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_1.Location = New System.Drawing.Point(32, 40)
        Me.Command1_1.Name = "Command1_1"
        Me.Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_1.Size = New System.Drawing.Size(33, 20)
        Me.Command1_1.TabIndex = 9
        Me.Command1_1.Text = "送信"
        Me.Command1_1.UseVisualStyleBackColor = False
        '
        'Command2_0
        '
        Me.Command2_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2_0.Location = New System.Drawing.Point(64, 16)
        Me.Command2_0.Name = "Command2_0"
        Me.Command2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2_0.Size = New System.Drawing.Size(33, 20)
        Me.Command2_0.TabIndex = 2
        Me.Command2_0.Text = "停止"
        Me.Command2_0.UseVisualStyleBackColor = False
        '
        'Command1_0
        '
        Me.Command1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_0.Location = New System.Drawing.Point(32, 16)
        Me.Command1_0.Name = "Command1_0"
        Me.Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_0.Size = New System.Drawing.Size(33, 20)
        Me.Command1_0.TabIndex = 1
        Me.Command1_0.Text = "送信"
        Me.Command1_0.UseVisualStyleBackColor = False
        '
        'Label1_5
        '
        Me.Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_5.Location = New System.Drawing.Point(8, 136)
        Me.Label1_5.Name = "Label1_5"
        Me.Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_5.Size = New System.Drawing.Size(20, 17)
        Me.Label1_5.TabIndex = 8
        Me.Label1_5.Text = "6"
        Me.Label1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1_4
        '
        Me.Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_4.Location = New System.Drawing.Point(8, 112)
        Me.Label1_4.Name = "Label1_4"
        Me.Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_4.Size = New System.Drawing.Size(20, 17)
        Me.Label1_4.TabIndex = 7
        Me.Label1_4.Text = "5"
        Me.Label1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1_3
        '
        Me.Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.Location = New System.Drawing.Point(8, 88)
        Me.Label1_3.Name = "Label1_3"
        Me.Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_3.Size = New System.Drawing.Size(20, 17)
        Me.Label1_3.TabIndex = 6
        Me.Label1_3.Text = "4"
        Me.Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1_2
        '
        Me.Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.Location = New System.Drawing.Point(8, 64)
        Me.Label1_2.Name = "Label1_2"
        Me.Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_2.Size = New System.Drawing.Size(20, 17)
        Me.Label1_2.TabIndex = 5
        Me.Label1_2.Text = "3"
        Me.Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1_1
        '
        Me.Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.Location = New System.Drawing.Point(8, 40)
        Me.Label1_1.Name = "Label1_1"
        Me.Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_1.Size = New System.Drawing.Size(20, 17)
        Me.Label1_1.TabIndex = 4
        Me.Label1_1.Text = "2"
        Me.Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1_0
        '
        Me.Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_0.Location = New System.Drawing.Point(8, 16)
        Me.Label1_0.Name = "Label1_0"
        Me.Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_0.Size = New System.Drawing.Size(20, 17)
        Me.Label1_0.TabIndex = 3
        Me.Label1_0.Text = "1"
        Me.Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(122, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(41, 19)
        Me.Label15.TabIndex = 187
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14_1
        '
        Me.Label14_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label14_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14_1.Location = New System.Drawing.Point(176, 189)
        Me.Label14_1.Name = "Label14_1"
        Me.Label14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14_1.Size = New System.Drawing.Size(65, 17)
        Me.Label14_1.TabIndex = 186
        Me.Label14_1.Text = "拡大"
        Me.Label14_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14_0
        '
        Me.Label14_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label14_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14_0.Location = New System.Drawing.Point(75, 189)
        Me.Label14_0.Name = "Label14_0"
        Me.Label14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14_0.Size = New System.Drawing.Size(68, 17)
        Me.Label14_0.TabIndex = 185
        Me.Label14_0.Text = "<- 回転 ->"
        Me.Label14_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(568, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(105, 17)
        Me.Label13.TabIndex = 178
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Visible = False
        '
        'Label12_1
        '
        Me.Label12_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label12_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12_1.Location = New System.Drawing.Point(10, 51)
        Me.Label12_1.Name = "Label12_1"
        Me.Label12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12_1.Size = New System.Drawing.Size(49, 17)
        Me.Label12_1.TabIndex = 176
        Me.Label12_1.Text = "サイズ"
        Me.Label12_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12_0
        '
        Me.Label12_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label12_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12_0.Location = New System.Drawing.Point(12, 31)
        Me.Label12_0.Name = "Label12_0"
        Me.Label12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12_0.Size = New System.Drawing.Size(49, 17)
        Me.Label12_0.TabIndex = 175
        Me.Label12_0.Text = "形式"
        Me.Label12_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Enabled = False
        Me.Image1.Location = New System.Drawing.Point(736, 0)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(41, 17)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 189
        Me.Image1.TabStop = False
        Me.Image1.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(266, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(41, 17)
        Me.Label11.TabIndex = 172
        Me.Label11.Text = "File2"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(264, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(49, 17)
        Me.Label10.TabIndex = 170
        Me.Label10.Text = "File1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(56, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(97, 17)
        Me.Label9.TabIndex = 167
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(56, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(69, 17)
        Me.Label8.TabIndex = 166
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(224, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(33, 17)
        Me.Label7.TabIndex = 135
        Me.Label7.Text = "Msec"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(27, 17)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Run"
        '
        'JPGQUL_0
        '
        Me.JPGQUL_0.Index = 0
        Me.JPGQUL_0.Text = "10"
        '
        'JPGQUL_1
        '
        Me.JPGQUL_1.Index = 1
        Me.JPGQUL_1.Text = "20"
        '
        'JPGQUL_2
        '
        Me.JPGQUL_2.Index = 2
        Me.JPGQUL_2.Text = "30"
        '
        'JPGQUL_3
        '
        Me.JPGQUL_3.Index = 3
        Me.JPGQUL_3.Text = "40"
        '
        'JPGQUL_4
        '
        Me.JPGQUL_4.Index = 4
        Me.JPGQUL_4.Text = "50"
        '
        'JPGQUL_5
        '
        Me.JPGQUL_5.Index = 5
        Me.JPGQUL_5.Text = "60"
        '
        'JPGQUL_6
        '
        Me.JPGQUL_6.Index = 6
        Me.JPGQUL_6.Text = "70"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.HELPMENU, Me.JPGQULTY})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuEnd})
        Me.MenuFile.Text = "ファイル"
        '
        'MenuEnd
        '
        Me.MenuEnd.Index = 0
        Me.MenuEnd.Text = "終了"
        '
        'HELPMENU
        '
        Me.HELPMENU.Index = 1
        Me.HELPMENU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.HELPDISPLAY, Me.VERSIONMENU})
        Me.HELPMENU.Text = "HELP"
        '
        'HELPDISPLAY
        '
        Me.HELPDISPLAY.Index = 0
        Me.HELPDISPLAY.Text = "ヘルプ"
        '
        'VERSIONMENU
        '
        Me.VERSIONMENU.Index = 1
        Me.VERSIONMENU.Text = "VERSION"
        '
        'JPGQULTY
        '
        Me.JPGQULTY.Index = 2
        Me.JPGQULTY.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.JPGQUL_0, Me.JPGQUL_1, Me.JPGQUL_2, Me.JPGQUL_3, Me.JPGQUL_4, Me.JPGQUL_5, Me.JPGQUL_6})
        Me.JPGQULTY.Text = "JPG品質"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(629, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(72, 32)
        Me.Button1.TabIndex = 190
        Me.Button1.Text = "初期設定"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(393, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(64, 30)
        Me.Button2.TabIndex = 191
        Me.Button2.Text = "全送信"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(463, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(64, 30)
        Me.Button3.TabIndex = 192
        Me.Button3.Text = "全停止"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 11)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(814, 446)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.HScroll1_1)
        Me.Controls.Add(Me.HScroll1_0)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Text12)
        Me.Controls.Add(Me.Text11)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Command20)
        Me.Controls.Add(Me.Command21)
        Me.Controls.Add(Me.Command19)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Command13)
        Me.Controls.Add(Me.Command12)
        Me.Controls.Add(Me.Frame1_4)
        Me.Controls.Add(Me.Frame1_3)
        Me.Controls.Add(Me.Frame1_2)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14_1)
        Me.Controls.Add(Me.Label14_0)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12_1)
        Me.Controls.Add(Me.Label12_0)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 49)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "カメラ試験"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
