Option Strict Off
Option Explicit On
''' <summary>
''' カメラ設定: opens the capture driver's own dialogs for the video source, the format and the
''' compression (opened by カメラ and after a failed 開始).
''' </summary>
Friend Class Form3
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Private Sub InitializeComponent()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.Command3 = New System.Windows.Forms.Button()
		Me.Command4 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.Command1.Location = New System.Drawing.Point(16, 16)
		Me.Command1.Size = New System.Drawing.Size(97, 33)
		Me.Command1.Text = "ソース"
		Me.Command2.Location = New System.Drawing.Point(120, 16)
		Me.Command2.Size = New System.Drawing.Size(97, 33)
		Me.Command2.Text = "フォーマット"
		Me.Command3.Location = New System.Drawing.Point(224, 16)
		Me.Command3.Size = New System.Drawing.Size(97, 33)
		Me.Command3.Text = "圧縮"
		Me.Command4.Location = New System.Drawing.Point(224, 64)
		Me.Command4.Size = New System.Drawing.Size(97, 33)
		Me.Command4.Text = "閉じる"
		Me.ClientSize = New System.Drawing.Size(337, 113)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command4)
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Form3"
		Me.Text = "カメラ設定"
		Me.ResumeLayout(False)
	End Sub
#End Region
	Private Shared m_vb6FormDefInstance As Form3
	''' <summary>
	''' The property is read-only: callers always get the shared window, or a new one once the
	''' previous one was disposed.
	''' </summary>
	Public Shared ReadOnly Property DefInstance() As Form3
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form3()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
	End Property
	''' <summary>
	''' Each of the three setting buttons calls one driver routine and leaves this window open, so
	''' the dialogs can be opened in any order and more than once.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim ret As Integer
		ret = ChgSource()
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim ret As Integer
		ret = ChgVformat()
	End Sub
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim ret As Integer
		ret = ChgCompress()
	End Sub
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		' Closing is the only action here; nothing on this form reads or saves the driver
		' settings.
		Me.Close()
	End Sub
End Class
