Option Strict Off
Option Explicit On
''' <summary>
''' Log window (ログ → LOGLIST): msgdisp appends every message to Text1. Closing it only hides it, so the
''' log is kept, and enables Form1's LOGLIST menu item again.
''' </summary>
Friend Class Form8
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form8
	Public WithEvents Text1 As System.Windows.Forms.TextBox

	Public Shared Property DefInstance() As Form8
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form8()
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form8)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub InitializeComponent()
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Text1.Multiline = True
		Me.Text1.ReadOnly = True
		Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.ClientSize = New System.Drawing.Size(560, 320)
		Me.Controls.Add(Me.Text1)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "LOGLIST"
	End Sub

	Private Sub Form8_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		If eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
			eventArgs.Cancel = True
			Hide()
			Form1.DefInstance.MENULGLIST.Enabled = True
		End If
	End Sub
End Class
