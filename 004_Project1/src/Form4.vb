Option Strict Off
Option Explicit On
''' <summary>
''' Playback window of channel playprg (Form1's 再生 button disables Form1 and shows it); closing it
''' enables Form1 again.
''' </summary>
Friend Class Form4
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form4

	Public Shared Property DefInstance() As Form4
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form4()
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form4)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(640, 480)
		Me.Text = "再生"
	End Sub

	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text = "再生 " & at_hed(playprg)
	End Sub

	Private Sub Form4_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Form1.DefInstance.Enabled = True
	End Sub
End Class
