Option Strict Off
Option Explicit On
''' <summary>
''' Colour window of Form6 (Command10, form7ret = 6): picks the form colour formcol and the back
''' colour backcol of the input fields, or returns both to formcoldef/backcoldef, and applies them
''' to Form6 at once. Closing it enables Form6 again.
''' </summary>
Friend Class Form7
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form7
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	''' <summary>
	''' Both colour buttons use this one dialog, and each click first sets its Color to the colour
	''' being changed.
	''' </summary>
	Public ColorDialog1 As System.Windows.Forms.ColorDialog

	Public Shared Property DefInstance() As Form7
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form7()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form7)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
		Me.Text = "色設定"
		Me.Font = New System.Drawing.Font("Noto Sans CJK JP", 9!)
		Me.ClientSize = New System.Drawing.Size(232, 144)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(48, 28)
		Me.Command1.Text = "画面の色"
		Me.Command1.Location = New System.Drawing.Point(80, 16)
		Me.Command1.Size = New System.Drawing.Size(136, 28)
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Location = New System.Drawing.Point(16, 56)
		Me.Label2.Size = New System.Drawing.Size(48, 28)
		Me.Command2.Text = "背景の色"
		Me.Command2.Location = New System.Drawing.Point(80, 56)
		Me.Command2.Size = New System.Drawing.Size(136, 28)
		Me.Command3.Text = "標準の色"
		Me.Command3.Location = New System.Drawing.Point(16, 100)
		Me.Command3.Size = New System.Drawing.Size(96, 28)
		Me.Command4.Text = "閉じる"
		Me.Command4.Location = New System.Drawing.Point(120, 100)
		Me.Command4.Size = New System.Drawing.Size(96, 28)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command4)
	End Sub

	''' <summary>
	''' formcol and backcol are OLE colour integers, the same form Form1.Main uses when it stores
	''' the defaults with ToOle, so they are turned back into colours for display.
	''' </summary>
	Private Sub Form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Label1.BackColor = ColorTranslator.FromOle(formcol)
		Label2.BackColor = ColorTranslator.FromOle(backcol)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		ColorDialog1.Color = ColorTranslator.FromOle(formcol)
		' If the user cancels, formcol and formcolsw keep their old values and nothing is applied.
		If ColorDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		formcol = ColorTranslator.ToOle(ColorDialog1.Color)
		' Marks the form colour as chosen by the user; 標準の色 sets this back to 0.
		formcolsw = 1
		Call colset()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		ColorDialog1.Color = ColorTranslator.FromOle(backcol)
		If ColorDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		backcol = ColorTranslator.ToOle(ColorDialog1.Color)
		backcolsw = 1
		Call colset()
	End Sub

	''' <summary>
	''' Returns both colours to their defaults and clears both switches, whatever was chosen before.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		formcol = formcoldef
		backcol = backcoldef
		formcolsw = 0
		backcolsw = 0
		Call colset()
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		DefInstance.Close()
	End Sub

	' Shows the colours here and has Form6 apply them: checking its hidden Option3 applies
	' formcol and backcol, as Form6_Load does.
	Private Sub colset()
		Label1.BackColor = ColorTranslator.FromOle(formcol)
		Label2.BackColor = ColorTranslator.FromOle(backcol)
		' Checked raises its change event only when the value actually changes. Option3 is
		' therefore cleared again at once; otherwise the next colset would set a box that is
		' already checked, and Form6 would not apply the colours again.
		Form6.DefInstance.Option3.Checked = True
		Form6.DefInstance.Option3.Checked = False
	End Sub

	Private Sub Form7_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' Form6 stays disabled while this window is open, and both 閉じる and the title-bar close end
		' up here.
		Form6.DefInstance.Enabled = True
	End Sub
End Class
