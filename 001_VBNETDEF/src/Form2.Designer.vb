Partial Class Form2
#Region "Windows フォーム デザイナーで生成されたコード "
	'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents _Label22_1 As System.Windows.Forms.Label
	Public WithEvents _Label21_1 As System.Windows.Forms.Label
	Public WithEvents _Label22_0 As System.Windows.Forms.Label
	Public WithEvents _Label21_0 As System.Windows.Forms.Label
	Public WithEvents _Label20_1 As System.Windows.Forms.Label
	Public WithEvents _Label19_1 As System.Windows.Forms.Label
	Public WithEvents _Label18_1 As System.Windows.Forms.Label
	Public WithEvents _Label17_1 As System.Windows.Forms.Label
	Public WithEvents _Label20_0 As System.Windows.Forms.Label
	Public WithEvents _Label19_0 As System.Windows.Forms.Label
	Public WithEvents _Label18_0 As System.Windows.Forms.Label
	Public WithEvents _Label17_0 As System.Windows.Forms.Label
	Public WithEvents Line42 As System.Windows.Forms.Label
	Public WithEvents Line41 As System.Windows.Forms.Label
	Public WithEvents Line40 As System.Windows.Forms.Label
	Public WithEvents Line39 As System.Windows.Forms.Label
	Public WithEvents Line38 As System.Windows.Forms.Label
	Public WithEvents Line37 As System.Windows.Forms.Label
	Public WithEvents Line36 As System.Windows.Forms.Label
	Public WithEvents Line35 As System.Windows.Forms.Label
	Public WithEvents Line34 As System.Windows.Forms.Label
	Public WithEvents Line33 As System.Windows.Forms.Label
	Public WithEvents Line32 As System.Windows.Forms.Label
	Public WithEvents Line31 As System.Windows.Forms.Label
	Public WithEvents Line30 As System.Windows.Forms.Label
	Public WithEvents Line29 As System.Windows.Forms.Label
	Public WithEvents Line28 As System.Windows.Forms.Label
	Public WithEvents Line27 As System.Windows.Forms.Label
	Public WithEvents Line26 As System.Windows.Forms.Label
	Public WithEvents Line25 As System.Windows.Forms.Label
	Public WithEvents Line24 As System.Windows.Forms.Label
	Public WithEvents Line23 As System.Windows.Forms.Label
	Public WithEvents Line22 As System.Windows.Forms.Label
	Public WithEvents Line21 As System.Windows.Forms.Label
	Public WithEvents Line16 As System.Windows.Forms.Label
	Public WithEvents Line15 As System.Windows.Forms.Label
	Public WithEvents Line20 As System.Windows.Forms.Label
	Public WithEvents Line19 As System.Windows.Forms.Label
	Public WithEvents Line18 As System.Windows.Forms.Label
	Public WithEvents Line17 As System.Windows.Forms.Label
	Public WithEvents Line14 As System.Windows.Forms.Label
	Public WithEvents Line13 As System.Windows.Forms.Label
	Public WithEvents Line12 As System.Windows.Forms.Label
	Public WithEvents Line11 As System.Windows.Forms.Label
	Public WithEvents Line10 As System.Windows.Forms.Label
	Public WithEvents Line9 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _Label16_5 As System.Windows.Forms.Label
	Public WithEvents _Label16_4 As System.Windows.Forms.Label
	Public WithEvents _Label16_3 As System.Windows.Forms.Label
	Public WithEvents _Label16_2 As System.Windows.Forms.Label
	Public WithEvents _Label16_1 As System.Windows.Forms.Label
	Public WithEvents _Label15_5 As System.Windows.Forms.Label
	Public WithEvents _Label15_4 As System.Windows.Forms.Label
	Public WithEvents _Label15_3 As System.Windows.Forms.Label
	Public WithEvents _Label15_2 As System.Windows.Forms.Label
	Public WithEvents _Label15_1 As System.Windows.Forms.Label
	Public WithEvents _Label14_5 As System.Windows.Forms.Label
	Public WithEvents _Label14_4 As System.Windows.Forms.Label
	Public WithEvents _Label14_3 As System.Windows.Forms.Label
	Public WithEvents _Label14_2 As System.Windows.Forms.Label
	Public WithEvents _Label14_1 As System.Windows.Forms.Label
	Public WithEvents _Label16_0 As System.Windows.Forms.Label
	Public WithEvents _Label15_0 As System.Windows.Forms.Label
	Public WithEvents _Label14_0 As System.Windows.Forms.Label
	Public WithEvents _Label12_5 As System.Windows.Forms.Label
	Public WithEvents _Label11_5 As System.Windows.Forms.Label
	Public WithEvents _Label12_4 As System.Windows.Forms.Label
	Public WithEvents _Label12_3 As System.Windows.Forms.Label
	Public WithEvents _Label12_2 As System.Windows.Forms.Label
	Public WithEvents _Label12_1 As System.Windows.Forms.Label
	Public WithEvents _Label12_0 As System.Windows.Forms.Label
	Public WithEvents _Label11_4 As System.Windows.Forms.Label
	Public WithEvents _Label11_3 As System.Windows.Forms.Label
	Public WithEvents _Label11_2 As System.Windows.Forms.Label
	Public WithEvents _Label11_1 As System.Windows.Forms.Label
	Public WithEvents _Label11_0 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label11 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label12 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label14 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label15 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label16 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label17 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label18 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label19 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label20 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label21 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HELPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label22 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command7 = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Command6 = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Text5 = New System.Windows.Forms.TextBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Label22_1 = New System.Windows.Forms.Label
        Me._Label21_1 = New System.Windows.Forms.Label
        Me._Label22_0 = New System.Windows.Forms.Label
        Me._Label21_0 = New System.Windows.Forms.Label
        Me._Label20_1 = New System.Windows.Forms.Label
        Me._Label19_1 = New System.Windows.Forms.Label
        Me._Label18_1 = New System.Windows.Forms.Label
        Me._Label17_1 = New System.Windows.Forms.Label
        Me._Label20_0 = New System.Windows.Forms.Label
        Me._Label19_0 = New System.Windows.Forms.Label
        Me._Label18_0 = New System.Windows.Forms.Label
        Me._Label17_0 = New System.Windows.Forms.Label
        Me.Line42 = New System.Windows.Forms.Label
        Me.Line41 = New System.Windows.Forms.Label
        Me.Line40 = New System.Windows.Forms.Label
        Me.Line39 = New System.Windows.Forms.Label
        Me.Line38 = New System.Windows.Forms.Label
        Me.Line37 = New System.Windows.Forms.Label
        Me.Line36 = New System.Windows.Forms.Label
        Me.Line35 = New System.Windows.Forms.Label
        Me.Line34 = New System.Windows.Forms.Label
        Me.Line33 = New System.Windows.Forms.Label
        Me.Line32 = New System.Windows.Forms.Label
        Me.Line31 = New System.Windows.Forms.Label
        Me.Line30 = New System.Windows.Forms.Label
        Me.Line29 = New System.Windows.Forms.Label
        Me.Line28 = New System.Windows.Forms.Label
        Me.Line27 = New System.Windows.Forms.Label
        Me.Line26 = New System.Windows.Forms.Label
        Me.Line25 = New System.Windows.Forms.Label
        Me.Line24 = New System.Windows.Forms.Label
        Me.Line23 = New System.Windows.Forms.Label
        Me.Line22 = New System.Windows.Forms.Label
        Me.Line21 = New System.Windows.Forms.Label
        Me.Line16 = New System.Windows.Forms.Label
        Me.Line15 = New System.Windows.Forms.Label
        Me.Line20 = New System.Windows.Forms.Label
        Me.Line19 = New System.Windows.Forms.Label
        Me.Line18 = New System.Windows.Forms.Label
        Me.Line17 = New System.Windows.Forms.Label
        Me.Line14 = New System.Windows.Forms.Label
        Me.Line13 = New System.Windows.Forms.Label
        Me.Line12 = New System.Windows.Forms.Label
        Me.Line11 = New System.Windows.Forms.Label
        Me.Line10 = New System.Windows.Forms.Label
        Me.Line9 = New System.Windows.Forms.Label
        Me.Line8 = New System.Windows.Forms.Label
        Me.Line7 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me._Label16_5 = New System.Windows.Forms.Label
        Me._Label16_4 = New System.Windows.Forms.Label
        Me._Label16_3 = New System.Windows.Forms.Label
        Me._Label16_2 = New System.Windows.Forms.Label
        Me._Label16_1 = New System.Windows.Forms.Label
        Me._Label15_5 = New System.Windows.Forms.Label
        Me._Label15_4 = New System.Windows.Forms.Label
        Me._Label15_3 = New System.Windows.Forms.Label
        Me._Label15_2 = New System.Windows.Forms.Label
        Me._Label15_1 = New System.Windows.Forms.Label
        Me._Label14_5 = New System.Windows.Forms.Label
        Me._Label14_4 = New System.Windows.Forms.Label
        Me._Label14_3 = New System.Windows.Forms.Label
        Me._Label14_2 = New System.Windows.Forms.Label
        Me._Label14_1 = New System.Windows.Forms.Label
        Me._Label16_0 = New System.Windows.Forms.Label
        Me._Label15_0 = New System.Windows.Forms.Label
        Me._Label14_0 = New System.Windows.Forms.Label
        Me._Label12_5 = New System.Windows.Forms.Label
        Me._Label11_5 = New System.Windows.Forms.Label
        Me._Label12_4 = New System.Windows.Forms.Label
        Me._Label12_3 = New System.Windows.Forms.Label
        Me._Label12_2 = New System.Windows.Forms.Label
        Me._Label12_1 = New System.Windows.Forms.Label
        Me._Label12_0 = New System.Windows.Forms.Label
        Me._Label11_4 = New System.Windows.Forms.Label
        Me._Label11_3 = New System.Windows.Forms.Label
        Me._Label11_2 = New System.Windows.Forms.Label
        Me._Label11_1 = New System.Windows.Forms.Label
        Me._Label11_0 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.Command5 = New System.Windows.Forms.Button
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label12 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label14 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label15 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label16 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label17 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label18 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label19 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label20 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label21 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label22 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HELPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Command7.Location = New System.Drawing.Point(359, 27)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(57, 31)
        Me.Command7.TabIndex = 68
        Me.Command7.Text = "チェック"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Check1)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(368, 64)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(114, 31)
        Me.Frame3.TabIndex = 53
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "エラー発生"
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(6, 14)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(89, 17)
        Me.Check1.TabIndex = 54
        Me.Check1.Text = "エラー無視"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(425, 27)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(57, 31)
        Me.Command6.TabIndex = 52
        Me.Command6.Text = "保存"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(488, 378)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(63, 30)
        Me.Command4.TabIndex = 50
        Me.Command4.Text = "削除"
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(425, 378)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(63, 30)
        Me.Command3.TabIndex = 49
        Me.Command3.Text = "新規作成"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(488, 27)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(65, 60)
        Me.Command2.TabIndex = 48
        Me.Command2.Text = "終了"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(17, 355)
        Me.Text5.MaxLength = 0
        Me.Text5.Multiline = True
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text5.Size = New System.Drawing.Size(409, 63)
        Me.Text5.TabIndex = 47
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._Label22_1)
        Me.Frame2.Controls.Add(Me._Label21_1)
        Me.Frame2.Controls.Add(Me._Label22_0)
        Me.Frame2.Controls.Add(Me._Label21_0)
        Me.Frame2.Controls.Add(Me._Label20_1)
        Me.Frame2.Controls.Add(Me._Label19_1)
        Me.Frame2.Controls.Add(Me._Label18_1)
        Me.Frame2.Controls.Add(Me._Label17_1)
        Me.Frame2.Controls.Add(Me._Label20_0)
        Me.Frame2.Controls.Add(Me._Label19_0)
        Me.Frame2.Controls.Add(Me._Label18_0)
        Me.Frame2.Controls.Add(Me._Label17_0)
        Me.Frame2.Controls.Add(Me.Line42)
        Me.Frame2.Controls.Add(Me.Line41)
        Me.Frame2.Controls.Add(Me.Line40)
        Me.Frame2.Controls.Add(Me.Line39)
        Me.Frame2.Controls.Add(Me.Line38)
        Me.Frame2.Controls.Add(Me.Line37)
        Me.Frame2.Controls.Add(Me.Line36)
        Me.Frame2.Controls.Add(Me.Line35)
        Me.Frame2.Controls.Add(Me.Line34)
        Me.Frame2.Controls.Add(Me.Line33)
        Me.Frame2.Controls.Add(Me.Line32)
        Me.Frame2.Controls.Add(Me.Line31)
        Me.Frame2.Controls.Add(Me.Line30)
        Me.Frame2.Controls.Add(Me.Line29)
        Me.Frame2.Controls.Add(Me.Line28)
        Me.Frame2.Controls.Add(Me.Line27)
        Me.Frame2.Controls.Add(Me.Line26)
        Me.Frame2.Controls.Add(Me.Line25)
        Me.Frame2.Controls.Add(Me.Line24)
        Me.Frame2.Controls.Add(Me.Line23)
        Me.Frame2.Controls.Add(Me.Line22)
        Me.Frame2.Controls.Add(Me.Line21)
        Me.Frame2.Controls.Add(Me.Line16)
        Me.Frame2.Controls.Add(Me.Line15)
        Me.Frame2.Controls.Add(Me.Line20)
        Me.Frame2.Controls.Add(Me.Line19)
        Me.Frame2.Controls.Add(Me.Line18)
        Me.Frame2.Controls.Add(Me.Line17)
        Me.Frame2.Controls.Add(Me.Line14)
        Me.Frame2.Controls.Add(Me.Line13)
        Me.Frame2.Controls.Add(Me.Line12)
        Me.Frame2.Controls.Add(Me.Line11)
        Me.Frame2.Controls.Add(Me.Line10)
        Me.Frame2.Controls.Add(Me.Line9)
        Me.Frame2.Controls.Add(Me.Line8)
        Me.Frame2.Controls.Add(Me.Line7)
        Me.Frame2.Controls.Add(Me.Line6)
        Me.Frame2.Controls.Add(Me.Line5)
        Me.Frame2.Controls.Add(Me.Line4)
        Me.Frame2.Controls.Add(Me.Line3)
        Me.Frame2.Controls.Add(Me.Line2)
        Me.Frame2.Controls.Add(Me.Line1)
        Me.Frame2.Controls.Add(Me._Label16_5)
        Me.Frame2.Controls.Add(Me._Label16_4)
        Me.Frame2.Controls.Add(Me._Label16_3)
        Me.Frame2.Controls.Add(Me._Label16_2)
        Me.Frame2.Controls.Add(Me._Label16_1)
        Me.Frame2.Controls.Add(Me._Label15_5)
        Me.Frame2.Controls.Add(Me._Label15_4)
        Me.Frame2.Controls.Add(Me._Label15_3)
        Me.Frame2.Controls.Add(Me._Label15_2)
        Me.Frame2.Controls.Add(Me._Label15_1)
        Me.Frame2.Controls.Add(Me._Label14_5)
        Me.Frame2.Controls.Add(Me._Label14_4)
        Me.Frame2.Controls.Add(Me._Label14_3)
        Me.Frame2.Controls.Add(Me._Label14_2)
        Me.Frame2.Controls.Add(Me._Label14_1)
        Me.Frame2.Controls.Add(Me._Label16_0)
        Me.Frame2.Controls.Add(Me._Label15_0)
        Me.Frame2.Controls.Add(Me._Label14_0)
        Me.Frame2.Controls.Add(Me._Label12_5)
        Me.Frame2.Controls.Add(Me._Label11_5)
        Me.Frame2.Controls.Add(Me._Label12_4)
        Me.Frame2.Controls.Add(Me._Label12_3)
        Me.Frame2.Controls.Add(Me._Label12_2)
        Me.Frame2.Controls.Add(Me._Label12_1)
        Me.Frame2.Controls.Add(Me._Label12_0)
        Me.Frame2.Controls.Add(Me._Label11_4)
        Me.Frame2.Controls.Add(Me._Label11_3)
        Me.Frame2.Controls.Add(Me._Label11_2)
        Me.Frame2.Controls.Add(Me._Label11_1)
        Me.Frame2.Controls.Add(Me._Label11_0)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 104)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(545, 245)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "作成デレクトリ"
        '
        '_Label22_1
        '
        Me._Label22_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label22_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label22_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label22_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.SetIndex(Me._Label22_1, CType(1, Short))
        Me._Label22_1.Location = New System.Drawing.Point(440, 222)
        Me._Label22_1.Name = "_Label22_1"
        Me._Label22_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label22_1.Size = New System.Drawing.Size(97, 15)
        Me._Label22_1.TabIndex = 66
        Me._Label22_1.Text = " 削除完了"
        '
        '_Label21_1
        '
        Me._Label21_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label21_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label21_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.SetIndex(Me._Label21_1, CType(1, Short))
        Me._Label21_1.Location = New System.Drawing.Point(440, 207)
        Me._Label21_1.Name = "_Label21_1"
        Me._Label21_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_1.Size = New System.Drawing.Size(97, 15)
        Me._Label21_1.TabIndex = 65
        Me._Label21_1.Text = " 設定値"
        '
        '_Label22_0
        '
        Me._Label22_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label22_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label22_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label22_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.SetIndex(Me._Label22_0, CType(0, Short))
        Me._Label22_0.Location = New System.Drawing.Point(408, 222)
        Me._Label22_0.Name = "_Label22_0"
        Me._Label22_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label22_0.Size = New System.Drawing.Size(33, 15)
        Me._Label22_0.TabIndex = 64
        '
        '_Label21_0
        '
        Me._Label21_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label21_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label21_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.SetIndex(Me._Label21_0, CType(0, Short))
        Me._Label21_0.Location = New System.Drawing.Point(408, 207)
        Me._Label21_0.Name = "_Label21_0"
        Me._Label21_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_0.Size = New System.Drawing.Size(33, 15)
        Me._Label21_0.TabIndex = 63
        '
        '_Label20_1
        '
        Me._Label20_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label20_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label20_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label20_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.SetIndex(Me._Label20_1, CType(1, Short))
        Me._Label20_1.Location = New System.Drawing.Point(440, 192)
        Me._Label20_1.Name = "_Label20_1"
        Me._Label20_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label20_1.Size = New System.Drawing.Size(97, 16)
        Me._Label20_1.TabIndex = 62
        Me._Label20_1.Text = " デレクトリ無"
        '
        '_Label19_1
        '
        Me._Label19_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label19_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label19_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label19_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.SetIndex(Me._Label19_1, CType(1, Short))
        Me._Label19_1.Location = New System.Drawing.Point(440, 177)
        Me._Label19_1.Name = "_Label19_1"
        Me._Label19_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label19_1.Size = New System.Drawing.Size(97, 16)
        Me._Label19_1.TabIndex = 61
        Me._Label19_1.Text = " 正常"
        '
        '_Label18_1
        '
        Me._Label18_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label18_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label18_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label18_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.SetIndex(Me._Label18_1, CType(1, Short))
        Me._Label18_1.Location = New System.Drawing.Point(440, 162)
        Me._Label18_1.Name = "_Label18_1"
        Me._Label18_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label18_1.Size = New System.Drawing.Size(97, 16)
        Me._Label18_1.TabIndex = 60
        Me._Label18_1.Text = " エラー"
        '
        '_Label17_1
        '
        Me._Label17_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label17_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label17_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.SetIndex(Me._Label17_1, CType(1, Short))
        Me._Label17_1.Location = New System.Drawing.Point(440, 148)
        Me._Label17_1.Name = "_Label17_1"
        Me._Label17_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_1.Size = New System.Drawing.Size(97, 15)
        Me._Label17_1.TabIndex = 59
        Me._Label17_1.Text = " 初期状態"
        '
        '_Label20_0
        '
        Me._Label20_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label20_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label20_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label20_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.SetIndex(Me._Label20_0, CType(0, Short))
        Me._Label20_0.Location = New System.Drawing.Point(408, 192)
        Me._Label20_0.Name = "_Label20_0"
        Me._Label20_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label20_0.Size = New System.Drawing.Size(33, 16)
        Me._Label20_0.TabIndex = 58
        '
        '_Label19_0
        '
        Me._Label19_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label19_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label19_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label19_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.SetIndex(Me._Label19_0, CType(0, Short))
        Me._Label19_0.Location = New System.Drawing.Point(408, 177)
        Me._Label19_0.Name = "_Label19_0"
        Me._Label19_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label19_0.Size = New System.Drawing.Size(33, 16)
        Me._Label19_0.TabIndex = 57
        '
        '_Label18_0
        '
        Me._Label18_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label18_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label18_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label18_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.SetIndex(Me._Label18_0, CType(0, Short))
        Me._Label18_0.Location = New System.Drawing.Point(408, 162)
        Me._Label18_0.Name = "_Label18_0"
        Me._Label18_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label18_0.Size = New System.Drawing.Size(33, 16)
        Me._Label18_0.TabIndex = 56
        '
        '_Label17_0
        '
        Me._Label17_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label17_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label17_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.SetIndex(Me._Label17_0, CType(0, Short))
        Me._Label17_0.Location = New System.Drawing.Point(408, 148)
        Me._Label17_0.Name = "_Label17_0"
        Me._Label17_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_0.Size = New System.Drawing.Size(33, 15)
        Me._Label17_0.TabIndex = 55
        '
        'Line42
        '
        Me.Line42.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line42.Location = New System.Drawing.Point(288, 214)
        Me.Line42.Name = "Line42"
        Me.Line42.Size = New System.Drawing.Size(32, 1)
        Me.Line42.TabIndex = 67
        '
        'Line41
        '
        Me.Line41.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line41.Location = New System.Drawing.Point(288, 199)
        Me.Line41.Name = "Line41"
        Me.Line41.Size = New System.Drawing.Size(32, 1)
        Me.Line41.TabIndex = 68
        '
        'Line40
        '
        Me.Line40.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line40.Location = New System.Drawing.Point(288, 185)
        Me.Line40.Name = "Line40"
        Me.Line40.Size = New System.Drawing.Size(32, 1)
        Me.Line40.TabIndex = 69
        '
        'Line39
        '
        Me.Line39.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line39.Location = New System.Drawing.Point(288, 170)
        Me.Line39.Name = "Line39"
        Me.Line39.Size = New System.Drawing.Size(32, 1)
        Me.Line39.TabIndex = 70
        '
        'Line38
        '
        Me.Line38.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line38.Location = New System.Drawing.Point(288, 155)
        Me.Line38.Name = "Line38"
        Me.Line38.Size = New System.Drawing.Size(32, 1)
        Me.Line38.TabIndex = 71
        '
        'Line37
        '
        Me.Line37.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line37.Location = New System.Drawing.Point(144, 214)
        Me.Line37.Name = "Line37"
        Me.Line37.Size = New System.Drawing.Size(40, 1)
        Me.Line37.TabIndex = 72
        '
        'Line36
        '
        Me.Line36.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line36.Location = New System.Drawing.Point(144, 199)
        Me.Line36.Name = "Line36"
        Me.Line36.Size = New System.Drawing.Size(40, 1)
        Me.Line36.TabIndex = 73
        '
        'Line35
        '
        Me.Line35.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line35.Location = New System.Drawing.Point(144, 185)
        Me.Line35.Name = "Line35"
        Me.Line35.Size = New System.Drawing.Size(40, 1)
        Me.Line35.TabIndex = 74
        '
        'Line34
        '
        Me.Line34.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line34.Location = New System.Drawing.Point(144, 170)
        Me.Line34.Name = "Line34"
        Me.Line34.Size = New System.Drawing.Size(40, 1)
        Me.Line34.TabIndex = 75
        '
        'Line33
        '
        Me.Line33.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line33.Location = New System.Drawing.Point(144, 155)
        Me.Line33.Name = "Line33"
        Me.Line33.Size = New System.Drawing.Size(40, 1)
        Me.Line33.TabIndex = 76
        '
        'Line32
        '
        Me.Line32.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line32.Location = New System.Drawing.Point(432, 103)
        Me.Line32.Name = "Line32"
        Me.Line32.Size = New System.Drawing.Size(40, 1)
        Me.Line32.TabIndex = 77
        '
        'Line31
        '
        Me.Line31.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line31.Location = New System.Drawing.Point(432, 89)
        Me.Line31.Name = "Line31"
        Me.Line31.Size = New System.Drawing.Size(40, 1)
        Me.Line31.TabIndex = 78
        '
        'Line30
        '
        Me.Line30.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line30.Location = New System.Drawing.Point(432, 74)
        Me.Line30.Name = "Line30"
        Me.Line30.Size = New System.Drawing.Size(40, 1)
        Me.Line30.TabIndex = 79
        '
        'Line29
        '
        Me.Line29.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line29.Location = New System.Drawing.Point(432, 59)
        Me.Line29.Name = "Line29"
        Me.Line29.Size = New System.Drawing.Size(40, 1)
        Me.Line29.TabIndex = 80
        '
        'Line28
        '
        Me.Line28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line28.Location = New System.Drawing.Point(432, 44)
        Me.Line28.Name = "Line28"
        Me.Line28.Size = New System.Drawing.Size(40, 1)
        Me.Line28.TabIndex = 81
        '
        'Line27
        '
        Me.Line27.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line27.Location = New System.Drawing.Point(288, 103)
        Me.Line27.Name = "Line27"
        Me.Line27.Size = New System.Drawing.Size(32, 1)
        Me.Line27.TabIndex = 82
        '
        'Line26
        '
        Me.Line26.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line26.Location = New System.Drawing.Point(288, 89)
        Me.Line26.Name = "Line26"
        Me.Line26.Size = New System.Drawing.Size(32, 1)
        Me.Line26.TabIndex = 83
        '
        'Line25
        '
        Me.Line25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line25.Location = New System.Drawing.Point(288, 74)
        Me.Line25.Name = "Line25"
        Me.Line25.Size = New System.Drawing.Size(32, 1)
        Me.Line25.TabIndex = 84
        '
        'Line24
        '
        Me.Line24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line24.Location = New System.Drawing.Point(288, 59)
        Me.Line24.Name = "Line24"
        Me.Line24.Size = New System.Drawing.Size(32, 1)
        Me.Line24.TabIndex = 85
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line23.Location = New System.Drawing.Point(288, 44)
        Me.Line23.Name = "Line23"
        Me.Line23.Size = New System.Drawing.Size(32, 1)
        Me.Line23.TabIndex = 86
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line22.Location = New System.Drawing.Point(288, 140)
        Me.Line22.Name = "Line22"
        Me.Line22.Size = New System.Drawing.Size(1, 89)
        Me.Line22.TabIndex = 87
        '
        'Line21
        '
        Me.Line21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line21.Location = New System.Drawing.Point(144, 140)
        Me.Line21.Name = "Line21"
        Me.Line21.Size = New System.Drawing.Size(1, 89)
        Me.Line21.TabIndex = 88
        '
        'Line16
        '
        Me.Line16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line16.Location = New System.Drawing.Point(288, 229)
        Me.Line16.Name = "Line16"
        Me.Line16.Size = New System.Drawing.Size(32, 1)
        Me.Line16.TabIndex = 89
        '
        'Line15
        '
        Me.Line15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line15.Location = New System.Drawing.Point(144, 229)
        Me.Line15.Name = "Line15"
        Me.Line15.Size = New System.Drawing.Size(40, 1)
        Me.Line15.TabIndex = 90
        '
        'Line20
        '
        Me.Line20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line20.Location = New System.Drawing.Point(432, 37)
        Me.Line20.Name = "Line20"
        Me.Line20.Size = New System.Drawing.Size(1, 81)
        Me.Line20.TabIndex = 91
        '
        'Line19
        '
        Me.Line19.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line19.Location = New System.Drawing.Point(288, 37)
        Me.Line19.Name = "Line19"
        Me.Line19.Size = New System.Drawing.Size(1, 81)
        Me.Line19.TabIndex = 92
        '
        'Line18
        '
        Me.Line18.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line18.Location = New System.Drawing.Point(432, 118)
        Me.Line18.Name = "Line18"
        Me.Line18.Size = New System.Drawing.Size(40, 1)
        Me.Line18.TabIndex = 93
        '
        'Line17
        '
        Me.Line17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line17.Location = New System.Drawing.Point(288, 118)
        Me.Line17.Name = "Line17"
        Me.Line17.Size = New System.Drawing.Size(32, 1)
        Me.Line17.TabIndex = 94
        '
        'Line14
        '
        Me.Line14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line14.Location = New System.Drawing.Point(144, 44)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(40, 1)
        Me.Line14.TabIndex = 95
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(144, 59)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(40, 1)
        Me.Line13.TabIndex = 96
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Location = New System.Drawing.Point(144, 74)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(40, 1)
        Me.Line12.TabIndex = 97
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line11.Location = New System.Drawing.Point(144, 89)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(40, 1)
        Me.Line11.TabIndex = 98
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line10.Location = New System.Drawing.Point(144, 103)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(40, 1)
        Me.Line10.TabIndex = 99
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line9.Location = New System.Drawing.Point(144, 118)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(40, 1)
        Me.Line9.TabIndex = 100
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(144, 37)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(1, 81)
        Me.Line8.TabIndex = 101
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(168, 133)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(96, 1)
        Me.Line7.TabIndex = 102
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(80, 133)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(40, 1)
        Me.Line6.TabIndex = 103
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(80, 37)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(1, 96)
        Me.Line5.TabIndex = 104
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(312, 30)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(96, 0)
        Me.Line4.TabIndex = 105
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(168, 30)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(96, 0)
        Me.Line3.TabIndex = 106
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(112, 30)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(8, 0)
        Me.Line2.TabIndex = 107
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(32, 30)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(16, 0)
        Me.Line1.TabIndex = 108
        '
        '_Label16_5
        '
        Me._Label16_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_5, CType(5, Short))
        Me._Label16_5.Location = New System.Drawing.Point(472, 111)
        Me._Label16_5.Name = "_Label16_5"
        Me._Label16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_5.Size = New System.Drawing.Size(57, 15)
        Me._Label16_5.TabIndex = 46
        Me._Label16_5.Text = "Label16"
        Me._Label16_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label16_4
        '
        Me._Label16_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_4, CType(4, Short))
        Me._Label16_4.Location = New System.Drawing.Point(472, 96)
        Me._Label16_4.Name = "_Label16_4"
        Me._Label16_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_4.Size = New System.Drawing.Size(57, 16)
        Me._Label16_4.TabIndex = 45
        Me._Label16_4.Text = "Label16"
        Me._Label16_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label16_3
        '
        Me._Label16_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_3, CType(3, Short))
        Me._Label16_3.Location = New System.Drawing.Point(472, 81)
        Me._Label16_3.Name = "_Label16_3"
        Me._Label16_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_3.Size = New System.Drawing.Size(57, 16)
        Me._Label16_3.TabIndex = 44
        Me._Label16_3.Text = "Label16"
        Me._Label16_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label16_2
        '
        Me._Label16_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_2, CType(2, Short))
        Me._Label16_2.Location = New System.Drawing.Point(472, 66)
        Me._Label16_2.Name = "_Label16_2"
        Me._Label16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_2.Size = New System.Drawing.Size(57, 16)
        Me._Label16_2.TabIndex = 43
        Me._Label16_2.Text = "Label16"
        Me._Label16_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label16_1
        '
        Me._Label16_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_1, CType(1, Short))
        Me._Label16_1.Location = New System.Drawing.Point(472, 52)
        Me._Label16_1.Name = "_Label16_1"
        Me._Label16_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_1.Size = New System.Drawing.Size(57, 15)
        Me._Label16_1.TabIndex = 42
        Me._Label16_1.Text = "Label16"
        Me._Label16_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_5
        '
        Me._Label15_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_5, CType(5, Short))
        Me._Label15_5.Location = New System.Drawing.Point(320, 222)
        Me._Label15_5.Name = "_Label15_5"
        Me._Label15_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_5.Size = New System.Drawing.Size(57, 15)
        Me._Label15_5.TabIndex = 41
        Me._Label15_5.Text = "Label15"
        Me._Label15_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_4
        '
        Me._Label15_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_4, CType(4, Short))
        Me._Label15_4.Location = New System.Drawing.Point(320, 207)
        Me._Label15_4.Name = "_Label15_4"
        Me._Label15_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_4.Size = New System.Drawing.Size(57, 15)
        Me._Label15_4.TabIndex = 40
        Me._Label15_4.Text = "Label15"
        Me._Label15_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_3
        '
        Me._Label15_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_3, CType(3, Short))
        Me._Label15_3.Location = New System.Drawing.Point(320, 192)
        Me._Label15_3.Name = "_Label15_3"
        Me._Label15_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_3.Size = New System.Drawing.Size(57, 16)
        Me._Label15_3.TabIndex = 39
        Me._Label15_3.Text = "Label15"
        Me._Label15_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_2
        '
        Me._Label15_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_2, CType(2, Short))
        Me._Label15_2.Location = New System.Drawing.Point(320, 177)
        Me._Label15_2.Name = "_Label15_2"
        Me._Label15_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_2.Size = New System.Drawing.Size(57, 16)
        Me._Label15_2.TabIndex = 38
        Me._Label15_2.Text = "Label15"
        Me._Label15_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_1
        '
        Me._Label15_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_1, CType(1, Short))
        Me._Label15_1.Location = New System.Drawing.Point(320, 162)
        Me._Label15_1.Name = "_Label15_1"
        Me._Label15_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_1.Size = New System.Drawing.Size(57, 16)
        Me._Label15_1.TabIndex = 37
        Me._Label15_1.Text = "Label15"
        Me._Label15_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_5
        '
        Me._Label14_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_5, CType(5, Short))
        Me._Label14_5.Location = New System.Drawing.Point(320, 111)
        Me._Label14_5.Name = "_Label14_5"
        Me._Label14_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_5.Size = New System.Drawing.Size(57, 15)
        Me._Label14_5.TabIndex = 36
        Me._Label14_5.Text = "Label14"
        Me._Label14_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_4
        '
        Me._Label14_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_4, CType(4, Short))
        Me._Label14_4.Location = New System.Drawing.Point(320, 96)
        Me._Label14_4.Name = "_Label14_4"
        Me._Label14_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_4.Size = New System.Drawing.Size(57, 16)
        Me._Label14_4.TabIndex = 35
        Me._Label14_4.Text = "Label14"
        Me._Label14_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_3
        '
        Me._Label14_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_3, CType(3, Short))
        Me._Label14_3.Location = New System.Drawing.Point(320, 81)
        Me._Label14_3.Name = "_Label14_3"
        Me._Label14_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_3.Size = New System.Drawing.Size(57, 16)
        Me._Label14_3.TabIndex = 34
        Me._Label14_3.Text = "Label14"
        Me._Label14_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_2
        '
        Me._Label14_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_2, CType(2, Short))
        Me._Label14_2.Location = New System.Drawing.Point(320, 66)
        Me._Label14_2.Name = "_Label14_2"
        Me._Label14_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_2.Size = New System.Drawing.Size(57, 16)
        Me._Label14_2.TabIndex = 33
        Me._Label14_2.Text = "Label14"
        Me._Label14_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_1
        '
        Me._Label14_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_1, CType(1, Short))
        Me._Label14_1.Location = New System.Drawing.Point(320, 52)
        Me._Label14_1.Name = "_Label14_1"
        Me._Label14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_1.Size = New System.Drawing.Size(57, 15)
        Me._Label14_1.TabIndex = 32
        Me._Label14_1.Text = "Label14"
        Me._Label14_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label16_0
        '
        Me._Label16_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label16_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label16_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.SetIndex(Me._Label16_0, CType(0, Short))
        Me._Label16_0.Location = New System.Drawing.Point(472, 37)
        Me._Label16_0.Name = "_Label16_0"
        Me._Label16_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_0.Size = New System.Drawing.Size(57, 16)
        Me._Label16_0.TabIndex = 31
        Me._Label16_0.Text = "Label16"
        Me._Label16_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label15_0
        '
        Me._Label15_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label15_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label15_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.SetIndex(Me._Label15_0, CType(0, Short))
        Me._Label15_0.Location = New System.Drawing.Point(320, 148)
        Me._Label15_0.Name = "_Label15_0"
        Me._Label15_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_0.Size = New System.Drawing.Size(57, 15)
        Me._Label15_0.TabIndex = 30
        Me._Label15_0.Text = "Label15"
        Me._Label15_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label14_0
        '
        Me._Label14_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label14_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.SetIndex(Me._Label14_0, CType(0, Short))
        Me._Label14_0.Location = New System.Drawing.Point(320, 37)
        Me._Label14_0.Name = "_Label14_0"
        Me._Label14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_0.Size = New System.Drawing.Size(57, 16)
        Me._Label14_0.TabIndex = 29
        Me._Label14_0.Text = "Label14"
        Me._Label14_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_5
        '
        Me._Label12_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_5, CType(5, Short))
        Me._Label12_5.Location = New System.Drawing.Point(184, 222)
        Me._Label12_5.Name = "_Label12_5"
        Me._Label12_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_5.Size = New System.Drawing.Size(57, 15)
        Me._Label12_5.TabIndex = 28
        Me._Label12_5.Text = "Label12"
        Me._Label12_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_5
        '
        Me._Label11_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_5, CType(5, Short))
        Me._Label11_5.Location = New System.Drawing.Point(184, 111)
        Me._Label11_5.Name = "_Label11_5"
        Me._Label11_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_5.Size = New System.Drawing.Size(57, 15)
        Me._Label11_5.TabIndex = 27
        Me._Label11_5.Text = "Label11"
        Me._Label11_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_4
        '
        Me._Label12_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_4, CType(4, Short))
        Me._Label12_4.Location = New System.Drawing.Point(184, 207)
        Me._Label12_4.Name = "_Label12_4"
        Me._Label12_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_4.Size = New System.Drawing.Size(57, 15)
        Me._Label12_4.TabIndex = 24
        Me._Label12_4.Text = "Label12"
        Me._Label12_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_3
        '
        Me._Label12_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_3, CType(3, Short))
        Me._Label12_3.Location = New System.Drawing.Point(184, 192)
        Me._Label12_3.Name = "_Label12_3"
        Me._Label12_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_3.Size = New System.Drawing.Size(57, 16)
        Me._Label12_3.TabIndex = 23
        Me._Label12_3.Text = "Label12"
        Me._Label12_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_2
        '
        Me._Label12_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_2, CType(2, Short))
        Me._Label12_2.Location = New System.Drawing.Point(184, 177)
        Me._Label12_2.Name = "_Label12_2"
        Me._Label12_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_2.Size = New System.Drawing.Size(57, 16)
        Me._Label12_2.TabIndex = 22
        Me._Label12_2.Text = "Label12"
        Me._Label12_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_1
        '
        Me._Label12_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_1, CType(1, Short))
        Me._Label12_1.Location = New System.Drawing.Point(184, 162)
        Me._Label12_1.Name = "_Label12_1"
        Me._Label12_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_1.Size = New System.Drawing.Size(57, 16)
        Me._Label12_1.TabIndex = 21
        Me._Label12_1.Text = "Label12"
        Me._Label12_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label12_0
        '
        Me._Label12_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label12_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_0, CType(0, Short))
        Me._Label12_0.Location = New System.Drawing.Point(184, 148)
        Me._Label12_0.Name = "_Label12_0"
        Me._Label12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_0.Size = New System.Drawing.Size(57, 15)
        Me._Label12_0.TabIndex = 20
        Me._Label12_0.Text = "Label12"
        Me._Label12_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_4
        '
        Me._Label11_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_4, CType(4, Short))
        Me._Label11_4.Location = New System.Drawing.Point(184, 96)
        Me._Label11_4.Name = "_Label11_4"
        Me._Label11_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_4.Size = New System.Drawing.Size(57, 16)
        Me._Label11_4.TabIndex = 19
        Me._Label11_4.Text = "Label11"
        Me._Label11_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_3
        '
        Me._Label11_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_3, CType(3, Short))
        Me._Label11_3.Location = New System.Drawing.Point(184, 81)
        Me._Label11_3.Name = "_Label11_3"
        Me._Label11_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_3.Size = New System.Drawing.Size(57, 16)
        Me._Label11_3.TabIndex = 18
        Me._Label11_3.Text = "Label11"
        Me._Label11_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_2
        '
        Me._Label11_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_2, CType(2, Short))
        Me._Label11_2.Location = New System.Drawing.Point(184, 66)
        Me._Label11_2.Name = "_Label11_2"
        Me._Label11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_2.Size = New System.Drawing.Size(57, 16)
        Me._Label11_2.TabIndex = 17
        Me._Label11_2.Text = "Label11"
        Me._Label11_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_1
        '
        Me._Label11_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_1, CType(1, Short))
        Me._Label11_1.Location = New System.Drawing.Point(184, 52)
        Me._Label11_1.Name = "_Label11_1"
        Me._Label11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_1.Size = New System.Drawing.Size(57, 15)
        Me._Label11_1.TabIndex = 16
        Me._Label11_1.Text = "Label11"
        Me._Label11_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label11_0
        '
        Me._Label11_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label11_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.SetIndex(Me._Label11_0, CType(0, Short))
        Me._Label11_0.Location = New System.Drawing.Point(184, 37)
        Me._Label11_0.Name = "_Label11_0"
        Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_0.Size = New System.Drawing.Size(57, 16)
        Me._Label11_0.TabIndex = 15
        Me._Label11_0.Text = "Label11"
        Me._Label11_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(25, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(408, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(49, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(264, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(49, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(264, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(49, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(120, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(49, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(120, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(48, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Drive1)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Text3)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Text2)
        Me.Frame1.Controls.Add(Me.Text1)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(9, 30)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(345, 68)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "設定情報"
        '
        'Drive1
        '
        Me.Drive1.BackColor = System.Drawing.SystemColors.Window
        Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Drive1.FormattingEnabled = True
        Me.Drive1.Location = New System.Drawing.Point(0, 37)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(65, 20)
        Me.Drive1.TabIndex = 67
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(279, 10)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(58, 25)
        Me.Command5.TabIndex = 51
        Me.Command5.Text = "初期値"
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(208, 37)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(65, 19)
        Me.Text3.TabIndex = 26
        Me.Text3.Text = "WK"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(279, 37)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(58, 20)
        Me.Command1.TabIndex = 6
        Me.Command1.Text = "設定"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(144, 37)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(65, 19)
        Me.Text2.TabIndex = 5
        Me.Text2.Text = "CAP"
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
        Me.Text1.TabIndex = 3
        Me.Text1.Text = "USBCAP"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(208, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(65, 15)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "カメラ番号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(144, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "器番号"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "デレクトリ名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ドライブ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HELPToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.TabIndex = 69
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HELPToolStripMenuItem
        '
        Me.HELPToolStripMenuItem.Name = "HELPToolStripMenuItem"
        Me.HELPToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.HELPToolStripMenuItem.Text = "HELP"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(560, 420)
        Me.Controls.Add(Me.Command7)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Text5)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "VBNETCTL: WEBカメラ30台の新規設定"
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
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
End Class
