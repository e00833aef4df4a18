' Runs a capture-and-distribute screen that sends still images to 30 destination directories,
' arranged as five rows of six. On load, the designer's controls are grouped into arrays, one per
' row, and share click handlers. The saved settings are then restored, and each destination is
' started or stopped from capstflg. Command13 starts one of two paths. In camera mode, CapGo is
' called and Timer4 polls GetCapData, passing each frame to GetCapture. In BMP File mode, Timer1
' counts up to captime and then calls BmpSend. Each pass picks the next destination with getsndcnt
' and tracks the previous one in oldlmp and oldtxt, where 100 means none. Command3 stops whichever
' path is running, and Command12 saves settings in the exact order inifilefet reads them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Creates a new Form1 lazily when there is none yet or the last one was disposed;
	''' m_InitializingDefInstance is true only while the constructor runs, and the setter only
	''' replaces the stored reference.
	''' </summary>
	Public Shared Property DefInstance() As Form1
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Step of the Timer2 notice cycle: 0, 1 or 2.
	''' </summary>
	Private tm2cnt As Integer
	''' <summary>
	''' Order matters here: the arrays must exist before any click, because every handler finds its
	''' column by searching them. mydir must be set before Button1_Click, because inifilefet reads
	''' mydir &amp; inifnm. The defaults from the option, scroll and menu handlers are applied
	''' first, so the INI values read afterwards win.
	''' </summary>
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ret As Integer
		' Row no 0..4 is a machine (１号機..５号機); index idx 0..5 in each array is window idx+1.
		btnary1 = New Button() {Command1_0, Command1_1, Command1_2, Command1_3, Command1_4, Command1_5}
		btnary4 = New Button() {Command4_0, Command4_1, Command4_2, Command4_3, Command4_4, Command4_5}
		btnary5 = New Button() {Command5_0, Command5_1, Command5_2, Command5_3, Command5_4, Command5_5}
		btnary6 = New Button() {Command6_0, Command6_1, Command6_2, Command6_3, Command6_4, Command6_5}
		btnary7 = New Button() {Command7_0, Command7_1, Command7_2, Command7_3, Command7_4, Command7_5}
		btnary2 = New Button() {Command2_0, Command2_1, Command2_2, Command2_3, Command2_4, Command2_5}
		btnary8 = New Button() {Command8_0, Command8_1, Command8_2, Command8_3, Command8_4, Command8_5}
		btnary9 = New Button() {Command9_0, Command9_1, Command9_2, Command9_3, Command9_4, Command9_5}
		btnary10 = New Button() {Command10_0, Command10_1, Command10_2, Command10_3, Command10_4, Command10_5}
		btnary11 = New Button() {Command11_0, Command11_1, Command11_2, Command11_3, Command11_4, Command11_5}
		btnary14 = New Button() {Command14_0, Command14_1, Command14_2, Command14_3, Command14_4, Command14_5}
		btnary15 = New Button() {Command15_0, Command15_1, Command15_2, Command15_3, Command15_4, Command15_5}
		btnary16 = New Button() {Command16_0, Command16_1, Command16_2, Command16_3, Command16_4, Command16_5}
		btnary17 = New Button() {Command17_0, Command17_1, Command17_2, Command17_3, Command17_4, Command17_5}
		btnary18 = New Button() {Command18_0, Command18_1, Command18_2, Command18_3, Command18_4, Command18_5}
		' Each row's six buttons share one handler, which tells them apart by the sender's
		' position in the array.
		btnaryhnd(btnary1, AddressOf Command1_Click)
		btnaryhnd(btnary4, AddressOf Command4_Click)
		btnaryhnd(btnary5, AddressOf Command5_Click)
		btnaryhnd(btnary6, AddressOf Command6_Click)
		btnaryhnd(btnary7, AddressOf Command7_Click)
		btnaryhnd(btnary2, AddressOf Command2_Click)
		btnaryhnd(btnary8, AddressOf Command8_Click)
		btnaryhnd(btnary9, AddressOf Command9_Click)
		btnaryhnd(btnary10, AddressOf Command10_Click)
		btnaryhnd(btnary11, AddressOf Command11_Click)
		btnaryhnd(btnary14, AddressOf Command14_Click)
		btnaryhnd(btnary15, AddressOf Command15_Click)
		btnaryhnd(btnary16, AddressOf Command16_Click)
		btnaryhnd(btnary17, AddressOf Command17_Click)
		btnaryhnd(btnary18, AddressOf Command18_Click)
		lblary1 = New Label() {Label1_0, Label1_1, Label1_2, Label1_3, Label1_4, Label1_5}
		lblary2 = New Label() {Label2_0, Label2_1, Label2_2, Label2_3, Label2_4, Label2_5}
		lblary3 = New Label() {Label3_0, Label3_1, Label3_2, Label3_3, Label3_4, Label3_5}
		lblary4 = New Label() {Label4_0, Label4_1, Label4_2, Label4_3, Label4_4, Label4_5}
		lblary5 = New Label() {Label5_0, Label5_1, Label5_2, Label5_3, Label5_4, Label5_5}
		txtary6 = New TextBox() {Text6_0, Text6_1, Text6_2, Text6_3, Text6_4, Text6_5}
		txtary7 = New TextBox() {Text7_0, Text7_1, Text7_2, Text7_3, Text7_4, Text7_5}
		txtary8 = New TextBox() {Text8_0, Text8_1, Text8_2, Text8_3, Text8_4, Text8_5}
		txtary9 = New TextBox() {Text9_0, Text9_1, Text9_2, Text9_3, Text9_4, Text9_5}
		txtary10 = New TextBox() {Text10_0, Text10_1, Text10_2, Text10_3, Text10_4, Text10_5}
		' The option and scroll handlers are joined here, after the designer has set their values,
		' and run once so that filemode, bmpangle and bmpscale match the screen.
		optary1 = New RadioButton() {Option1_0, Option1_1, Option1_2}
		' Only a checked sender changes filemode, so after the loop filemode is the index of the
		' checked option; with none checked it keeps its earlier value.
		For Each obj As RadioButton In optary1
			AddHandler obj.CheckedChanged, AddressOf Option1_CheckedChanged
			Option1_CheckedChanged(obj, New System.EventArgs())
		Next
		hscary1 = New HScrollBar() {HScroll1_0, HScroll1_1}
		For Each obj As HScrollBar In hscary1
			AddHandler obj.ValueChanged, AddressOf HScroll1_ValueChanged
		Next
		' One call is enough because the handler reads both bars, whichever one moved.
		HScroll1_ValueChanged(HScroll1_0, New System.EventArgs())
		mydir = patheset(System.Windows.Forms.Application.StartupPath)
		mydrive = ""
		tmpdir = System.IO.Path.GetTempPath()
		' Intermediate bitmap that GetCapture writes before any rotate, scale or JPG conversion.
		cnvfnm = tmpdir & "captestcnv.bmp"
		' Keeps the designer's back colour of Label23 as an OLE value, so GetCapture and Command3
		' can restore it after colouring it yellow or red.
		totmsgbcl = System.Drawing.ColorTranslator.ToOle(Label23.BackColor)
		' Label17 shows the JPG quality, 20 until the menu or the INI sets another.
		JPGQUL_Click(JPGQUL_1, New System.EventArgs())
		Command3.Enabled = False
		' Loads the INI and presses a send or stop button for all 30 destinations; any capstflg
		' value other than 1 presses stop.
		Call Button1_Click(Button1, New System.EventArgs())
		' Without a capture device the window still opens; 開始 then reports it through CapGo.
		On Error Resume Next
		hdrawdibDc = DrawDibOpen()
		ret = InitCapture(0)
	End Sub
	''' <summary>
	''' Attaches the same handler to the Click event of every button in the array.
	''' </summary>
	Private Sub btnaryhnd(ByVal ary() As Button, ByVal hnd As EventHandler)
		For Each obj As Button In ary
			AddHandler obj.Click, hnd
		Next
	End Sub
	''' <summary>
	''' A running capture (capstsw nonzero) is stopped through Command3_Click before EndCapture, so
	''' timers and lamps are reset first; errors in either call are skipped.
	''' </summary>
	Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Dim ret As Integer
		On Error Resume Next
		If capstsw <> 0 Then Call Command3_Click(Command3, New System.EventArgs())
		ret = EndCapture()
	End Sub
	''' <summary>
	''' Reads vbnettst.ini from mydir in the order Command12 writes it. A missing file or another
	''' header leaves the screen as it is.
	''' </summary>
	Private Sub inifilefet()
		Dim bf As String
		Dim a As Integer
		' Destination a maps to row a \ 6 and column a Mod 6, e.g. a = 13 gives txtary8(1).
		Dim txtary()() As TextBox = {txtary6, txtary7, txtary8, txtary9, txtary10}
		On Error Resume Next
		If Not File.Exists(mydir & inifnm) Then Exit Sub
		FileOpen(1, mydir & inifnm, OpenMode.Input)
		Input(1, bf)
		' File number 1 is closed before leaving so that later FileOpen(1, ...) calls can use it.
		If bf <> testcapver Then FileClose(1) : Exit Sub
		' The 30 directory texts come in row order, six per row, as Command12's five loops write
		' them.
		For a = 0 To 29
			Input(1, bf)
			txtary(a \ 6)(a Mod 6).Text = bf
		Next a
		' Str writes numbers with a leading space, e.g. " 1", which Val turns back into 1.
		For a = 0 To 29
			Input(1, bf)
			capstflg(a) = Val(bf)
		Next a
		' The controls are set and their handlers set autost, filemode, bmpcnvmode, bmpangle,
		' bmpscale and qualty.
		Input(1, bf) : Check1.CheckState = Val(bf)
		' Val(" 2") checks Option1_2, whose handler sets filemode to 2; an index outside 0..2
		' raises an error that On Error Resume Next skips, so the option stays as it was.
		Input(1, bf) : optary1(Val(bf)).Checked = True
		Input(1, bf) : Text12.Text = bf
		Input(1, bf) : Check2.CheckState = Val(bf)
		' Setting Value fires ValueChanged, which copies both bars into bmpangle and bmpscale; a
		' value outside the bar's range fails and is skipped.
		Input(1, bf) : hscary1(0).Value = Val(bf)
		Input(1, bf) : hscary1(1).Value = Val(bf)
		' The stored quality is turned back into a menu position: " 50" gives 50 \ 10 - 1 = 4, and
		' JPGQUL_Click on that item sets qualty to (4 + 1) * 10 = 50.
		Input(1, bf) : JPGQUL_Click(JPGQULTY.MenuItems(CInt(Val(bf)) \ 10 - 1), New System.EventArgs())
		FileClose(1)
	End Sub
	''' <summary>
	''' Presses the send (sw 1) or stop (sw 0) button of destination a (0..29, row a \ 6).
	''' </summary>
	Private Sub sndbtnset(ByVal a As Integer, ByVal sw As Integer)
		' The handler and button arrays run parallel by row. For example, a = 20, sw = 1 calls
		' Command6_Click with Command6_2 as sender (row 3, column 2). Calling the handler directly
		' runs it whatever the button's Enabled state.
		Dim sthnd() As EventHandler = New EventHandler() {AddressOf Command1_Click, AddressOf Command4_Click, AddressOf Command5_Click, AddressOf Command6_Click, AddressOf Command7_Click}
		Dim edhnd() As EventHandler = New EventHandler() {AddressOf Command2_Click, AddressOf Command8_Click, AddressOf Command9_Click, AddressOf Command10_Click, AddressOf Command11_Click}
		Dim stbtn()() As Button = {btnary1, btnary4, btnary5, btnary6, btnary7}
		Dim edbtn()() As Button = {btnary2, btnary8, btnary9, btnary10, btnary11}
		' Only 1 means send; every other value, including anything read from the INI, stops.
		If sw = 1 Then
			sthnd(a \ 6).Invoke(stbtn(a \ 6)(a Mod 6), New System.EventArgs())
		Else
			edhnd(a \ 6).Invoke(edbtn(a \ 6)(a Mod 6), New System.EventArgs())
		End If
	End Sub
	' 初期設定: the settings saved by 設定保存 are read again and every destination is set by them.
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		Dim a As Integer
		' capstflg must be loaded before the loop; without a readable INI the loop uses whatever
		' capstflg already holds.
		inifilefet()
		For a = 0 To 29
			sndbtnset(a, capstflg(a))
		Next a
	End Sub
	' 全送信
	Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
		Dim a As Integer
		For a = 0 To 29
			sndbtnset(a, 1)
		Next a
	End Sub
	' 全停止
	Private Sub Button3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button3.Click
		Dim a As Integer
		For a = 0 To 29
			sndbtnset(a, 0)
		Next a
	End Sub
	''' <summary>
	''' CheckedChanged fires both for the option losing its check and the one gaining it; the
	''' late-bound Checked test lets only the new choice set filemode to its position in optary1.
	''' </summary>
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' 0 RGB Capture, 1 BMP File, 2 JPG Capture.
		If eventSender.Checked Then
			filemode = Array.IndexOf(optary1, eventSender)
		End If
	End Sub
	''' <summary>
	''' Both values are reread on every change; bmpangle comes from HScroll1_0 and bmpscale from
	''' HScroll1_1.
	''' </summary>
	Private Sub HScroll1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		bmpangle = hscary1(0).Value
		bmpscale = hscary1(1).Value
	End Sub
	Private Sub JPGQUL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles JPGQUL_0.Click, JPGQUL_1.Click, JPGQUL_2.Click, JPGQUL_3.Click, JPGQUL_4.Click, JPGQUL_5.Click, JPGQUL_6.Click
		' Item n reads 10*(n+1).
		qualty = (eventSender.Index + 1) * 10
		' Gives the menu radio-style marks: only the clicked item stays checked.
		For Each obj As MenuItem In JPGQULTY.MenuItems
			obj.Checked = obj Is eventSender
		Next
		Label17.Text = CStr(qualty)
	End Sub
	Private Sub HELPDISPLAY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HELPDISPLAY.Click
		' Passes the sender, the event data and this form on to HelpDisp.
		HelpDisp(eventSender, eventArgs, Me)
	End Sub
	Private Sub VERSIONMENU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VERSIONMENU.Click
		MsgBox(testcapver, MsgBoxStyle.Information, Form1_Title)
	End Sub
	' Camera capture: the device reports each new frame with its size.
	Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
		Dim size_Renamed As Integer
		size_Renamed = GetCapData()
		' A size of zero or less skips this tick; Command13 sets the poll to every 100 ms.
		If size_Renamed > 0 Then
			GetCapture(size_Renamed)
		End If
	End Sub
	' BMP File: every captime ms the next destination gets cap0.bmp or cap1.bmp, with the lamps
	' handled as in GetCapture.
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim a As Integer
		Dim boxx As Integer
		Dim boxy As Integer
		Dim sdir As String
		' Timer1 ticks every 100 ms (set in Command13) and adds that to timcnt. With captime 1500,
		' timcnt reaches 1500 on the 15th tick, which passes the test and sends.
		timcnt = timcnt + Timer1.Interval
		If timcnt < captime Then Exit Sub
		timcnt = 0
		' Label6 alternates between two cyan shades on every send, so a changing colour shows the
		' loop is alive.
		If runct = 0 Then
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
			runct = 1
		Else
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
			runct = 0
		End If
		Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
		' The previous destination's lamp goes back to state 1 and its text to state 4 before the
		' next one is lit; 100 can never be a destination (0..29), so it marks "nothing to reset".
		If oldlmp <> 100 Then
			sndlmp_set(oldlmp \ 6, oldlmp Mod 6, 1)
			oldlmp = 100
		End If
		If oldtxt <> 100 Then
			snderr_set(oldtxt \ 6, oldtxt Mod 6, 4)
			oldtxt = 100
		End If
		' A negative result means there is no destination to serve; the message is shown and
		' sndcnt keeps its old value.
		a = getsndcnt(sndcnt)
		If a < 0 Then
			Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
			Text11.Text = "送信先が有りません"
			Exit Sub
		End If
		sndcnt = a
		oldlmp = sndcnt
		oldtxt = sndcnt
		' Set for each served destination; Command13 clears all 30 at the start of a run.
		caplmpsw(sndcnt) = 1
		boxx = sndcnt \ 6
		boxy = sndcnt Mod 6
		sndlmp_set(boxx, boxy, 3)
		snderr_set(boxx, boxy, 3)
		sdir = getsnddir(sndcnt)
		' A missing directory marks the destination with state 2. oldtxt is cleared, so the error
		' text stays up on the next cycle, while oldlmp stays set and its lamp is still reset.
		If Not Directory.Exists(sdir) Then
			sndlmp_set(boxx, boxy, 2)
			snderr_set(boxx, boxy, 2)
			Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
			Text11.Text = "送信先ﾃﾞﾚｸﾄﾘ異常"
			oldtxt = 100
			Exit Sub
		End If
		' BmpSend's result is not checked.
		a = BmpSend(sdir)
	End Sub
	' Trial notice of this unregistered copy, in the three steps the monitor shows it.
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
		' Cycle: the trial text for 10 s, the request text for 10 s, then blank for 30 s;
		' Command13 starts it with a 1000 ms first interval.
		If tm2cnt = 0 Then
			tm2cnt = 1
			Timer2.Interval = 10000
			Label13.Text = " 【試用版】"
		ElseIf tm2cnt = 1 Then
			tm2cnt = 2
			Timer2.Interval = 10000
			Label13.Text = " 【御購入を御願い致します】"
		Else
			tm2cnt = 0
			Timer2.Interval = 30000
			Label13.Text = ""
		End If
	End Sub
	''' <summary>
	''' Handles one camera frame while capstsw is set. It locks the video and checks the size, then
	''' picks a destination and brackets the image write with two writes of the cap.ctl header.
	''' Lamps, sizes and conversion times are updated for display.
	''' </summary>
	Private Sub GetCapture(ByVal size_Renamed As Integer)
		On Error Resume Next
		Dim ret As Integer
		Dim outfile As String
		Dim outwork As String
		Dim tmpdir As String
		Dim bmpfnm As String
		Dim imghed As VIDEOCTLF
		Dim a As Integer
		Dim n As Integer
		Dim w As Integer
		Dim bw As Integer
		Dim bh As Integer
		Dim nx As Integer
		Dim pos As Short
		Dim r As Integer
		Dim boxx As Integer
		Dim boxy As Integer
		Dim bmpnfo As BMPSTSINF
		' The times start at zero, so the labels show 0 for any stage the converter does not fill.
		bmpnfo.tm1 = 0
		bmpnfo.tm2 = 0
		bmpnfo.tm3 = 0
		bmpnfo.tm4 = 0
		bmpnfo.tm5 = 0
		imghed.Wflg = 0
		imghed.Pos = 0
		imghed.UseFlg1 = 0
		imghed.UseFlg2 = 0
		imghed.hzk1 = ""
		imghed.hzk2 = ""
		' Once Command3 has cleared capstsw, frames that still arrive are dropped.
		If capstsw = 0 Then
		Else
			' r is 0 for a plain save; any other Check2 state takes the rotate-and-scale path.
			r = CInt(Check2.CheckState)
			If runct = 0 Then
				Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				runct = 1
			Else
				Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				runct = 0
			End If
			Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
			' ビデオから静止画を取り込む
			ret = VideoLock(Label10.Handle.ToInt32)
			bw = GetBitWidth()
			bh = GetBitHight()
			Label8.Text = Str(bw) & "*" & Str(bh)
			Label9.Text = Str(size_Renamed) & " Byte"
			' Only 160*120, 320*240 and 640*480 frames go on; any other size turns Label8 yellow
			' and stops here.
			If bw = 160 And bh = 120 Then
			ElseIf bw = 320 And bh = 240 Then
			ElseIf bw = 640 And bh = 480 Then
			Else
				Label8.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
				Text11.Text = "画像形式が違います"
				Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
				ret = VideoUnlock()
				Exit Sub
			End If
			' The preview is drawn here only in plain mode; in edit mode BmpEdit or BmptoJpgEdit
			' receive Picture1's handle.
			If r = 0 Then
				ret = VideoDisplay(Picture1.Handle.ToInt32)
			End If
			' イメージ表示
			Text11.Text = Today & " " & TimeOfDay
			If oldlmp <> 100 Then
				boxx = oldlmp \ 6
				boxy = Fix(oldlmp Mod 6)
				sndlmp_set(boxx, boxy, 1)
				oldlmp = 100
			End If
			If oldtxt <> 100 Then
				boxx = oldtxt \ 6
				boxy = Fix(oldtxt Mod 6)
				snderr_set(boxx, boxy, 4)
				oldtxt = 100
			End If
			a = getsndcnt(sndcnt)
			If a < 0 Then
				Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
				Text11.Text = "送信先が有りません"
				' ビデオから静止画を取り込む終了
				ret = VideoUnlock()
				Exit Sub
			End If
			sndcnt = a
			oldlmp = sndcnt
			oldtxt = sndcnt
			caplmpsw(sndcnt) = 1
			boxx = sndcnt \ 6
			boxy = sndcnt Mod 6
			sndlmp_set(boxx, boxy, 3)
			snderr_set(boxx, boxy, 3)
			tmpdir = getsnddir(sndcnt)
			If Not Directory.Exists(tmpdir) Then
				sndlmp_set(boxx, boxy, 2)
				snderr_set(boxx, boxy, 2)
				Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
				Text11.Text = "送信先ﾃﾞﾚｸﾄﾘ異常"
				' ビデオから静止画を取り込む終了
				ret = VideoUnlock()
				oldtxt = 100
				Exit Sub
			End If
			' The header is read from the start of the destination's cap.ctl when the file exists;
			' otherwise the zeroed values above are used.
			outfile = tmpdir & "cap.ctl"
			If File.Exists(outfile) Then
				FileOpen(1, outfile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default, -1)
				FileGet(1, imghed, -1)
				FileClose(1)
			Else
				imghed.Wflg = 0
				imghed.Pos = 0
				imghed.UseFlg1 = 0
				imghed.UseFlg2 = 0
				imghed.hzk1 = ""
				imghed.hzk2 = ""
			End If
			' Clearing Err here means only errors from this point through the conversion cancel
			' the final header write.
			Err.Clear()
			' Wflg is 1 in cap.ctl while the image is being written; the final write sets it to 9
			' for BMP or 8 for JPG.
			imghed.Wflg = 1
			FileOpen(1, outfile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default, -1)
			FilePut(1, imghed, -1)
			FileClose(1)
			' Pos picks one of two slots: 257 Mod 256 = 1 gives slot 1, and any value above 1 is
			' clamped to 1. pos selects both the file name and which of hzk1/UseFlg1 or
			' hzk2/UseFlg2 is stamped.
			imghed.Pos = imghed.Pos Mod 256
			pos = imghed.Pos
			If pos > 1 Then
				pos = 1
			End If
			' LSet pads or truncates to 20 characters, so the slot ends up holding the timestamp
			' plus two spaces, fitted to 20.
			outwork = ""
			If pos = 0 Then
				imghed.UseFlg1 = 1
				imghed.hzk1 = LSet(outwork & "  ", 20)
			Else
				imghed.UseFlg2 = 1
				imghed.hzk2 = LSet(outwork & "  ", 20)
			End If
			outwork = Text11.Text
			If pos = 0 Then
				imghed.UseFlg1 = 1
				imghed.hzk1 = LSet(outwork & "  ", 20)
			Else
				imghed.UseFlg2 = 1
				imghed.hzk2 = LSet(outwork & "  ", 20)
			End If
			' Advancing and wrapping makes the next frame use the other slot: 0 becomes 1, and 1
			' becomes 0.
			imghed.Pos += 1
			If imghed.Pos > 1 Then
				imghed.Pos = 0
			End If
			' Any filemode other than 0 takes the JPG branch.
			If filemode = 0 Then
				' BMP
				Label15.Text = "BMP"
				' Str(100 + pos) is " 100" or " 101", and its last character gives cap0.bmp or
				' cap1.bmp.
				bmpfnm = tmpdir & "cap" & VB.Right(Str(100 + pos), 1) & ".bmp"
				If r = 0 Then
					ret = WriteBmp(bmpfnm)
				Else
					ret = WriteBmp(cnvfnm)
					boxx = hscary1(0).Value
					' boxx and boxy are reused here for the angle and 11 minus the scale bar, e.g.
					' a scale value of 3 gives 8.
					boxy = 10 - hscary1(1).Value + 1
					ret = BmpEdit(Picture1.Handle.ToInt32, Text4.Handle.ToInt32, cnvfnm, bmpfnm, boxy, boxx, bmpnfo)
				End If
				imghed.Wflg = 9
			Else
				' JPG
				Label15.Text = "JPG"
				bmpfnm = tmpdir & "cap" & VB.Right(Str(100 + pos), 1) & ".jpg"
				' JPG output always starts from the intermediate bitmap; the converter's return
				' value is shown in Label9 as a byte count.
				ret = WriteBmp(cnvfnm)
				If r = 0 Then
					ret = BmptoJpgConvert(Text4.Handle.ToInt32, cnvfnm, bmpfnm, qualty, bmpnfo)
				Else
					boxx = hscary1(0).Value
					boxy = 10 - hscary1(1).Value + 1
					ret = BmptoJpgEdit(Picture1.Handle.ToInt32, Text4.Handle.ToInt32, cnvfnm, bmpfnm, qualty, boxy, boxx, bmpnfo)
				End If
				Label9.Text = ret.ToString("###,##0 Byte ")
				imghed.Wflg = 8
			End If
			' On an error the final header write is skipped, so cap.ctl keeps Wflg = 1.
			If Err.Number <> 0 Then
				ret = VideoUnlock()
				Exit Sub
			End If
			' ビデオから静止画を取り込む終了
			FileOpen(1, outfile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default, -1)
			FilePut(1, imghed, -1)
			FileClose(1)
			ret = VideoUnlock()
			'     削除
			outwork = tmpdir & "CAPDIR"
			If Directory.Exists(outwork) Then
				If Dir(outwork & "\*.*") <> "" Then
					Kill(outwork & "\*.*")
				End If
				RmDir(outwork)
			Else
				MkDir(outwork)
			End If
			Label22.Text = bmpnfo.tm1.ToString("###,##0 Msec ")
			Label21.Text = bmpnfo.tm2.ToString("###,##0 Msec ")
			Label20.Text = bmpnfo.tm3.ToString("###,##0 Msec ")
			Label19.Text = bmpnfo.tm4.ToString("###,##0 Msec ")
			Label18.Text = bmpnfo.tm5.ToString("###,##0 Msec ")
			' The five stage times are summed. Under 200 ms keeps the original colour, under 500
			' turns yellow, and 500 or more turns red with white text; e.g. 120 + 90 = 210 gives
			' yellow.
			n = bmpnfo.tm1 + bmpnfo.tm2 + bmpnfo.tm3 + bmpnfo.tm4 + bmpnfo.tm5
			Label23.Text = n.ToString("###,##0 Msec ")
			If n < 200 Then
				Label23.BackColor = System.Drawing.ColorTranslator.FromOle(totmsgbcl)
				Label23.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80000012)
			ElseIf n < 500 Then
				Label23.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
				Label23.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80000012)
			Else
				Label23.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				Label23.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
			End If
		End If
	End Sub
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		' autost is 1 only when Check1 is fully checked.
		If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
			autost = 1
		Else
			autost = 0
		End If
	End Sub
	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
		' bmpcnvmode takes the CheckState value itself, and Command12 saves it in that form.
		bmpcnvmode = CInt(Check2.CheckState)
	End Sub
	''' <summary>
	''' Start for row 0. It finds the column by matching the sender, and Index stays 0 if there is
	''' no match. It disables this start button and enables the matching stop button in btnary2. It
	''' then calls cmdst, sets the text state to 4 and passes 0 to snddir_enb.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary1, 1)
			If eventSender Is btnary1(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary1(Index), False)
		cmdenb(btnary2(Index), True)
		cmdst(0, Index)
		snderr_set(0, Index, 4)
		snddir_enb(0, Index, 0)
	End Sub
	''' <summary>
	''' Stop for row 3: the reverse of Command6_Click, which re-enables the start button.
	''' </summary>
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary10, 1)
			If eventSender Is btnary10(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary6(Index), True)
		cmdenb(btnary10(Index), False)
		cmded(3, Index)
		snderr_set(3, Index, 0)
		snddir_enb(3, Index, 1)
	End Sub
	''' <summary>
	''' Stop for row 4: the reverse of Command7_Click.
	''' </summary>
	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary11, 1)
			If eventSender Is btnary11(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary7(Index), True)
		cmdenb(btnary11(Index), False)
		cmded(4, Index)
		snderr_set(4, Index, 0)
		snddir_enb(4, Index, 1)
	End Sub
	Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
		' mydir is rebuilt from the start-up path, and the working directory is moved there so the
		' relative file name below lands in it.
		mydir = System.Windows.Forms.Application.StartupPath
		mydir = patheset(mydir)
		Dim result As Object
		Dim bakfnm As String
		bakfnm = mydir & "vbnettst.iniを保存しますか"
		result = MsgBox(bakfnm, MsgBoxStyle.YesNo)
		If result = MsgBoxResult.No Then
			Exit Sub
		End If
		ChDir(mydir)
		' Output mode replaces any existing file; WriteLine quotes strings, which Input in
		' inifilefet reads back as single fields.
		FileOpen(1, "vbnettst.ini", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
		WriteLine(1, "VBNETTST V4.0")
		' The 30 directories are written row by row, matching the a \ 6, a Mod 6 mapping
		' inifilefet uses.
		For a As Integer = 0 To 5
			WriteLine(1, txtary6(a).Text)
		Next a
		For a As Integer = 0 To 5
			WriteLine(1, txtary7(a).Text)
		Next a
		For a As Integer = 0 To 5
			WriteLine(1, txtary8(a).Text)
		Next a
		For a As Integer = 0 To 5
			WriteLine(1, txtary9(a).Text)
		Next a
		For a As Integer = 0 To 5
			WriteLine(1, txtary10(a).Text)
		Next a
		For a As Integer = 0 To 29
			WriteLine(1, Str(capstflg(a)))
		Next a
		' The state variables are saved rather than the controls. inifilefet restores them through
		' the controls, whose handlers set the variables again; qualty is turned back into a menu
		' position there.
		WriteLine(1, Str(autost))
		WriteLine(1, Str(filemode))
		WriteLine(1, Text12.Text)
		WriteLine(1, Str(bmpcnvmode))
		WriteLine(1, Str(bmpangle))
		WriteLine(1, Str(bmpscale))
		WriteLine(1, Str(qualty))
		FileClose(1)
	End Sub
	''' <summary>
	''' Starts a run: locks the settings controls, clears caplmpsw and clamps the interval, then
	''' starts the camera or BMP File path. The shared run state is reset last. No timer can tick
	''' until this handler returns, because ticks run on the same UI thread.
	''' </summary>
	Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
		Dim z1 As Integer
		Dim z2 As Integer
		Command13.Enabled = False
		Command12.Enabled = False
		Frame2.Enabled = False
		Button1.Enabled = False
		JPGQULTY.Enabled = False
		Text12.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 200, 200))
		For z1 = 0 To 29
			caplmpsw(z1) = 0
		Next z1
		Command3.Enabled = True
		' The interval is clamped to 1000..10000 ms: "500" becomes 1000, and non-numeric text
		' gives Val 0, which also becomes 1000; the clamped value is written back to Text12.
		captime = CInt(Val(Text12.Text))
		If captime < 1000 Then
			captime = 1000
			Text12.Text = Str(captime)
		ElseIf captime > 10000 Then
			captime = 10000
			Text12.Text = Str(captime)
		End If
		If filemode <> 1 Then
			Command19.Enabled = False
			z2 = CapGo(captime)
			' CapGo returns 0 on success. Only then do the trial notice (when regstflg is 0) and
			' the 100 ms Timer4 poll start.
			If z2 = 0 Then
				Label10.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 200, 200))
				Label11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 200, 200))
				If regstflg = 0 Then
					Label13.Visible = True
					Timer2.Interval = 1000
					Timer2.Enabled = True
				End If
				Timer4.Interval = 100
				Timer4.Enabled = True
			Else
				Dim s As String
				Dim t As String
				t = vbCrLf
				s = "カメラの設定をして下さい" & t & "圧縮形式はYUYかRGB" & t & "サイズ 640*480のみ可能です"
				MsgBox(s)
				' On failure, Command3_Click undoes the start, Form3 is shown for camera settings,
				' and the early exit leaves capstsw at 0.
				Call Command3_Click(Command3, New System.EventArgs())
				Call Command19_Click(Command19, New System.EventArgs())
				Exit Sub
			End If
		Else
			cap0fsw = 0
			cap1fsw = 0
			' bmphget returns 0 for each of the two slots that loads, and cap0fsw/cap1fsw record
			' which ones did.
			z2 = bmphget(0)
			If z2 = 0 Then
				cap0fsw = 1
			End If
			z2 = bmphget(1)
			If z2 = 0 Then
				cap1fsw = 1
			End If
			Timer1.Enabled = True
			Timer1.Interval = 100
			Command20.Enabled = False
		End If
		capstsw = 1
		sndcnt = 0
		runct = 0
		oldlmp = 100
		oldtxt = 100
	End Sub
	''' <summary>
	''' Picks the directory for a row 0 destination. GetDirName puts the chosen path in Text3 and
	''' returns 0 on success, and getdir turns it into the directory stored in the text box. Both
	''' outcomes return to mydrive and mydir.
	''' </summary>
	Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim drifnm As String
		Dim strg1 As String
		Dim strg2 As String
		Dim strg3 As String
		Dim rtn As Integer
		Dim an As Integer
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary14, 1)
			If eventSender Is btnary14(i) Then
				Index = i
				Exit For
			End If
		Next i
		strg2 = "送信ファイル"
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		rtn = GetDirName(txtary6(Index).Text, strg2, strg3, Text3.Handle.ToInt32)
		an = rtn
		If an = 0 Then
			drifnm = Text3.Text
		Else
			ChDrive(mydrive)
			ChDir(mydir)
			Exit Sub
		End If
		txtary6(Index).Text = getdir(drifnm)
		ChDrive(mydrive)
		ChDir(mydir)
	End Sub
	''' <summary>
	''' The same directory picker for row 1, stored in txtary7.
	''' </summary>
	Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim drifnm As String
		Dim strg1 As String
		Dim strg2 As String
		Dim strg3 As String
		Dim rtn As Integer
		Dim an As Integer
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary15, 1)
			If eventSender Is btnary15(i) Then
				Index = i
				Exit For
			End If
		Next i
		strg2 = "送信ファイル"
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		rtn = GetDirName(txtary7(Index).Text, strg2, strg3, Text3.Handle.ToInt32)
		an = rtn
		If an = 0 Then
			drifnm = Text3.Text
		Else
			ChDrive(mydrive)
			ChDir(mydir)
			Exit Sub
		End If
		txtary7(Index).Text = getdir(drifnm)
		ChDrive(mydrive)
		ChDir(mydir)
	End Sub
	''' <summary>
	''' The same directory picker for row 2, stored in txtary8.
	''' </summary>
	Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim drifnm As String
		Dim strg1 As String
		Dim strg2 As String
		Dim strg3 As String
		Dim rtn As Integer
		Dim an As Integer
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary16, 1)
			If eventSender Is btnary16(i) Then
				Index = i
				Exit For
			End If
		Next i
		strg2 = "送信ファイル"
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		rtn = GetDirName(txtary8(Index).Text, strg2, strg3, Text3.Handle.ToInt32)
		an = rtn
		If an = 0 Then
			drifnm = Text3.Text
		Else
			ChDrive(mydrive)
			ChDir(mydir)
			Exit Sub
		End If
		txtary8(Index).Text = getdir(drifnm)
		ChDrive(mydrive)
		ChDir(mydir)
	End Sub
	''' <summary>
	''' The same directory picker for row 3, stored in txtary9.
	''' </summary>
	Private Sub Command17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim drifnm As String
		Dim strg1 As String
		Dim strg2 As String
		Dim strg3 As String
		Dim rtn As Integer
		Dim an As Integer
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary17, 1)
			If eventSender Is btnary17(i) Then
				Index = i
				Exit For
			End If
		Next i
		strg2 = "送信ファイル"
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		rtn = GetDirName(txtary9(Index).Text, strg2, strg3, Text3.Handle.ToInt32)
		an = rtn
		If an = 0 Then
			drifnm = Text3.Text
		Else
			ChDrive(mydrive)
			ChDir(mydir)
			Exit Sub
		End If
		txtary9(Index).Text = getdir(drifnm)
		ChDrive(mydrive)
		ChDir(mydir)
	End Sub
	''' <summary>
	''' The same directory picker for row 4, stored in txtary10.
	''' </summary>
	Private Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim drifnm As String
		Dim strg1 As String
		Dim strg2 As String
		Dim strg3 As String
		Dim rtn As Integer
		Dim an As Integer
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary18, 1)
			If eventSender Is btnary18(i) Then
				Index = i
				Exit For
			End If
		Next i
		strg2 = "送信ファイル"
		strg3 = "監視カメラ送信BMPファイル (*.BMP)" & vbLf & "*.BMP" & vbLf & "すべてのファイル (*.*)" & vbLf & "*.*" & vbLf
		rtn = GetDirName(txtary10(Index).Text, strg2, strg3, Text3.Handle.ToInt32)
		an = rtn
		If an = 0 Then
			drifnm = Text3.Text
		Else
			ChDrive(mydrive)
			ChDir(mydir)
			Exit Sub
		End If
		txtary10(Index).Text = getdir(drifnm)
		ChDrive(mydrive)
		ChDir(mydir)
	End Sub
	Private Sub Command19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command19.Click
		' Shows Form3's shared instance, creating it through its DefInstance if needed.
		Form3.DefInstance.Visible = True
		Form3.DefInstance.Enabled = True
	End Sub
	''' <summary>
	''' Stop for row 0. It re-enables the start button in btnary1 and disables this one, then calls
	''' cmded, sets the text state to 0 and passes 1 to snddir_enb, the opposite values of
	''' Command1_Click.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary2, 1)
			If eventSender Is btnary2(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary1(Index), True)
		cmdenb(btnary2(Index), False)
		cmded(0, Index)
		snderr_set(0, Index, 0)
		snddir_enb(0, Index, 1)
	End Sub
	Private Sub Command20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command20.Click
		Form4.DefInstance.Visible = True
		Form4.DefInstance.Enabled = True
	End Sub
	Private Sub Command21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command21.Click, MenuEnd.Click
		' Closing the shared instance raises Closed, which stops any running capture.
		DefInstance.Close()
	End Sub
	''' <summary>
	''' Ends a run. capstsw is cleared first, so frames still arriving in GetCapture are dropped.
	''' The camera path calls CapStop. The BMP File path stops Timer1, clears both slot flags and
	''' resets cap0bpt and cap1bpt to one element.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim ret As String
		Dim c1 As Integer
		Dim c2 As Integer
		Dim c3 As Integer
		Label13.Visible = False
		Timer2.Enabled = False
		Timer4.Enabled = False
		Command3.Enabled = False
		capstsw = 0
		If filemode <> 1 Then
			ret = CapStop
			Command19.Enabled = True
		Else
			Timer1.Enabled = False
			Command20.Enabled = True
			cap0fsw = 0
			cap1fsw = 0
			ReDim cap0bpt(0)
			ReDim cap1bpt(0)
		End If
		Button1.Enabled = True
		Command13.Enabled = True
		Command12.Enabled = True
		Frame2.Enabled = True
		JPGQULTY.Enabled = True
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(180, 180, 180))
		Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(180, 180, 180))
		Label8.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(180, 180, 180))
		Label9.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(180, 180, 180))
		Text12.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
		Label23.BackColor = System.Drawing.ColorTranslator.FromOle(totmsgbcl)
		Label23.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80000012)
		c1 = 0
		' c1 walks 0..29 in row order along with row c3 and column c2. Destinations whose capstflg
		' is 1 get text state 4 with lamp 1; all others get 0 and 0.
		For c3 = 0 To 4
			For c2 = 0 To 5
				If capstflg(c1) = 1 Then
					snderr_set(c3, c2, 4)
					sndlmp_set(c3, c2, 1)
				Else
					snderr_set(c3, c2, 0)
					sndlmp_set(c3, c2, 0)
				End If
				c1 += 1
			Next c2
		Next c3
	End Sub
	''' <summary>
	''' Start for row 1, paired with stop btnary8.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary4, 1)
			If eventSender Is btnary4(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary4(Index), False)
		cmdenb(btnary8(Index), True)
		cmdst(1, Index)
		snderr_set(1, Index, 4)
		snddir_enb(1, Index, 0)
	End Sub
	''' <summary>
	''' Start for row 2, paired with stop btnary9.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary5, 1)
			If eventSender Is btnary5(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary5(Index), False)
		cmdenb(btnary9(Index), True)
		cmdst(2, Index)
		snderr_set(2, Index, 4)
		snddir_enb(2, Index, 0)
	End Sub
	''' <summary>
	''' Start for row 3, paired with stop btnary10.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary6, 1)
			If eventSender Is btnary6(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary6(Index), False)
		cmdenb(btnary10(Index), True)
		cmdst(3, Index)
		snderr_set(3, Index, 4)
		snddir_enb(3, Index, 0)
	End Sub
	''' <summary>
	''' Start for row 4, paired with stop btnary11.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary7, 1)
			If eventSender Is btnary7(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary7(Index), False)
		cmdenb(btnary11(Index), True)
		cmdst(4, Index)
		snderr_set(4, Index, 4)
		snddir_enb(4, Index, 0)
	End Sub
	''' <summary>
	''' Stop for row 1: the reverse of Command4_Click.
	''' </summary>
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary8, 1)
			If eventSender Is btnary8(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary4(Index), True)
		cmdenb(btnary8(Index), False)
		cmded(1, Index)
		snderr_set(1, Index, 0)
		snddir_enb(1, Index, 1)
	End Sub
	''' <summary>
	''' Stop for row 2: the reverse of Command5_Click.
	''' </summary>
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Integer
		Dim i As Integer
		For i = 0 To UBound(btnary9, 1)
			If eventSender Is btnary9(i) Then
				Index = i
				Exit For
			End If
		Next i
		cmdenb(btnary5(Index), True)
		cmdenb(btnary9(Index), False)
		cmded(2, Index)
		snderr_set(2, Index, 0)
		snddir_enb(2, Index, 1)
	End Sub
End Class
