Option Strict Off
Option Explicit On
''' <summary>
''' Enlarged view of one camera (Form1.Picture1_Click sets dispmode 1 and dspno). Form1_Load gives this
''' form's window to display slot 6 and Text1's window to BitDispInit, so the window is hidden, not
''' destroyed, when the user closes it; dispmode goes back to 0 then.
''' </summary>
Friend Class Form2
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form2
	Public WithEvents Text1 As System.Windows.Forms.TextBox

	Public Shared Property DefInstance() As Form2
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form2()
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form2)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub InitializeComponent()
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Text1.ReadOnly = True
		Me.ClientSize = New System.Drawing.Size(640, 500)
		Me.Controls.Add(Me.Text1)
		Me.Text = "拡大表示"
	End Sub

	Private Sub Form2_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		If Visible Then Text = "拡大表示 " & at_hed(dspno)
	End Sub

	Private Sub Form2_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		dispmode = 0
		If eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
			eventArgs.Cancel = True
			Hide()
		End If
	End Sub
End Class
