Option Strict Off
Option Explicit On
''' <summary>
''' Purchase window (購入). It stands in for the purchase screen: it only says that this copy is not
''' purchased and changes no registration. Closing it enables the form that opened it again
''' (form6call 1 = Form1, 0 = Form3).
''' </summary>
Friend Class Form6
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form6
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button

	Public Shared Property DefInstance() As Form6
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form6()
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form6)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Size = New System.Drawing.Size(288, 40)
		Me.Label1.Text = "このソフトは購入されていません"
		Me.Command1.Location = New System.Drawing.Point(120, 64)
		Me.Command1.Size = New System.Drawing.Size(80, 25)
		Me.Command1.Text = "閉じる"
		Me.ClientSize = New System.Drawing.Size(320, 100)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Text = "購入"
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		DefInstance.Close()
	End Sub

	Private Sub Form6_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		If form6call = 1 Then
			Form1.DefInstance.Enabled = True
		Else
			Form3.DefInstance.Enabled = True
		End If
	End Sub
End Class
