Option Strict Off
Option Explicit On
''' <summary>
''' 送信ファイル: the two files BMP File mode sends, File1 = mydir\cap0.bmp (slot 0) and
''' File2 = mydir\cap1.bmp (slot 1). A BMP is read into slot 9, drawn to 640*480 when its size is
''' not one the capture gives, and stored as either file.
''' </summary>
Friend Class Form4
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Picture2_0 As System.Windows.Forms.PictureBox
	Public WithEvents Picture2_1 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label1_1 As System.Windows.Forms.Label
	Public WithEvents Label1_2 As System.Windows.Forms.Label
	Public WithEvents Command3_0 As System.Windows.Forms.Button
	Public WithEvents Command3_1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Private Sub InitializeComponent()
		Me.Picture2_0 = New System.Windows.Forms.PictureBox()
		Me.Picture2_1 = New System.Windows.Forms.PictureBox()
		Me.Picture1 = New System.Windows.Forms.PictureBox()
		Me.Label1_0 = New System.Windows.Forms.Label()
		Me.Label1_1 = New System.Windows.Forms.Label()
		Me.Label1_2 = New System.Windows.Forms.Label()
		Me.Command3_0 = New System.Windows.Forms.Button()
		Me.Command3_1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command4 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.Picture2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2_0.Location = New System.Drawing.Point(8, 8)
		Me.Picture2_0.Size = New System.Drawing.Size(164, 124)
		Me.Picture2_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2_1.Location = New System.Drawing.Point(184, 8)
		Me.Picture2_1.Size = New System.Drawing.Size(164, 124)
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Location = New System.Drawing.Point(360, 8)
		Me.Picture1.Size = New System.Drawing.Size(164, 124)
		Me.Label1_0.Location = New System.Drawing.Point(8, 136)
		Me.Label1_0.Size = New System.Drawing.Size(164, 32)
		Me.Label1_0.Text = "File1"
		Me.Label1_1.Location = New System.Drawing.Point(184, 136)
		Me.Label1_1.Size = New System.Drawing.Size(164, 32)
		Me.Label1_1.Text = "File2"
		Me.Label1_2.Location = New System.Drawing.Point(360, 136)
		Me.Label1_2.Size = New System.Drawing.Size(164, 32)
		Me.Command3_0.Location = New System.Drawing.Point(8, 172)
		Me.Command3_0.Size = New System.Drawing.Size(81, 25)
		Me.Command3_0.Text = "File1へ"
		Me.Command3_1.Location = New System.Drawing.Point(184, 172)
		Me.Command3_1.Size = New System.Drawing.Size(81, 25)
		Me.Command3_1.Text = "File2へ"
		Me.Command2.Location = New System.Drawing.Point(360, 172)
		Me.Command2.Size = New System.Drawing.Size(81, 25)
		Me.Command2.Text = "読込"
		Me.Text1.Location = New System.Drawing.Point(8, 212)
		Me.Text1.Size = New System.Drawing.Size(400, 19)
		Me.Command1.Location = New System.Drawing.Point(412, 210)
		Me.Command1.Size = New System.Drawing.Size(25, 23)
		Me.Command1.Text = "…"
		Me.Command4.Location = New System.Drawing.Point(443, 208)
		Me.Command4.Size = New System.Drawing.Size(81, 25)
		Me.Command4.Text = "閉じる"
		Me.ClientSize = New System.Drawing.Size(533, 243)
		Me.Controls.Add(Me.Picture2_0)
		Me.Controls.Add(Me.Picture2_1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label1_0)
		Me.Controls.Add(Me.Label1_1)
		Me.Controls.Add(Me.Label1_2)
		Me.Controls.Add(Me.Command3_0)
		Me.Controls.Add(Me.Command3_1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command4)
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Form4"
		Me.Text = "送信ファイル"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
	Private Shared m_vb6FormDefInstance As Form4
	Public Shared ReadOnly Property DefInstance() As Form4
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New Form4()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
	End Property
	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Both flags start at 0, so a slot is marked as holding an image only when bmphget returns
		' 0 for it.
		cap0fsw = 0
		cap1fsw = 0
		If bmphget(0) = 0 Then cap0fsw = 1
		If bmphget(1) = 0 Then cap1fsw = 1
		bmpdsp(0)
		bmpdsp(1)
	End Sub
	''' <summary>
	''' Shows slot no (0, 1 or 9) in its picture box with its size and format below it.
	''' </summary>
	Private Sub bmpdsp(ByVal no As Integer)
		Dim ret As Integer
		' The three boxes and the three labels share one index: 0 is File1, 1 is File2, and 2 is
		' the file just read.
		Dim pic() As System.Windows.Forms.PictureBox = {Picture2_0, Picture2_1, Picture1}
		Dim lbl() As System.Windows.Forms.Label = {Label1_0, Label1_1, Label1_2}
		Dim hed() As String = {"File1", "File2", ""}
		Dim n As Integer
		On Error Resume Next
		n = no
		' Slot 9 maps to index 2; for example, no = 9 is shown in Label1_2 and Picture1 with an
		' empty heading.
		If no = 9 Then n = 2
		' The first line holds the heading and the format, and the second holds the size and the
		' compression.
		lbl(n).Text = hed(n) & dspbmpfm(no) & vbCrLf & dspbmpsz(no) & " " & dspbmpcmp(no)
		ret = bmpload(pic(n), no)
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim rtn As Integer
		Dim strg3 As String
		' The filter is a list of description and pattern pairs, with each part ended by vbLf.
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		' 0 means a file was chosen; its path is then in Text1.
		rtn = GetDirName(mydir, "送信ファイル", strg3, Text1.Handle.ToInt32)
		' Reads the chosen file at once, just as pressing 読込 would.
		If rtn = 0 Then
			Call Command2_Click(Command2, New System.EventArgs())
		End If
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim ret As Integer
		On Error Resume Next
		' The flag is cleared first, so after a failed read the File1へ and File2へ buttons do
		' nothing.
		capwfsw = 0
		' A non-zero return means the file is not a bitmap, and slot 9 is then not redrawn.
		If capwhget(Text1.Text) <> 0 Then
			Label1_2.Text = "BITMAP以外です"
			Exit Sub
		End If
		' Only a format that bmpfmtchk rejects is converted, through Picture1's window.
		If bmpfmtchk(9) <> 0 Then
			ret = ChgBmpFmt(Picture1.Handle.ToInt32, 0)
		End If
		bmpdsp(9)
	End Sub
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3_0.Click, Command3_1.Click
		Dim ret As Integer
		On Error Resume Next
		' Only a successfully read file whose format passes the check, after any conversion, is
		' stored; because Or is used, bmpfmtchk is called even when capwfsw is not 1.
		If capwfsw <> 1 Or bmpfmtchk(9) <> 0 Then Exit Sub
		' Both buttons share this handler, and the sender decides whether slot 0 or slot 1 is
		' filled.
		If eventSender Is Command3_0 Then
			cap0bfmt = capwbfmt
			cap0bpt = capwbpt.Clone
			cap0size = capwsize
			cap0fsw = 1
			' Writes slot 0 to its file, then shows the new contents.
			ret = bmpfwrt(0)
			bmpdsp(0)
		Else
			cap1bfmt = capwbfmt
			cap1bpt = capwbpt.Clone
			cap1size = capwsize
			cap1fsw = 1
			ret = bmpfwrt(1)
			bmpdsp(1)
		End If
	End Sub
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Me.Close()
	End Sub
End Class
