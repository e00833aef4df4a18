Partial Class Form5
#Region "Windows フォーム デザイナで生成されたコード "

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'スタートアップ フォームについては、最初に作成されたインスタンスが既定インスタンスになります。
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Label11_0 As System.Windows.Forms.Label
	Public WithEvents _Label11_1 As System.Windows.Forms.Label
	Public WithEvents _Label11_2 As System.Windows.Forms.Label
	Public WithEvents _Label11_3 As System.Windows.Forms.Label
	Public WithEvents _Label11_4 As System.Windows.Forms.Label
	Public WithEvents _Label11_5 As System.Windows.Forms.Label
	Public WithEvents _Label17_0 As System.Windows.Forms.Label
	Public WithEvents _Label18_0 As System.Windows.Forms.Label
	Public WithEvents _Label19_0 As System.Windows.Forms.Label
	Public WithEvents _Label20_0 As System.Windows.Forms.Label
	Public WithEvents _Label17_1 As System.Windows.Forms.Label
	Public WithEvents _Label18_1 As System.Windows.Forms.Label
	Public WithEvents _Label19_1 As System.Windows.Forms.Label
	Public WithEvents _Label20_1 As System.Windows.Forms.Label
	Public WithEvents _Label21_0 As System.Windows.Forms.Label
	Public WithEvents _Label22_0 As System.Windows.Forms.Label
	Public WithEvents _Label21_1 As System.Windows.Forms.Label
	Public WithEvents _Label22_1 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label11 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label17 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label18 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label19 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label20 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label21 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'注: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command7 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._Label11_0 = New System.Windows.Forms.Label()
        Me._Label11_1 = New System.Windows.Forms.Label()
        Me._Label11_2 = New System.Windows.Forms.Label()
        Me._Label11_3 = New System.Windows.Forms.Label()
        Me._Label11_4 = New System.Windows.Forms.Label()
        Me._Label11_5 = New System.Windows.Forms.Label()
        Me._Label17_0 = New System.Windows.Forms.Label()
        Me._Label18_0 = New System.Windows.Forms.Label()
        Me._Label19_0 = New System.Windows.Forms.Label()
        Me._Label20_0 = New System.Windows.Forms.Label()
        Me._Label17_1 = New System.Windows.Forms.Label()
        Me._Label18_1 = New System.Windows.Forms.Label()
        Me._Label19_1 = New System.Windows.Forms.Label()
        Me._Label20_1 = New System.Windows.Forms.Label()
        Me._Label21_0 = New System.Windows.Forms.Label()
        Me._Label22_0 = New System.Windows.Forms.Label()
        Me._Label21_1 = New System.Windows.Forms.Label()
        Me._Label22_1 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Label11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label17 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label18 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label19 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label20 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label21 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label22 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HELPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(256, 266)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(57, 30)
        Me.Command7.TabIndex = 35
        Me.Command7.Text = "削除"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(193, 266)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(57, 30)
        Me.Command4.TabIndex = 34
        Me.Command4.Text = "作成"
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(12, 302)
        Me.Text5.MaxLength = 0
        Me.Text5.Multiline = True
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text5.Size = New System.Drawing.Size(377, 63)
        Me.Text5.TabIndex = 33
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(319, 266)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(57, 30)
        Me.Command6.TabIndex = 32
        Me.Command6.Text = "保存"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(16, 266)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(57, 30)
        Me.Command3.TabIndex = 31
        Me.Command3.Text = "チェック"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(304, 38)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(73, 53)
        Me.Command2.TabIndex = 30
        Me.Command2.Text = "終了"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Drive1)
        Me.Frame1.Controls.Add(Me.Text1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Text3)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(281, 67)
        Me.Frame1.TabIndex = 21
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "設定情報"
        '
        'Drive1
        '
        Me.Drive1.BackColor = System.Drawing.SystemColors.Window
        Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Drive1.FormattingEnabled = True
        Me.Drive1.Location = New System.Drawing.Point(8, 37)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(65, 20)
        Me.Drive1.TabIndex = 26
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(72, 37)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(73, 19)
        Me.Text1.TabIndex = 25
        Me.Text1.Text = "USBCAP"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(216, 37)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(59, 24)
        Me.Command1.TabIndex = 24
        Me.Command1.Text = "設定"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(144, 37)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(65, 19)
        Me.Text3.TabIndex = 23
        Me.Text3.Text = "WK"
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(215, 10)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(60, 24)
        Me.Command5.TabIndex = 22
        Me.Command5.Text = "初期値"
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "ドライブ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(72, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "デレクトリ名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(144, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(65, 15)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "カメラ番号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me._Label11_0)
        Me.Frame2.Controls.Add(Me._Label11_1)
        Me.Frame2.Controls.Add(Me._Label11_2)
        Me.Frame2.Controls.Add(Me._Label11_3)
        Me.Frame2.Controls.Add(Me._Label11_4)
        Me.Frame2.Controls.Add(Me._Label11_5)
        Me.Frame2.Controls.Add(Me._Label17_0)
        Me.Frame2.Controls.Add(Me._Label18_0)
        Me.Frame2.Controls.Add(Me._Label19_0)
        Me.Frame2.Controls.Add(Me._Label20_0)
        Me.Frame2.Controls.Add(Me._Label17_1)
        Me.Frame2.Controls.Add(Me._Label18_1)
        Me.Frame2.Controls.Add(Me._Label19_1)
        Me.Frame2.Controls.Add(Me._Label20_1)
        Me.Frame2.Controls.Add(Me._Label21_0)
        Me.Frame2.Controls.Add(Me._Label22_0)
        Me.Frame2.Controls.Add(Me._Label21_1)
        Me.Frame2.Controls.Add(Me._Label22_1)
        Me.Frame2.Controls.Add(Me.Line1)
        Me.Frame2.Controls.Add(Me.Line2)
        Me.Frame2.Controls.Add(Me.Line3)
        Me.Frame2.Controls.Add(Me.Line4)
        Me.Frame2.Controls.Add(Me.Line5)
        Me.Frame2.Controls.Add(Me.Line6)
        Me.Frame2.Controls.Add(Me.Line7)
        Me.Frame2.Controls.Add(Me.Line8)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 97)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(377, 163)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "作成デレクトリ"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(64, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(25, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_0
        '
        Me._Label11_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_0, CType(0, Short))
        Me._Label11_0.Location = New System.Drawing.Point(160, 22)
        Me._Label11_0.Name = "_Label11_0"
        Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_0.Size = New System.Drawing.Size(57, 16)
        Me._Label11_0.TabIndex = 18
        Me._Label11_0.Text = "Label11"
        Me._Label11_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_1
        '
        Me._Label11_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_1, CType(1, Short))
        Me._Label11_1.Location = New System.Drawing.Point(160, 44)
        Me._Label11_1.Name = "_Label11_1"
        Me._Label11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_1.Size = New System.Drawing.Size(57, 16)
        Me._Label11_1.TabIndex = 17
        Me._Label11_1.Text = "Label11"
        Me._Label11_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_2
        '
        Me._Label11_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_2, CType(2, Short))
        Me._Label11_2.Location = New System.Drawing.Point(160, 66)
        Me._Label11_2.Name = "_Label11_2"
        Me._Label11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_2.Size = New System.Drawing.Size(57, 16)
        Me._Label11_2.TabIndex = 16
        Me._Label11_2.Text = "Label11"
        Me._Label11_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_3
        '
        Me._Label11_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_3, CType(3, Short))
        Me._Label11_3.Location = New System.Drawing.Point(160, 89)
        Me._Label11_3.Name = "_Label11_3"
        Me._Label11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_3.Size = New System.Drawing.Size(57, 15)
        Me._Label11_3.TabIndex = 15
        Me._Label11_3.Text = "Label11"
        Me._Label11_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_4
        '
        Me._Label11_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_4, CType(4, Short))
        Me._Label11_4.Location = New System.Drawing.Point(160, 111)
        Me._Label11_4.Name = "_Label11_4"
        Me._Label11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_4.Size = New System.Drawing.Size(57, 15)
        Me._Label11_4.TabIndex = 14
        Me._Label11_4.Text = "Label11"
        Me._Label11_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_5
        '
        Me._Label11_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_5, CType(5, Short))
        Me._Label11_5.Location = New System.Drawing.Point(160, 133)
        Me._Label11_5.Name = "_Label11_5"
        Me._Label11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_5.Size = New System.Drawing.Size(57, 16)
        Me._Label11_5.TabIndex = 13
        Me._Label11_5.Text = "Label11"
        Me._Label11_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label17_0
        '
        Me._Label17_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label17_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.SetIndex(Me._Label17_0, CType(0, Short))
        Me._Label17_0.Location = New System.Drawing.Point(240, 22)
        Me._Label17_0.Name = "_Label17_0"
        Me._Label17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_0.Size = New System.Drawing.Size(33, 16)
        Me._Label17_0.TabIndex = 12
        '
        '_Label18_0
        '
        Me._Label18_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label18_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label18_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label18_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.SetIndex(Me._Label18_0, CType(0, Short))
        Me._Label18_0.Location = New System.Drawing.Point(240, 37)
        Me._Label18_0.Name = "_Label18_0"
        Me._Label18_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label18_0.Size = New System.Drawing.Size(33, 16)
        Me._Label18_0.TabIndex = 11
        '
        '_Label19_0
        '
        Me._Label19_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label19_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label19_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label19_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.SetIndex(Me._Label19_0, CType(0, Short))
        Me._Label19_0.Location = New System.Drawing.Point(240, 52)
        Me._Label19_0.Name = "_Label19_0"
        Me._Label19_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label19_0.Size = New System.Drawing.Size(33, 15)
        Me._Label19_0.TabIndex = 10
        '
        '_Label20_0
        '
        Me._Label20_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label20_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label20_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label20_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.SetIndex(Me._Label20_0, CType(0, Short))
        Me._Label20_0.Location = New System.Drawing.Point(240, 66)
        Me._Label20_0.Name = "_Label20_0"
        Me._Label20_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label20_0.Size = New System.Drawing.Size(33, 16)
        Me._Label20_0.TabIndex = 9
        '
        '_Label17_1
        '
        Me._Label17_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label17_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.SetIndex(Me._Label17_1, CType(1, Short))
        Me._Label17_1.Location = New System.Drawing.Point(272, 22)
        Me._Label17_1.Name = "_Label17_1"
        Me._Label17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_1.Size = New System.Drawing.Size(97, 16)
        Me._Label17_1.TabIndex = 8
        Me._Label17_1.Text = " 初期状態"
        '
        '_Label18_1
        '
        Me._Label18_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label18_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label18_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label18_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.SetIndex(Me._Label18_1, CType(1, Short))
        Me._Label18_1.Location = New System.Drawing.Point(272, 37)
        Me._Label18_1.Name = "_Label18_1"
        Me._Label18_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label18_1.Size = New System.Drawing.Size(97, 16)
        Me._Label18_1.TabIndex = 7
        Me._Label18_1.Text = " エラー"
        '
        '_Label19_1
        '
        Me._Label19_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label19_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label19_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label19_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.SetIndex(Me._Label19_1, CType(1, Short))
        Me._Label19_1.Location = New System.Drawing.Point(272, 52)
        Me._Label19_1.Name = "_Label19_1"
        Me._Label19_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label19_1.Size = New System.Drawing.Size(97, 15)
        Me._Label19_1.TabIndex = 6
        Me._Label19_1.Text = " 正常"
        '
        '_Label20_1
        '
        Me._Label20_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label20_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label20_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label20_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.SetIndex(Me._Label20_1, CType(1, Short))
        Me._Label20_1.Location = New System.Drawing.Point(272, 66)
        Me._Label20_1.Name = "_Label20_1"
        Me._Label20_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label20_1.Size = New System.Drawing.Size(97, 16)
        Me._Label20_1.TabIndex = 5
        Me._Label20_1.Text = "チェック"
        '
        '_Label21_0
        '
        Me._Label21_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label21_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label21_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.SetIndex(Me._Label21_0, CType(0, Short))
        Me._Label21_0.Location = New System.Drawing.Point(240, 81)
        Me._Label21_0.Name = "_Label21_0"
        Me._Label21_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_0.Size = New System.Drawing.Size(33, 16)
        Me._Label21_0.TabIndex = 4
        '
        '_Label22_0
        '
        Me._Label22_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label22_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label22_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label22_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.SetIndex(Me._Label22_0, CType(0, Short))
        Me._Label22_0.Location = New System.Drawing.Point(240, 96)
        Me._Label22_0.Name = "_Label22_0"
        Me._Label22_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label22_0.Size = New System.Drawing.Size(33, 16)
        Me._Label22_0.TabIndex = 3
        '
        '_Label21_1
        '
        Me._Label21_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label21_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label21_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.SetIndex(Me._Label21_1, CType(1, Short))
        Me._Label21_1.Location = New System.Drawing.Point(272, 81)
        Me._Label21_1.Name = "_Label21_1"
        Me._Label21_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_1.Size = New System.Drawing.Size(97, 16)
        Me._Label21_1.TabIndex = 2
        Me._Label21_1.Text = " 設定値"
        '
        '_Label22_1
        '
        Me._Label22_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label22_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label22_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label22_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.SetIndex(Me._Label22_1, CType(1, Short))
        Me._Label22_1.Location = New System.Drawing.Point(272, 96)
        Me._Label22_1.Name = "_Label22_1"
        Me._Label22_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label22_1.Size = New System.Drawing.Size(97, 16)
        Me._Label22_1.TabIndex = 1
        Me._Label22_1.Text = " 削除完了"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(40, 30)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(24, 0)
        Me.Line1.TabIndex = 21
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(128, 30)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(32, 0)
        Me.Line2.TabIndex = 22
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(136, 140)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(24, 1)
        Me.Line3.TabIndex = 23
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(136, 30)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 110)
        Me.Line4.TabIndex = 24
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(136, 52)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(24, 1)
        Me.Line5.TabIndex = 25
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(136, 74)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(24, 1)
        Me.Line6.TabIndex = 26
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(136, 96)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(24, 1)
        Me.Line7.TabIndex = 27
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(136, 118)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(24, 1)
        Me.Line8.TabIndex = 28
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HELPToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(397, 24)
        Me.MenuStrip1.TabIndex = 36
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HELPToolStripMenuItem
        '
        Me.HELPToolStripMenuItem.Name = "HELPToolStripMenuItem"
        Me.HELPToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.HELPToolStripMenuItem.Text = "HELP"
        '
        'Form5
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(397, 377)
        Me.Controls.Add(Me.Command7)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Text5)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form5"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "VBNETDSP: WEBカメラカメラ 6台の環境変更"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HELPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Label22 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region 
End Class
