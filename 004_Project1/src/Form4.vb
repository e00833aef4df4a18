Option Strict Off
Option Explicit On
''' <summary>
''' Playback window of channel playprg (Form1's 再生 button disables Form1 and shows it): plays the newest
''' recording of the channel in svpath, one record a tick of Timer1, up to its last record. Label1 shows
''' "n / total", Label2 the record's date (JpgDispInit gives its window to DspJpgLib). Closing it ends the
''' playback and enables Form1 again.
''' </summary>
Friend Class Form4
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form4
	' A Panel, as Form1's Picture1_n: Mono leaves a PictureBox blank whose stretched 24-bit BackgroundImage is
	' of the box's own size (a 640x480 frame here).
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Private jpglib As String                   'the archive played
	Private jpgfrm, jpgcnt As Integer          'record shown, records in the archive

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
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Timer1 = New System.Windows.Forms.Timer
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Size = New System.Drawing.Size(640, 480)
		Me.Label1.Location = New System.Drawing.Point(8, 488)
		Me.Label1.Size = New System.Drawing.Size(240, 20)
		Me.Label2.Location = New System.Drawing.Point(256, 488)
		Me.Label2.Size = New System.Drawing.Size(240, 20)
		Me.Timer1.Interval = 500
		Me.ClientSize = New System.Drawing.Size(640, 512)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Text = "再生"
	End Sub

	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim inf As JPEGLIB_INF
		Text = "再生 " & at_hed(playprg)
		JpgDispInit(Handle.ToInt32, Label2.Handle.ToInt32)
		If DspLibInf(svpath, playprg, inf) = 0 Then
			Label1.Text = "録画データがありません"
			Exit Sub
		End If
		jpglib = inf.fnm
		jpgcnt = inf.dken
		jpgfrm = 0
		Timer1.Enabled = True
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim inf As JPEGLIB_INF
		' The newest archive grows while the channel records.
		If DspJpgInf(svpath, jpglib, inf) <> 0 Then jpgcnt = inf.dken
		If jpgfrm < jpgcnt Then
			jpgfrm = jpgfrm + 1
			If DspJpgLib(0, svpath, jpglib, jpgfrm, Picture1.Handle.ToInt32) = 0 Then msgdisp("CAPDPCTDLL:DspJpgLib 実行エラー")
			Label1.Text = jpgfrm & " / " & jpgcnt
		End If
		If jpgfrm >= jpgcnt Then Timer1.Enabled = False
	End Sub

	Private Sub Form4_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Timer1.Enabled = False
		JpgDispEnd()
		Form1.DefInstance.Enabled = True
	End Sub
End Class
