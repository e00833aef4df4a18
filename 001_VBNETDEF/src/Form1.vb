Option Strict Off
Option Explicit On
''' <summary>
''' Menu of the settings editor: opens the new setup Form2, the 30-camera editor Form3 and the
''' 6-camera editor Form5, and hides itself while one of them is open (their Closed handlers show
''' it again).
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Shared m_vb6FormDefInstance As Form1
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	
	Public Shared Property DefInstance() As Form1
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form1()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	<STAThread()> Public Shared Sub Main()
		' The ini files and the help file live beside the program; the file routines join names
		' to mydir directly, so it ends in a separator.
		mydir = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar
		mydrive = Microsoft.VisualBasic.Left(mydir, 1)
		' Status colours (OLE), in the order of the legend captions.
		defcol = RGB(192, 192, 192) ' 初期状態
		errcol = RGB(255, 0, 0) ' エラー
		okcol = RGB(0, 255, 0) ' 正常
		chkcol = RGB(255, 255, 0) ' チェック
		norcol = RGB(255, 255, 255) ' 設定値
		delcol = RGB(128, 192, 255) ' 削除完了
		System.Windows.Forms.Application.Run(DefInstance)
	End Sub
	
	Public Sub New()
		MyBase.New()
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.Text = "WEBカメラの環境設定"
		Me.ClientSize = New System.Drawing.Size(280, 136)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Command1.Text = "WEBカメラ30台の新規設定"
		Me.Command1.Location = New System.Drawing.Point(40, 16)
		Me.Command1.Size = New System.Drawing.Size(200, 28)
		Me.Command2.Text = "WEBカメラ30台の環境変更"
		Me.Command2.Location = New System.Drawing.Point(40, 54)
		Me.Command2.Size = New System.Drawing.Size(200, 28)
		Me.Command3.Text = "WEBカメラ 6台の環境変更"
		Me.Command3.Location = New System.Drawing.Point(40, 92)
		Me.Command3.Size = New System.Drawing.Size(200, 28)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command3)
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		DefInstance.Visible = False
		Form2.DefInstance.Show()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DefInstance.Visible = False
		Form3.DefInstance.Show()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		DefInstance.Visible = False
		Form5.DefInstance.Show()
	End Sub
End Class
