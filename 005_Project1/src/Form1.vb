Option Strict Off
Option Explicit On
''' <summary>
''' The program's menu and start: opens the editing screen Form6 and hides itself; Form6 shows it
''' again when it closes. Closing this window ends the program.
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As Form1
	Public WithEvents Command1 As System.Windows.Forms.Button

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
		' The program folder (vbnetedt.ini, help) and a temp folder, both ending in a separator.
		mydir = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
		' There are no drive letters to change to here, so ChDrive gets an empty drive.
		mydrv = ""
		tempdir = IO.Path.GetTempPath()
		hdrawdibDc = DrawDibOpen()
		' The colours the colour window returns to are those of a fresh Form6.
		formcoldef = ColorTranslator.ToOle(SystemColors.Control)
		backcoldef = ColorTranslator.ToOle(SystemColors.Window)
		Call inifilefet()
		Application.Run(DefInstance)
		DrawDibClose(hdrawdibDc)
	End Sub

	Public Sub New()
		MyBase.New()
		Me.Command1 = New System.Windows.Forms.Button
		Me.Text = Form1_Title
		Me.Font = New System.Drawing.Font("Noto Sans CJK JP", 9!)
		Me.ClientSize = New System.Drawing.Size(280, 72)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Command1.Text = "画像編集"
		Me.Command1.Location = New System.Drawing.Point(72, 20)
		Me.Command1.Size = New System.Drawing.Size(136, 32)
		Me.Controls.Add(Me.Command1)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		DefInstance.Visible = False
		Form6.DefInstance.Show()
	End Sub
End Class
