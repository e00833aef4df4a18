Partial Friend Class Form6
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'NOTE: The following procedure is required by the Windows Form Designer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.MENUFILE = New System.Windows.Forms.MenuItem
		Me.MENUEXIT = New System.Windows.Forms.MenuItem
		Me.MENUHELP = New System.Windows.Forms.MenuItem
		Me.MENUHDSP = New System.Windows.Forms.MenuItem
		Me.MENUVER = New System.Windows.Forms.MenuItem
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._Option1_0 = New System.Windows.Forms.RadioButton
		Me._Text1_0 = New System.Windows.Forms.TextBox
		Me._Command1_0 = New System.Windows.Forms.Button
		Me._Option1_1 = New System.Windows.Forms.RadioButton
		Me._Text1_1 = New System.Windows.Forms.TextBox
		Me._Command1_1 = New System.Windows.Forms.Button
		Me._Option1_2 = New System.Windows.Forms.RadioButton
		Me._Text1_2 = New System.Windows.Forms.TextBox
		Me._Command1_2 = New System.Windows.Forms.Button
		Me._Option1_3 = New System.Windows.Forms.RadioButton
		Me._Text1_3 = New System.Windows.Forms.TextBox
		Me._Command1_3 = New System.Windows.Forms.Button
		Me._Option1_4 = New System.Windows.Forms.RadioButton
		Me._Text1_4 = New System.Windows.Forms.TextBox
		Me._Command1_4 = New System.Windows.Forms.Button
		Me._Option1_5 = New System.Windows.Forms.RadioButton
		Me._Text1_5 = New System.Windows.Forms.TextBox
		Me._Command1_5 = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Command8 = New System.Windows.Forms.Button
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Combo2 = New System.Windows.Forms.ComboBox
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Combo3_0 = New System.Windows.Forms.ComboBox
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Combo3_1 = New System.Windows.Forms.ComboBox
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.Command2 = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command10 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.HScroll1 = New System.Windows.Forms.HScrollBar
		Me._Command12_0 = New System.Windows.Forms.Button
		Me._Command12_1 = New System.Windows.Forms.Button
		Me.Label9 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Command5 = New System.Windows.Forms.Button
		Me.Command6 = New System.Windows.Forms.Button
		Me.Command16 = New System.Windows.Forms.Button
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me._Combo4_0 = New System.Windows.Forms.ComboBox
		Me._Combo4_1 = New System.Windows.Forms.ComboBox
		Me._Combo4_2 = New System.Windows.Forms.ComboBox
		Me._Combo4_3 = New System.Windows.Forms.ComboBox
		Me._Combo4_4 = New System.Windows.Forms.ComboBox
		Me._Combo4_5 = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Combo5 = New System.Windows.Forms.ComboBox
		Me.Command19 = New System.Windows.Forms.Button
		Me.Command18 = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me._Command13_0 = New System.Windows.Forms.Button
		Me._Command13_1 = New System.Windows.Forms.Button
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me._Command11_0 = New System.Windows.Forms.Button
		Me._Command11_1 = New System.Windows.Forms.Button
		Me.Command15 = New System.Windows.Forms.Button
		Me.Command7 = New System.Windows.Forms.Button
		Me.Command17 = New System.Windows.Forms.Button
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.Command9 = New System.Windows.Forms.Button
		Me.Command14 = New System.Windows.Forms.Button
		Me.Option3 = New System.Windows.Forms.RadioButton
		Me.Text10 = New System.Windows.Forms.TextBox
		Me.Text12 = New System.Windows.Forms.TextBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Combo3 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.Combo4 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.Command1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Command11 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Command12 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Command13 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.SuspendLayout()
		Me.Text = "画像編集"
		Me.Name = "Form6"
		Me.Font = New System.Drawing.Font("Noto Sans CJK JP", 9!)
		Me.ClientSize = New System.Drawing.Size(904, 552)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.MENUFILE.Text = "ファイル"
		Me.MENUEXIT.Text = "終了"
		Me.MENUHELP.Text = "ヘルプ"
		Me.MENUHDSP.Text = "目次"
		Me.MENUVER.Text = "バージョン"
		Me.MENUFILE.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENUEXIT})
		Me.MENUHELP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENUHDSP, Me.MENUVER})
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENUFILE, Me.MENUHELP})
		Me.Menu = Me.MainMenu1
		Me.Timer1.Enabled = False
		Me.Timer1.Interval = 200
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Location = New System.Drawing.Point(8, 4)
		Me.Frame1.Size = New System.Drawing.Size(376, 504)
		Me.Frame1.Text = "蓄積ファイル"
		Me.Controls.Add(Me.Frame1)
		Me._Option1_0.Name = "_Option1_0"
		Me._Option1_0.Location = New System.Drawing.Point(8, 20)
		Me._Option1_0.Size = New System.Drawing.Size(72, 22)
		Me._Option1_0.Text = "１号機"
		Me._Option1_0.Checked = True
		Me.Frame1.Controls.Add(Me._Option1_0)
		Me._Text1_0.Name = "_Text1_0"
		Me._Text1_0.Location = New System.Drawing.Point(82, 20)
		Me._Text1_0.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_0)
		Me._Command1_0.Name = "_Command1_0"
		Me._Command1_0.Location = New System.Drawing.Point(318, 19)
		Me._Command1_0.Size = New System.Drawing.Size(50, 23)
		Me._Command1_0.Text = "参照"
		Me._Command1_0.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_0)
		Me._Option1_1.Name = "_Option1_1"
		Me._Option1_1.Location = New System.Drawing.Point(8, 46)
		Me._Option1_1.Size = New System.Drawing.Size(72, 22)
		Me._Option1_1.Text = "２号機"
		Me.Frame1.Controls.Add(Me._Option1_1)
		Me._Text1_1.Name = "_Text1_1"
		Me._Text1_1.Location = New System.Drawing.Point(82, 46)
		Me._Text1_1.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_1)
		Me._Command1_1.Name = "_Command1_1"
		Me._Command1_1.Location = New System.Drawing.Point(318, 45)
		Me._Command1_1.Size = New System.Drawing.Size(50, 23)
		Me._Command1_1.Text = "参照"
		Me._Command1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_1)
		Me._Option1_2.Name = "_Option1_2"
		Me._Option1_2.Location = New System.Drawing.Point(8, 72)
		Me._Option1_2.Size = New System.Drawing.Size(72, 22)
		Me._Option1_2.Text = "３号機"
		Me.Frame1.Controls.Add(Me._Option1_2)
		Me._Text1_2.Name = "_Text1_2"
		Me._Text1_2.Location = New System.Drawing.Point(82, 72)
		Me._Text1_2.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_2)
		Me._Command1_2.Name = "_Command1_2"
		Me._Command1_2.Location = New System.Drawing.Point(318, 71)
		Me._Command1_2.Size = New System.Drawing.Size(50, 23)
		Me._Command1_2.Text = "参照"
		Me._Command1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_2)
		Me._Option1_3.Name = "_Option1_3"
		Me._Option1_3.Location = New System.Drawing.Point(8, 98)
		Me._Option1_3.Size = New System.Drawing.Size(72, 22)
		Me._Option1_3.Text = "４号機"
		Me.Frame1.Controls.Add(Me._Option1_3)
		Me._Text1_3.Name = "_Text1_3"
		Me._Text1_3.Location = New System.Drawing.Point(82, 98)
		Me._Text1_3.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_3)
		Me._Command1_3.Name = "_Command1_3"
		Me._Command1_3.Location = New System.Drawing.Point(318, 97)
		Me._Command1_3.Size = New System.Drawing.Size(50, 23)
		Me._Command1_3.Text = "参照"
		Me._Command1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_3)
		Me._Option1_4.Name = "_Option1_4"
		Me._Option1_4.Location = New System.Drawing.Point(8, 124)
		Me._Option1_4.Size = New System.Drawing.Size(72, 22)
		Me._Option1_4.Text = "５号機"
		Me.Frame1.Controls.Add(Me._Option1_4)
		Me._Text1_4.Name = "_Text1_4"
		Me._Text1_4.Location = New System.Drawing.Point(82, 124)
		Me._Text1_4.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_4)
		Me._Command1_4.Name = "_Command1_4"
		Me._Command1_4.Location = New System.Drawing.Point(318, 123)
		Me._Command1_4.Size = New System.Drawing.Size(50, 23)
		Me._Command1_4.Text = "参照"
		Me._Command1_4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_4)
		Me._Option1_5.Name = "_Option1_5"
		Me._Option1_5.Location = New System.Drawing.Point(8, 150)
		Me._Option1_5.Size = New System.Drawing.Size(72, 22)
		Me._Option1_5.Text = "集計用"
		Me.Frame1.Controls.Add(Me._Option1_5)
		Me._Text1_5.Name = "_Text1_5"
		Me._Text1_5.Location = New System.Drawing.Point(82, 150)
		Me._Text1_5.Size = New System.Drawing.Size(232, 21)
		Me.Frame1.Controls.Add(Me._Text1_5)
		Me._Command1_5.Name = "_Command1_5"
		Me._Command1_5.Location = New System.Drawing.Point(318, 149)
		Me._Command1_5.Size = New System.Drawing.Size(50, 23)
		Me._Command1_5.Text = "参照"
		Me._Command1_5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Command1_5)
		Me.Label2.Name = "Label2"
		Me.Label2.Location = New System.Drawing.Point(8, 186)
		Me.Label2.Size = New System.Drawing.Size(72, 18)
		Me.Label2.Text = "監視カメラ"
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Text2.Name = "Text2"
		Me.Text2.Location = New System.Drawing.Point(82, 182)
		Me.Text2.Size = New System.Drawing.Size(90, 21)
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.ReadOnly = True
		Me.Frame1.Controls.Add(Me.Text2)
		Me.Command8.Name = "Command8"
		Me.Command8.Location = New System.Drawing.Point(256, 180)
		Me.Command8.Size = New System.Drawing.Size(112, 25)
		Me.Command8.Text = "設定保存"
		Me.Command8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Command8)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.Location = New System.Drawing.Point(8, 214)
		Me.Combo1.Size = New System.Drawing.Size(62, 21)
		Me.Combo1.Items.AddRange(New Object() {"2004","2005","2006","2007","2008","2009","2010","2011","2012","2013","2014","2015","2016","2017","2018","2019","2020","2021","2022","2023","2024","2025","2026","2027","2028","2029","2030","2031","2032","2033","2034","2035","2036","2037","2038","2039","2040"})
		Me.Frame1.Controls.Add(Me.Combo1)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.Location = New System.Drawing.Point(72, 217)
		Me._Label1_0.Size = New System.Drawing.Size(18, 18)
		Me._Label1_0.Text = "年"
		Me.Frame1.Controls.Add(Me._Label1_0)
		Me.Combo2.Name = "Combo2"
		Me.Combo2.Location = New System.Drawing.Point(92, 214)
		Me.Combo2.Size = New System.Drawing.Size(44, 21)
		Me.Combo2.Items.AddRange(New Object() {"01","02","03","04","05","06","07","08","09","10","11","12"})
		Me.Frame1.Controls.Add(Me.Combo2)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.Location = New System.Drawing.Point(138, 217)
		Me._Label1_1.Size = New System.Drawing.Size(18, 18)
		Me._Label1_1.Text = "月"
		Me.Frame1.Controls.Add(Me._Label1_1)
		Me._Combo3_0.Name = "_Combo3_0"
		Me._Combo3_0.Location = New System.Drawing.Point(158, 214)
		Me._Combo3_0.Size = New System.Drawing.Size(44, 21)
		Me.Frame1.Controls.Add(Me._Combo3_0)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.Location = New System.Drawing.Point(204, 217)
		Me._Label1_2.Size = New System.Drawing.Size(28, 18)
		Me._Label1_2.Text = "日～"
		Me.Frame1.Controls.Add(Me._Label1_2)
		Me._Combo3_1.Name = "_Combo3_1"
		Me._Combo3_1.Location = New System.Drawing.Point(234, 214)
		Me._Combo3_1.Size = New System.Drawing.Size(44, 21)
		Me.Frame1.Controls.Add(Me._Combo3_1)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.Location = New System.Drawing.Point(280, 217)
		Me._Label1_3.Size = New System.Drawing.Size(18, 18)
		Me._Label1_3.Text = "日"
		Me.Frame1.Controls.Add(Me._Label1_3)
		Me.Command2.Name = "Command2"
		Me.Command2.Location = New System.Drawing.Point(300, 212)
		Me.Command2.Size = New System.Drawing.Size(68, 25)
		Me.Command2.Text = "一覧表示"
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Command2)
		Me.List1.Name = "List1"
		Me.List1.Location = New System.Drawing.Point(8, 244)
		Me.List1.Size = New System.Drawing.Size(360, 212)
		Me.Frame1.Controls.Add(Me.List1)
		Me.Text3.Name = "Text3"
		Me.Text3.Location = New System.Drawing.Point(8, 464)
		Me.Text3.Size = New System.Drawing.Size(72, 21)
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.ReadOnly = True
		Me.Frame1.Controls.Add(Me.Text3)
		Me.Text4.Name = "Text4"
		Me.Text4.Location = New System.Drawing.Point(84, 464)
		Me.Text4.Size = New System.Drawing.Size(208, 21)
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.ReadOnly = True
		Me.Frame1.Controls.Add(Me.Text4)
		Me.Command3.Name = "Command3"
		Me.Command3.Location = New System.Drawing.Point(296, 462)
		Me.Command3.Size = New System.Drawing.Size(72, 25)
		Me.Command3.Text = "編集開始"
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Command3)
		Me.Command10.Name = "Command10"
		Me.Command10.Location = New System.Drawing.Point(8, 516)
		Me.Command10.Size = New System.Drawing.Size(88, 28)
		Me.Command10.Text = "色設定"
		Me.Command10.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.Command10)
		Me.Command4.Name = "Command4"
		Me.Command4.Location = New System.Drawing.Point(296, 516)
		Me.Command4.Size = New System.Drawing.Size(88, 28)
		Me.Command4.Text = "終了"
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.Command4)
		Me.Label3.Name = "Label3"
		Me.Label3.Location = New System.Drawing.Point(392, 10)
		Me.Label3.Size = New System.Drawing.Size(80, 18)
		Me.Label3.Text = "編集ファイル"
		Me.Controls.Add(Me.Label3)
		Me.Text5.Name = "Text5"
		Me.Text5.Location = New System.Drawing.Point(474, 8)
		Me.Text5.Size = New System.Drawing.Size(238, 21)
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.ReadOnly = True
		Me.Controls.Add(Me.Text5)
		Me.Image1.Name = "Image1"
		Me.Image1.Location = New System.Drawing.Point(392, 34)
		Me.Image1.Size = New System.Drawing.Size(320, 240)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Controls.Add(Me.Image1)
		Me.HScroll1.Name = "HScroll1"
		Me.HScroll1.Location = New System.Drawing.Point(392, 278)
		Me.HScroll1.Size = New System.Drawing.Size(320, 18)
		Me.HScroll1.LargeChange = 1
		Me.HScroll1.SmallChange = 1
		Me.HScroll1.Minimum = 0
		Me.HScroll1.Maximum = 0
		Me.Controls.Add(Me.HScroll1)
		Me._Command12_0.Name = "_Command12_0"
		Me._Command12_0.Location = New System.Drawing.Point(392, 300)
		Me._Command12_0.Size = New System.Drawing.Size(60, 25)
		Me._Command12_0.Text = "再生"
		Me._Command12_0.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me._Command12_0)
		Me._Command12_1.Name = "_Command12_1"
		Me._Command12_1.Location = New System.Drawing.Point(456, 300)
		Me._Command12_1.Size = New System.Drawing.Size(60, 25)
		Me._Command12_1.Text = "停止"
		Me._Command12_1.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me._Command12_1)
		Me.Label9.Name = "Label9"
		Me.Label9.Location = New System.Drawing.Point(522, 304)
		Me.Label9.Size = New System.Drawing.Size(190, 18)
		Me.Label9.Text = "画像クリックで拡大表示"
		Me.Controls.Add(Me.Label9)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Location = New System.Drawing.Point(392, 330)
		Me.Frame3.Size = New System.Drawing.Size(140, 96)
		Me.Frame3.Text = "変換サイズ"
		Me.Controls.Add(Me.Frame3)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.Location = New System.Drawing.Point(12, 20)
		Me._Option2_0.Size = New System.Drawing.Size(120, 22)
		Me._Option2_0.Text = "640*480"
		Me.Frame3.Controls.Add(Me._Option2_0)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.Location = New System.Drawing.Point(12, 44)
		Me._Option2_1.Size = New System.Drawing.Size(120, 22)
		Me._Option2_1.Text = "320*240"
		Me.Frame3.Controls.Add(Me._Option2_1)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.Location = New System.Drawing.Point(12, 68)
		Me._Option2_2.Size = New System.Drawing.Size(120, 22)
		Me._Option2_2.Text = "160*120"
		Me.Frame3.Controls.Add(Me._Option2_2)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Location = New System.Drawing.Point(540, 330)
		Me.Frame4.Size = New System.Drawing.Size(172, 96)
		Me.Frame4.Text = "画像"
		Me.Controls.Add(Me.Frame4)
		Me.Command5.Name = "Command5"
		Me.Command5.Location = New System.Drawing.Point(8, 20)
		Me.Command5.Size = New System.Drawing.Size(76, 28)
		Me.Command5.Text = "コピー"
		Me.Command5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Command5)
		Me.Command6.Name = "Command6"
		Me.Command6.Location = New System.Drawing.Point(88, 20)
		Me.Command6.Size = New System.Drawing.Size(76, 28)
		Me.Command6.Text = "貼り付け"
		Me.Command6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Command6)
		Me.Command16.Name = "Command16"
		Me.Command16.Location = New System.Drawing.Point(8, 56)
		Me.Command16.Size = New System.Drawing.Size(156, 28)
		Me.Command16.Text = "サイズ変換"
		Me.Command16.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Command16)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Location = New System.Drawing.Point(392, 432)
		Me.Frame8.Size = New System.Drawing.Size(320, 84)
		Me.Frame8.Text = "処理日"
		Me.Controls.Add(Me.Frame8)
		Me._Combo4_0.Name = "_Combo4_0"
		Me._Combo4_0.Location = New System.Drawing.Point(8, 20)
		Me._Combo4_0.Size = New System.Drawing.Size(58, 21)
		Me._Combo4_0.Items.AddRange(New Object() {"2004","2005","2006","2007","2008","2009","2010","2011","2012","2013","2014","2015","2016","2017","2018","2019","2020","2021","2022","2023","2024","2025","2026","2027","2028","2029","2030","2031","2032","2033","2034","2035","2036","2037","2038","2039","2040"})
		Me.Frame8.Controls.Add(Me._Combo4_0)
		Me._Combo4_1.Name = "_Combo4_1"
		Me._Combo4_1.Location = New System.Drawing.Point(70, 20)
		Me._Combo4_1.Size = New System.Drawing.Size(44, 21)
		Me._Combo4_1.Items.AddRange(New Object() {"01","02","03","04","05","06","07","08","09","10","11","12"})
		Me.Frame8.Controls.Add(Me._Combo4_1)
		Me._Combo4_2.Name = "_Combo4_2"
		Me._Combo4_2.Location = New System.Drawing.Point(118, 20)
		Me._Combo4_2.Size = New System.Drawing.Size(44, 21)
		Me._Combo4_2.Items.AddRange(New Object() {"01","02","03","04","05","06","07","08","09","10","11","12","13","14","15","16","17","18","19","20","21","22","23","24","25","26","27","28","29","30","31"})
		Me.Frame8.Controls.Add(Me._Combo4_2)
		Me._Combo4_3.Name = "_Combo4_3"
		Me._Combo4_3.Location = New System.Drawing.Point(166, 20)
		Me._Combo4_3.Size = New System.Drawing.Size(44, 21)
		Me._Combo4_3.Items.AddRange(New Object() {"00","01","02","03","04","05","06","07","08","09","10","11","12","13","14","15","16","17","18","19","20","21","22","23"})
		Me.Frame8.Controls.Add(Me._Combo4_3)
		Me._Combo4_4.Name = "_Combo4_4"
		Me._Combo4_4.Location = New System.Drawing.Point(214, 20)
		Me._Combo4_4.Size = New System.Drawing.Size(44, 21)
		Me._Combo4_4.Items.AddRange(New Object() {"00","01","02","03","04","05","06","07","08","09","10","11","12","13","14","15","16","17","18","19","20","21","22","23","24","25","26","27","28","29","30","31","32","33","34","35","36","37","38","39","40","41","42","43","44","45","46","47","48","49","50","51","52","53","54","55","56","57","58","59"})
		Me.Frame8.Controls.Add(Me._Combo4_4)
		Me._Combo4_5.Name = "_Combo4_5"
		Me._Combo4_5.Location = New System.Drawing.Point(262, 20)
		Me._Combo4_5.Size = New System.Drawing.Size(44, 21)
		Me._Combo4_5.Items.AddRange(New Object() {"00","01","02","03","04","05","06","07","08","09","10","11","12","13","14","15","16","17","18","19","20","21","22","23","24","25","26","27","28","29","30","31","32","33","34","35","36","37","38","39","40","41","42","43","44","45","46","47","48","49","50","51","52","53","54","55","56","57","58","59"})
		Me.Frame8.Controls.Add(Me._Combo4_5)
		Me.Label5.Name = "Label5"
		Me.Label5.Location = New System.Drawing.Point(8, 52)
		Me.Label5.Size = New System.Drawing.Size(40, 18)
		Me.Label5.Text = "位置"
		Me.Frame8.Controls.Add(Me.Label5)
		Me.Combo5.Name = "Combo5"
		Me.Combo5.Location = New System.Drawing.Point(48, 50)
		Me.Combo5.Size = New System.Drawing.Size(80, 21)
		Me.Combo5.Items.AddRange(New Object() {"左上","右上","左下","右下"})
		Me.Frame8.Controls.Add(Me.Combo5)
		Me.Command19.Name = "Command19"
		Me.Command19.Location = New System.Drawing.Point(140, 46)
		Me.Command19.Size = New System.Drawing.Size(84, 28)
		Me.Command19.Text = "処理日設定"
		Me.Command19.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Command19)
		Me.Command18.Name = "Command18"
		Me.Command18.Location = New System.Drawing.Point(228, 46)
		Me.Command18.Size = New System.Drawing.Size(84, 28)
		Me.Command18.Text = "日付書込"
		Me.Command18.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Command18)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Location = New System.Drawing.Point(720, 28)
		Me.Frame2.Size = New System.Drawing.Size(176, 186)
		Me.Frame2.Text = "画像情報"
		Me.Controls.Add(Me.Frame2)
		Me.Label4.Name = "Label4"
		Me.Label4.Location = New System.Drawing.Point(8, 22)
		Me.Label4.Size = New System.Drawing.Size(60, 18)
		Me.Label4.Text = "件数"
		Me.Frame2.Controls.Add(Me.Label4)
		Me.Text6.Name = "Text6"
		Me.Text6.Location = New System.Drawing.Point(72, 20)
		Me.Text6.Size = New System.Drawing.Size(96, 21)
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.ReadOnly = True
		Me.Frame2.Controls.Add(Me.Text6)
		Me.Label6.Name = "Label6"
		Me.Label6.Location = New System.Drawing.Point(8, 48)
		Me.Label6.Size = New System.Drawing.Size(60, 18)
		Me.Label6.Text = "画像番号"
		Me.Frame2.Controls.Add(Me.Label6)
		Me.Text7.Name = "Text7"
		Me.Text7.Location = New System.Drawing.Point(72, 46)
		Me.Text7.Size = New System.Drawing.Size(96, 21)
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.ReadOnly = True
		Me.Frame2.Controls.Add(Me.Text7)
		Me.Text8.Name = "Text8"
		Me.Text8.Location = New System.Drawing.Point(72, 72)
		Me.Text8.Size = New System.Drawing.Size(96, 21)
		Me.Text8.BackColor = System.Drawing.SystemColors.Window
		Me.Text8.ReadOnly = True
		Me.Frame2.Controls.Add(Me.Text8)
		Me.Text9.Name = "Text9"
		Me.Text9.Location = New System.Drawing.Point(72, 98)
		Me.Text9.Size = New System.Drawing.Size(96, 21)
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.ReadOnly = True
		Me.Frame2.Controls.Add(Me.Text9)
		Me.Text11.Name = "Text11"
		Me.Text11.Location = New System.Drawing.Point(8, 124)
		Me.Text11.Size = New System.Drawing.Size(160, 21)
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.ReadOnly = True
		Me.Frame2.Controls.Add(Me.Text11)
		Me._Command13_0.Name = "_Command13_0"
		Me._Command13_0.Location = New System.Drawing.Point(8, 150)
		Me._Command13_0.Size = New System.Drawing.Size(76, 28)
		Me._Command13_0.Text = "前"
		Me._Command13_0.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._Command13_0)
		Me._Command13_1.Name = "_Command13_1"
		Me._Command13_1.Location = New System.Drawing.Point(92, 150)
		Me._Command13_1.Size = New System.Drawing.Size(76, 28)
		Me._Command13_1.Text = "次"
		Me._Command13_1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._Command13_1)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Location = New System.Drawing.Point(720, 222)
		Me.Frame6.Size = New System.Drawing.Size(176, 124)
		Me.Frame6.Text = "画像編集"
		Me.Controls.Add(Me.Frame6)
		Me._Command11_0.Name = "_Command11_0"
		Me._Command11_0.Location = New System.Drawing.Point(8, 20)
		Me._Command11_0.Size = New System.Drawing.Size(76, 28)
		Me._Command11_0.Text = "挿入"
		Me._Command11_0.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me._Command11_0)
		Me._Command11_1.Name = "_Command11_1"
		Me._Command11_1.Location = New System.Drawing.Point(92, 20)
		Me._Command11_1.Size = New System.Drawing.Size(76, 28)
		Me._Command11_1.Text = "追加"
		Me._Command11_1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me._Command11_1)
		Me.Command15.Name = "Command15"
		Me.Command15.Location = New System.Drawing.Point(8, 54)
		Me.Command15.Size = New System.Drawing.Size(76, 28)
		Me.Command15.Text = "置換"
		Me.Command15.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Command15)
		Me.Command7.Name = "Command7"
		Me.Command7.Location = New System.Drawing.Point(92, 54)
		Me.Command7.Size = New System.Drawing.Size(76, 28)
		Me.Command7.Text = "削除"
		Me.Command7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Command7)
		Me.Command17.Name = "Command17"
		Me.Command17.Location = New System.Drawing.Point(8, 88)
		Me.Command17.Size = New System.Drawing.Size(160, 28)
		Me.Command17.Text = "日付更新"
		Me.Command17.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Command17)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Location = New System.Drawing.Point(720, 354)
		Me.Frame7.Size = New System.Drawing.Size(176, 64)
		Me.Frame7.Text = "編集終了"
		Me.Controls.Add(Me.Frame7)
		Me.Command9.Name = "Command9"
		Me.Command9.Location = New System.Drawing.Point(8, 24)
		Me.Command9.Size = New System.Drawing.Size(76, 28)
		Me.Command9.Text = "保存"
		Me.Command9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.Command9)
		Me.Command14.Name = "Command14"
		Me.Command14.Location = New System.Drawing.Point(92, 24)
		Me.Command14.Size = New System.Drawing.Size(76, 28)
		Me.Command14.Text = "中止"
		Me.Command14.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.Command14)
		Me.Option3.Name = "Option3"
		Me.Option3.Location = New System.Drawing.Point(720, 430)
		Me.Option3.Size = New System.Drawing.Size(60, 22)
		Me.Option3.Visible = False
		Me.Controls.Add(Me.Option3)
		Me.Text10.Name = "Text10"
		Me.Text10.Location = New System.Drawing.Point(784, 430)
		Me.Text10.Size = New System.Drawing.Size(48, 21)
		Me.Text10.Visible = False
		Me.Controls.Add(Me.Text10)
		Me.Text12.Name = "Text12"
		Me.Text12.Location = New System.Drawing.Point(836, 430)
		Me.Text12.Size = New System.Drawing.Size(48, 21)
		Me.Text12.Visible = False
		Me.Controls.Add(Me.Text12)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Location = New System.Drawing.Point(720, 456)
		Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
		Me.PictureBox1.Visible = False
		Me.Controls.Add(Me.PictureBox1)
		Me.Combo3.SetIndex(Me._Combo3_0, CType(0, Short))
		Me.Combo3.SetIndex(Me._Combo3_1, CType(1, Short))
		Me.Combo4.SetIndex(Me._Combo4_0, CType(0, Short))
		Me.Combo4.SetIndex(Me._Combo4_1, CType(1, Short))
		Me.Combo4.SetIndex(Me._Combo4_2, CType(2, Short))
		Me.Combo4.SetIndex(Me._Combo4_3, CType(3, Short))
		Me.Combo4.SetIndex(Me._Combo4_4, CType(4, Short))
		Me.Combo4.SetIndex(Me._Combo4_5, CType(5, Short))
		Me.Command1.SetIndex(Me._Command1_0, CType(0, Short))
		Me.Command1.SetIndex(Me._Command1_1, CType(1, Short))
		Me.Command1.SetIndex(Me._Command1_2, CType(2, Short))
		Me.Command1.SetIndex(Me._Command1_3, CType(3, Short))
		Me.Command1.SetIndex(Me._Command1_4, CType(4, Short))
		Me.Command1.SetIndex(Me._Command1_5, CType(5, Short))
		Me.Command11.SetIndex(Me._Command11_0, CType(0, Short))
		Me.Command11.SetIndex(Me._Command11_1, CType(1, Short))
		Me.Command12.SetIndex(Me._Command12_0, CType(0, Short))
		Me.Command12.SetIndex(Me._Command12_1, CType(1, Short))
		Me.Command13.SetIndex(Me._Command13_0, CType(0, Short))
		Me.Command13.SetIndex(Me._Command13_1, CType(1, Short))
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
		Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
		Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
		Me.Option1.SetIndex(Me._Option1_3, CType(3, Short))
		Me.Option1.SetIndex(Me._Option1_4, CType(4, Short))
		Me.Option1.SetIndex(Me._Option1_5, CType(5, Short))
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me.Text1.SetIndex(Me._Text1_0, CType(0, Short))
		Me.Text1.SetIndex(Me._Text1_1, CType(1, Short))
		Me.Text1.SetIndex(Me._Text1_2, CType(2, Short))
		Me.Text1.SetIndex(Me._Text1_3, CType(3, Short))
		Me.Text1.SetIndex(Me._Text1_4, CType(4, Short))
		Me.Text1.SetIndex(Me._Text1_5, CType(5, Short))
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
