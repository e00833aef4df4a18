Option Strict Off
Option Explicit On
''' <summary>
''' Version window (バージョン): title, version and the registration fields Form3_Load sets. Closing it
''' enables the form that opened it again (form7call 1 = Form1, 0 = Form3).
''' </summary>
Friend Class Form7
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form7
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button

	''' <summary>
	''' Returns the one shared window, and makes a new one when there is none or the last one was
	''' disposed, so Form7_Load runs again and reads the current registration globals.
	''' </summary>
	Public Shared Property DefInstance() As Form7
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form7()
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form7)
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
		Me.Label1.Size = New System.Drawing.Size(288, 72)
		Me.Command1.Location = New System.Drawing.Point(120, 96)
		Me.Command1.Size = New System.Drawing.Size(80, 25)
		Me.Command1.Text = "OK"
		Me.ClientSize = New System.Drawing.Size(320, 132)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Text = "バージョン"
	End Sub

	Private Sub Form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The label has four lines: the title; capdspver with the version (version_no 1 and
		' revsion_no 2 give "Ver 1.2"); the registered name; and the registered key.
		Label1.Text = Form1_Title & vbCrLf & capdspver & "  Ver " & version_no & "." & revsion_no & vbCrLf & regstname & vbCrLf & regstkey
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		DefInstance.Close()
	End Sub

	Private Sub Form7_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' form7call must be set before this window opens, because any value other than 1 enables
		' Form3.
		If form7call = 1 Then
			Form1.DefInstance.Enabled = True
		Else
			Form3.DefInstance.Enabled = True
		End If
	End Sub
End Class
