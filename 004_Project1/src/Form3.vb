' Shows the start-up settings window for six capture units, indexed 0 to 5. It loads and saves
' their settings in vbnetdsp.ini and copies them into shared globals before showing Form1.
' Form3_Load groups the numbered designer controls into per-unit arrays, starts the capture
' libraries, checks the start-up count and whether other instances are running, then fills the
' controls from the ini file or from defaults. Command5_Click writes the fields in exactly the
' order Form3_Load reads them. Brightness and colour offsets are stored with 10 added and shown
' with 10 removed.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class Form3
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Lazily created form instance; DefInstance replaces it whenever it is Nothing or has been
	''' disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form3
	''' <summary>
	''' True only while DefInstance is constructing a new Form3.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' These arrays stay Nothing until Form3_Load fills them, so any handler that indexes them must
	''' not run before the form has loaded.
	''' </summary>
	Dim check7arry() As System.Windows.Forms.CheckBox 'a　蓄積の状態を配列に代入する
	Dim check8arry() As System.Windows.Forms.CheckBox 'a　Check8の状態を配列に代入する
	Dim check9arry() As System.Windows.Forms.CheckBox 'a　Check9の状態を配列に代入する
	Dim cmb1arry() As System.Windows.Forms.ComboBox   'ac　明暗の状態を配列に代入する
	Dim cmb2arry() As System.Windows.Forms.ComboBox   'ac　赤色の状態を配列に代入する
	Dim cmb3arry() As System.Windows.Forms.ComboBox   'ac　緑色の状態を配列に代入する
	Dim cmb4arry() As System.Windows.Forms.ComboBox   'ac　青色の状態を配列に代入する
	''' <summary>
	''' The six directory buttons share Command4_Click, which is attached with AddHandler in
	''' Form3_Load rather than with a Handles clause.
	''' </summary>
	Dim Commnd4arry() As System.Windows.Forms.Button  'b　DIRボタンを配列に代入する
	''' <summary>
	''' Only four entries, matching crtmode values 0 to 3.
	''' </summary>
	Dim opt1arry() As System.Windows.Forms.RadioButton 'b　画面モードをラジオボタンに代入する
	Dim txt1arry() As System.Windows.Forms.TextBox     'b　displayフォルダを配列に代入する

	Public Shared Property DefInstance() As Form3
		Get
			' A closed form is disposed, so reading DefInstance after a close builds a fresh form,
			' and that form runs Form3_Load again when shown.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form3()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form3)
			m_vb6FormDefInstance = Value
		End Set
	End Property

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim dirsts As Integer
		Dim msgdir1 As String
		Dim msgdir2 As String
		
		msgdir1 = "指定されたキャプチャーデレクトリが見つかりません"
		msgdir2 = "指定された保存用デレクトリが見つかりません"
		
		' Each enabled unit's capture folder is validated in turn. The first missing folder ends
		' the handler, but units checked earlier keep the dbgflg, path and at_run values already
		' assigned to them.
		If Check1.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(0).Text)
			If dirsts = 0 Then
				MsgBox("１号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(0) = 1
			path(0) = txt1arry(0).Text
			Call path_echk(path(0))
			at_run(0) = Val(ChkOptFlg(check8arry(0)))
		End If
		
		If Check2.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(1).Text)
			If dirsts = 0 Then
				MsgBox("２号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(1) = 1
			path(1) = txt1arry(1).Text
			Call path_echk(path(1))
			at_run(1) = Val(ChkOptFlg(check8arry(1)))
		End If
		
		If Check3.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(2).Text)
			If dirsts = 0 Then
				MsgBox("３号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(2) = 1
			path(2) = txt1arry(2).Text
			Call path_echk(path(2))
			at_run(2) = Val(ChkOptFlg(check8arry(2)))
		End If
		
		If Check4.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(3).Text)
			If dirsts = 0 Then
				MsgBox("４号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(3) = 1
			path(3) = txt1arry(3).Text
			Call path_echk(path(3))
			at_run(3) = Val(ChkOptFlg(check8arry(3)))
		End If
		
		If Check5.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(4).Text)
			If dirsts = 0 Then
				MsgBox("５号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(4) = 1
			path(4) = txt1arry(4).Text
			Call path_echk(path(4))
			at_run(4) = Val(ChkOptFlg(check8arry(4)))
		End If
		
		If Check6.CheckState = 1 Then
			dirsts = dirchk_sb(txt1arry(5).Text)
			If dirsts = 0 Then
				MsgBox("６号機：" & msgdir1)
				Exit Sub
			End If
			dbgflg(5) = 1
			path(5) = txt1arry(5).Text
			Call path_echk(path(5))
			at_run(5) = Val(ChkOptFlg(check8arry(5)))
		End If
		
		' The save folder is checked even when no unit is enabled.
		dirsts = dirchk_sb(Text3.Text)
		If dirsts = 0 Then
			MsgBox("１号機：" & msgdir2)
			Exit Sub
		End If
		
		' All six units get their settings copied, enabled or not. The +10 matches the offset
		' written to the ini, so a combo showing -5 becomes 5.
		For jj As Integer = 0 To 5
			at_wrt(jj) = check7arry(jj).CheckState
			colmode(jj) = check9arry(jj).CheckState
			brtval(jj) = Val(cmb1arry(jj).Text) + 10
			redval(jj) = Val(cmb2arry(jj).Text) + 10
			greval(jj) = Val(cmb3arry(jj).Text) + 10
			breval(jj) = Val(cmb4arry(jj).Text) + 10
		Next 
		
		svpath = Text3.Text
		Call path_echk(svpath)
		
		Form1.DefInstance.Visible = True
		Form1.DefInstance.Enabled = True
		' The form is only hidden, so its controls keep their values for a later return.
		DefInstance.Hide()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DefInstance.Close()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		form6call = 0
		DefInstance.Enabled = False
		Form6.DefInstance.Visible = True
		Form6.DefInstance.Enabled = True
    End Sub

    ''' <summary>
    ''' The sending button is found by reference identity; if none matches, Index stays 0 and the
    ''' first folder box is used.
    ''' </summary>
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		Dim UBound_Commnd4arry As Integer = UBound(Commnd4arry)
		Dim Index As Integer
		For I As Integer = 0 To UBound_Commnd4arry
			If eventSender Is Commnd4arry(I) Then
				Index = I
				Exit For
			End If
		Next I

		
		Dim dirstr2 As String
		Dim dirstr As String
		Dim tofname As String
		Dim hwndval As Integer
		Dim ifilt As String
		Dim dirsts As Integer
		
		tofname = "送信ファイル"
		' Filter entries are separated by Chr(10) and come in description and pattern pairs.
		ifilt = "監視カメラ送信BMPファイル (*.BMP)" & Chr(10) & "*.BMP" & Chr(10) & "すべてのファイル (*.*)" & Chr(10) & "*.*" & Chr(10)
		hwndval = Text4.Handle.ToInt32()
		dirstr = txt1arry(Index).Text
		dirstr2 = dirstr
		' A return of 0 is treated as a choice, and the chosen path is then read back from Text4.
		' Any other return leaves the folder box unchanged.
		dirsts = GetDirName(dirstr, tofname, ifilt, hwndval)
		If dirsts = 0 Then
			dirstr2 = Text4.Text
		Else
			' Both exits restore the startup drive and folder, because later relative file access
			' depends on them.
			ChDrive(Mydrv)
			ChDir(Mydir)
			Exit Sub
		End If
		
		txt1arry(Index).Text = getdir(dirstr2)
		
		ChDrive(Mydrv)
		ChDir(Mydir)
		
    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Dim mstr As String
		Dim dirsts As Object
		Dim r1status As String
		Dim r2status As String
		Dim r3status As String
		Dim r4status As String
		Dim r6status As String
		Dim br5statu As String
		Dim gr5statu As String
		Dim rr5statu As String
		
		mstr = "vbnetdsp.iniを保存しますか"
		
		' MsgBox returns a MsgBoxResult, which is compared here through the late-bound Object.
		dirsts = MsgBox(mstr, MsgBoxStyle.YesNo)
		If dirsts = MsgBoxResult.No Then
			Exit Sub
		End If
		
		ChDir(Mydir)
		' The file is rewritten in full, with the name concatenated directly onto Mydir. File
		' number 1 is also used by Form3_Load, so the two must not be open at once.
		FileOpen(1, Mydir & "vbnetdsp.ini", OpenMode.Output)
		WriteLine(1, "VBNETDSP V4.0")
		
		' Each unit line holds nine fields: enable flag, Check8, Check7, Check9, the four combo
		' values plus 10, and the capture folder. Form3_Load reads them back into pbuf1 to pbuf8
		' and pbuf in that order.
		r1status = ChkOptFlg(Check1)
		r2status = ChkOptFlg(check8arry(0))
		r3status = ChkOptFlg(check7arry(0))
		r4status = ChkOptFlg(check9arry(0))
		br5statu = LTrim(Str(Val(cmb1arry(0).Text) + 10))
		rr5statu = LTrim(Str(Val(cmb2arry(0).Text) + 10))
		gr5statu = LTrim(Str(Val(cmb3arry(0).Text) + 10))
		r6status = LTrim(Str(Val(cmb4arry(0).Text) + 10))
		WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(0).Text)
		
		r1status = ChkOptFlg(Check2)
		r2status = ChkOptFlg(check8arry(1))
		r3status = ChkOptFlg(check7arry(1))
		r4status = ChkOptFlg(check9arry(1))
		br5statu = LTrim(Str(Val(cmb1arry(1).Text) + 10))
		rr5statu = LTrim(Str(Val(cmb2arry(1).Text) + 10))
		gr5statu = LTrim(Str(Val(cmb3arry(1).Text) + 10))
		r6status = LTrim(Str(Val(cmb4arry(1).Text) + 10))
		WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(1).Text)
		
		r1status = ChkOptFlg(Check3)
		r2status = ChkOptFlg(check8arry(2))
		r3status = ChkOptFlg(check7arry(2))
		r4status = ChkOptFlg(check9arry(2))
		br5statu = LTrim(Str(Val(cmb1arry(2).Text) + 10))
		rr5statu = LTrim(Str(Val(cmb2arry(2).Text) + 10))
		gr5statu = LTrim(Str(Val(cmb3arry(2).Text) + 10))
		r6status = LTrim(Str(Val(cmb4arry(2).Text) + 10))
		WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(2).Text)
		
		r1status = ChkOptFlg(Check4)
		r2status = ChkOptFlg(check8arry(3))
		r3status = ChkOptFlg(check7arry(3))
		r4status = ChkOptFlg(check9arry(3))
		br5statu = LTrim(Str(Val(cmb1arry(3).Text) + 10))
		rr5statu = LTrim(Str(Val(cmb2arry(3).Text) + 10))
		gr5statu = LTrim(Str(Val(cmb3arry(3).Text) + 10))
		r6status = LTrim(Str(Val(cmb4arry(3).Text) + 10))
		WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(3).Text)
		
		r1status = ChkOptFlg(Check5)
		r2status = ChkOptFlg(check8arry(4))
		r3status = ChkOptFlg(check7arry(4))
		r4status = ChkOptFlg(check9arry(4))
		br5statu = LTrim(Str(Val(cmb1arry(4).Text) + 10))
		rr5statu = LTrim(Str(Val(cmb2arry(4).Text) + 10))
		gr5statu = LTrim(Str(Val(cmb3arry(4).Text) + 10))
		r6status = LTrim(Str(Val(cmb4arry(4).Text) + 10))
		WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(4).Text)
		
		r1status = ChkOptFlg(Check6)
		r2status = ChkOptFlg(check8arry(5))
		r3status = ChkOptFlg(check7arry(5))
		r4status = ChkOptFlg(check9arry(5))
        br5statu = LTrim(Str(Val(cmb1arry(5).Text) + 10))
        rr5statu = LTrim(Str(Val(cmb2arry(5).Text) + 10))
        gr5statu = LTrim(Str(Val(cmb3arry(5).Text) + 10))
        r6status = LTrim(Str(Val(cmb4arry(5).Text) + 10))
        WriteLine(1, r1status, r2status, r3status, r4status, br5statu, rr5statu, gr5statu, r6status, txt1arry(5).Text)
		
		' This keeps the last digit of the mode. For example, crtmode 2 gives Str(102) = " 102",
		' then "00 102", then "2".
		r1status = VB.Right("00" & Str(100 + crtmode), 1)
		' The final line pairs the mode digit with the save folder; Form3_Load reads them into
		' pbuf1(6) and pbuf(6).
		WriteLine(1, r1status, Text3.Text)
		
		FileClose(1)
    End Sub

    Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim pbuf1(7), pbuf5(7) As String
        Dim pbuf2(7), pbuf6(7) As String
        Dim pbuf3(7), pbuf7(7) As String
        Dim pbuf4(7), pbuf8(7) As String
        Dim pbuf(7) As String
		Dim pbufhd As String
		Dim ipbuf As String
		Dim pbufv, ist, ii As Integer
		
		' The arrays are filled in control-number order, so array index n always matches the unit
		' whose controls end in _n.
		check7arry = (New System.Windows.Forms.CheckBox() {Check7_0, Check7_1, Check7_2, Check7_3, Check7_4, Check7_5})
		check8arry = (New System.Windows.Forms.CheckBox() {Check8_0, Check8_1, Check8_2, Check8_3, Check8_4, Check8_5})
		check9arry = (New System.Windows.Forms.CheckBox() {Check9_0, Check9_1, Check9_2, Check9_3, Check9_4, Check9_5})
		
		cmb1arry = (New System.Windows.Forms.ComboBox() {Combo1_0, Combo1_1, Combo1_2, Combo1_3, Combo1_4, Combo1_5})
		cmb2arry = (New System.Windows.Forms.ComboBox() {Combo2_0, Combo2_1, Combo2_2, Combo2_3, Combo2_4, Combo2_5})
		cmb3arry = (New System.Windows.Forms.ComboBox() {Combo3_0, Combo3_1, Combo3_2, Combo3_3, Combo3_4, Combo3_5})
		cmb4arry = (New System.Windows.Forms.ComboBox() {Combo4_0, Combo4_1, Combo4_2, Combo4_3, Combo4_4, Combo4_5})
		
        Commnd4arry = (New System.Windows.Forms.Button() {Command4_0, Command4_1, Command4_2, Command4_3, Command4_4, Command4_5})
        For Each _button As Button In Commnd4arry
            AddHandler _button.Click, AddressOf Command4_Click
        Next

        opt1arry = (New System.Windows.Forms.RadioButton() {Option1_0, Option1_1, Option1_2, Option1_3})

        For Each _option As RadioButton In opt1arry
            AddHandler _option.CheckedChanged, AddressOf Option1_CheckedChanged
        Next _option

        txt1arry = (New System.Windows.Forms.TextBox() {Text1_0, Text1_1, Text1_2, Text1_3, Text1_4, Text1_5})
		
		' From here on, any runtime error moves on to the next statement. A failed library call,
		' file read or conversion therefore does not stop loading, and Err is checked later for
		' the ini read.
		On Error Resume Next 
		Dim UBStartFlg, ist2 As Integer
		Dim UBtstr As String
		ist = Dll_Start_Rtn()
		ist = CAPDSP_Init()
		DefInstance.Text = DefInstance.Text & " 簡単監視WEBカメラ V4.0"
		form1_load_sw = 0
		Mydir = Application.StartupPath
		Call path_echk(Mydir)
		' For example, a startup folder of "C:\App" gives Mydrv "C:".
		Mydrv = VB.Left(Mydir, 2)
		ChDrive(Mydrv)
		Text2.Text = Mydir
		regstflg = 1
		regstname = "Free Soft"
		regstkey = "2010-01-01"
		prgmode = 0
		
		' Later relative names such as "vbnetdsp.ini" resolve against the startup folder because
		' of this ChDir.
		ChDir(Mydir)
		
		For ii = 0 To 5
			path(ii) = ""
			dbgflg(ii) = 0
			ckthrd(ii) = 0
			ckstart(ii) = 0
			ocxobj(ii) = 0
			brtval(ii) = 0
			redval(ii) = 0
			greval(ii) = 0
			breval(ii) = 0
		Next 
		
		' [同時起動件数]
		UBStartFlg = CmdDate_Get()
		
		' A nonzero start-up count of 1 to 5 selects mode 2 and map_no = count - 1, so 3 gives
		' map_no 2. Any other nonzero value, including a negative one, closes the form. Both paths
		' leave early, skipping the instance check and the ini read.
		If UBStartFlg <> 0 Then
			If UBStartFlg > 0 And UBStartFlg < 6 Then
				
				ist = Get_Exec_Mode(0, 3)
				If ist = 0 Then
					UBtstr = "VBNETCTL.EXE が起動されていません"
					
					MsgBox(UBtstr)
					'        起動プロセスが存在しなければ処理を終了する
					DefInstance.Close()
				Else
					
					map_no = UBStartFlg - 1
					prgmode = 2
					
					Form1.DefInstance.Visible = True
					Form1.DefInstance.Enabled = True
					' Timer1 hides this form after Form1 appears, because in mode 2 the settings
					' window is not used.
					Timer1.Enabled = True
				End If
				' UBstartflg
			Else
				MsgBox("同時起動回数は５件まで可能です")
				DefInstance.Close()
			End If
			
			Exit Sub
		Else
			prgmode = 1
			
			' With a start-up count of 0, the form refuses to run while the process checked by
			' Get_Exec_Mode(0, 3) is active.
			ist = Get_Exec_Mode(0, 3)
			
			If ist <> 0 Then
				UBtstr = ""
				UBtstr = UBtstr + "ＵＳＢ監視制御　（ＣＡＰＤＰＣＴＶＢ）が起動されています" & Chr(13) & Chr(10)
				UBtstr = UBtstr + "ＵＳＢ監視カメラ（ＣＡＰＤＳＰＶＢ）と同時には使用できません" & Chr(13) & Chr(10)
				UBtstr = UBtstr + "ＵＳＢ監視制御を終了後に起動して下さい"
				
				MsgBox(UBtstr)
				DefInstance.Close()
				Exit Sub
			End If
		End If
		
		' A zero result means no other copy is registered, so this copy registers itself with
		' StartExec_Set; otherwise it closes.
		ist = Get_Exec_Mode(4, 0)
		
		If ist = 0 Then
			ist = StartExec_Set(4, 0)
		Else
			MsgBox(" 簡単監視WEBカメラ V4.0" & "は既に起動しています")
			DefInstance.Close()
			Exit Sub
		End If
		
		ist2 = 0
		ipbuf = filechk_sb("vbnetdsp.ini")
		' A comparison with CompareMethod.Text ignores case, so a file found as "VBNETDSP.INI"
		' still matches.
		If StrComp(ipbuf, "vbnetdsp.ini", CompareMethod.Text) = 0 Then
			FileOpen(1, "vbnetdsp.ini", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
			
			Input(1, pbufhd)
			If pbufhd = "VBNETDSP V4.0" Then
				' Err is cleared after the header matches, so the check after the field reads
				' reflects only errors from reading and applying those fields. A short or
				' malformed file raises an error that sets Err.Number.
				Err.Clear()
				
				Input(1, pbuf1(0))
				Input(1, pbuf2(0))
				Input(1, pbuf3(0))
				Input(1, pbuf4(0))
				Input(1, pbuf5(0))
				Input(1, pbuf6(0))
				
				Input(1, pbuf7(0))
				Input(1, pbuf8(0))
				Input(1, pbuf(0))
				
				Input(1, pbuf1(1))
				Input(1, pbuf2(1))
				Input(1, pbuf3(1))
				Input(1, pbuf4(1))
				Input(1, pbuf5(1))
				Input(1, pbuf6(1))
				
				Input(1, pbuf7(1))
				Input(1, pbuf8(1))
				Input(1, pbuf(1))
				
				Input(1, pbuf1(2))
				Input(1, pbuf2(2))
				Input(1, pbuf3(2))
				Input(1, pbuf4(2))
				Input(1, pbuf5(2))
				Input(1, pbuf6(2))
				
				Input(1, pbuf7(2))
				Input(1, pbuf8(2))
				Input(1, pbuf(2))
				
				Input(1, pbuf1(3))
				Input(1, pbuf2(3))
				Input(1, pbuf3(3))
				Input(1, pbuf4(3))
				Input(1, pbuf5(3))
				Input(1, pbuf6(3))
				
				Input(1, pbuf7(3))
				Input(1, pbuf8(3))
				Input(1, pbuf(3))
				
				Input(1, pbuf1(4))
				Input(1, pbuf2(4))
				Input(1, pbuf3(4))
				Input(1, pbuf4(4))
				Input(1, pbuf5(4))
				Input(1, pbuf6(4))
				
				Input(1, pbuf7(4))
				Input(1, pbuf8(4))
				Input(1, pbuf(4))
				
				Input(1, pbuf1(5))
				Input(1, pbuf2(5))
				Input(1, pbuf3(5))
				Input(1, pbuf4(5))
				Input(1, pbuf5(5))
				Input(1, pbuf6(5))
				
				Input(1, pbuf7(5))
				Input(1, pbuf8(5))
				Input(1, pbuf(5))
				
				' The last line supplies the mode digit and the save folder.
				Input(1, pbuf1(6))
				Input(1, pbuf(6))
				
				txt1arry(0).Text = pbuf(0)
				txt1arry(1).Text = pbuf(1)
				txt1arry(2).Text = pbuf(2)
				txt1arry(3).Text = pbuf(3)
				txt1arry(4).Text = pbuf(4)
				txt1arry(5).Text = pbuf(5)
				Text3.Text = pbuf(6)
				
				
				' A mode outside 0 to 3 checks no radio button and leaves crtmode at its previous
				' value.
				pbufv = Val(pbuf1(6))
				
				If pbufv = 0 Then
					opt1arry(0).Checked = True
					crtmode = 0
				ElseIf pbufv = 1 Then 
					opt1arry(1).Checked = True
					crtmode = 1
				ElseIf pbufv = 2 Then 
					opt1arry(2).Checked = True
					crtmode = 2
				ElseIf pbufv = 3 Then 
					opt1arry(3).Checked = True
					crtmode = 3
				End If
				
				' Val returns Double and is converted implicitly to CheckState, which Option
				' Strict Off allows; 0 is Unchecked and 1 is Checked.
				Check1.CheckState = Val(pbuf1(0))
				Check2.CheckState = Val(pbuf1(1))
				Check3.CheckState = Val(pbuf1(2))
				Check4.CheckState = Val(pbuf1(3))
				Check5.CheckState = Val(pbuf1(4))
				Check6.CheckState = Val(pbuf1(5))
				For ii = 0 To 5
					check8arry(ii).CheckState = Val(pbuf2(ii))
					check7arry(ii).CheckState = Val(pbuf3(ii))
					check9arry(ii).CheckState = Val(pbuf4(ii))
					' The stored value has 10 removed for display, so a stored 15 appears as "5".
					cmb1arry(ii).Text = LTrim(Str(Val(pbuf5(ii)) - 10))
					cmb2arry(ii).Text = LTrim(Str(Val(pbuf6(ii)) - 10))
					cmb3arry(ii).Text = LTrim(Str(Val(pbuf7(ii)) - 10))
					cmb4arry(ii).Text = LTrim(Str(Val(pbuf8(ii)) - 10))
				Next 
				
				If Err.Number = 0 Then ist2 = 1
			End If
			
			FileClose(1)
		End If
		
		' Defaults apply when the file is missing, its header does not match, or its fields cannot be read.
		If ist2 = 0 Then
			opt1arry(1).Checked = True
			txt1arry(0).Text = "C:\CAP\CAP1\WK1"
			txt1arry(1).Text = "C:\CAP\CAP1\WK2"
			txt1arry(2).Text = "C:\CAP\CAP1\WK3"
			txt1arry(3).Text = "C:\CAP\CAP1\WK4"
			txt1arry(4).Text = "C:\CAP\CAP1\WK5"
			txt1arry(5).Text = "C:\CAP\CAP1\WK6"
			Text3.Text = "C:\CAP\CAP1"
			
			Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
			Check2.CheckState = System.Windows.Forms.CheckState.Unchecked
			Check3.CheckState = System.Windows.Forms.CheckState.Unchecked
			Check4.CheckState = System.Windows.Forms.CheckState.Unchecked
			Check5.CheckState = System.Windows.Forms.CheckState.Unchecked
			Check6.CheckState = System.Windows.Forms.CheckState.Unchecked
			For ii = 0 To 5
				check8arry(ii).CheckState = System.Windows.Forms.CheckState.Unchecked
				check7arry(ii).CheckState = System.Windows.Forms.CheckState.Unchecked
				check9arry(ii).CheckState = System.Windows.Forms.CheckState.Unchecked
				cmb1arry(ii).Text = "0"
				cmb2arry(ii).Text = "0"
				cmb3arry(ii).Text = "0"
				cmb4arry(ii).Text = "0"
			Next 
		End If
		
		' Centres the form on the primary screen; for example, a 1920-wide screen and a 640-wide
		' form give a Left of 640.
		DefInstance.Left = (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - DefInstance.Width) / 2
		DefInstance.Top = (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - DefInstance.Height) / 2
		Me.Opacity = 100
		MyBase.Show()
    End Sub

    Private Sub Form3_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Dim ist As Integer
		
		On Error Resume Next 
		
		' Form1 is closed only when form1_load_sw is 1, and Form3_Load resets that flag to 0.
		If form1_load_sw = 1 Then
			Form1.DefInstance.Close()
		End If
		
		' Libraries are ended in the reverse of their start order in Form3_Load. The earlier On
		' Error Resume Next lets Dll_End_Rtn run even if CAPDSP_Term fails.
		ist = CAPDSP_Term()
		ist = Dll_End_Rtn()
    End Sub
	
    ''' <summary>
    ''' Opening this menu acts at once, because each Popup handler calls the matching Click handler
    ''' directly.
    ''' </summary>
    Public Sub MenuFileExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFileExit.Popup
        MenuFileExit_Click(eventSender, eventArgs)
    End Sub

    Public Sub MenuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFileExit.Click
        DefInstance.Close()
    End Sub

    Public Sub MenuHelpIndex_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIndex.Popup
        MenuHelpIndex_Click(eventSender, eventArgs)
    End Sub

    Public Sub MenuHelpIndex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIndex.Click
        On Error Resume Next
        ' Any error from showing help is ignored.
        HelpDisp(eventSender, eventArgs, Me)
    End Sub

    Public Sub MenuHelpIni_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIni.Popup
        MenuHelpIni_Click(eventSender, eventArgs)
    End Sub

    Public Sub MenuHelpIni_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIni.Click
        form6call = 0
        ' This form stays disabled while Form6 is shown; Form6 enables it again when it closes.
        DefInstance.Enabled = False
        Form6.DefInstance.Visible = True
    End Sub

    Public Sub MenuHelpVer_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpVer.Popup
        MenuHelpVer_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' The form is disabled before Form7 is shown, the same pattern used with Form6.
    ''' </summary>
    Public Sub MenuHelpVer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpVer.Click
        DefInstance.Enabled = False
        form7call = 0
        Form7.DefInstance.Visible = True
    End Sub

    ''' <summary>
    ''' Setting Checked in Form3_Load also raises this event, so crtmode follows the ini value by
    ''' both routes.
    ''' </summary>
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer
        For I As Integer = 0 To 3
            If eventSender Is opt1arry(I) Then
                Index = I
                Exit For
            End If
        Next I
		' eventSender is an Object, and reading Checked through it is late-bound, which works only
		' under Option Strict Off. Events for the button losing its check are ignored, so only the
		' newly selected index sets crtmode.
		If eventSender.Checked Then
			If Index = 0 Then
				crtmode = 0
			ElseIf Index = 1 Then 
				crtmode = 1
			ElseIf Index = 2 Then 
				crtmode = 2
			ElseIf Index = 3 Then 
				crtmode = 3
			End If
		End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' The timer is disabled first, so it acts only once after Form3_Load enables it.
		Timer1.Enabled = False
		If prgmode = 2 Then
			DefInstance.Visible = False
		End If
    End Sub

    ''' <summary>
    ''' This works like Command4_Click but updates the save folder in Text3, and it also restores
    ''' the startup drive and folder on both exits.
    ''' </summary>
    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command6.Click
		Dim tofname As String
		Dim hwndval As Integer
		Dim ifilt As String
		Dim dirsts As Integer
		Dim dirstr As String
		Dim dirstr2 As String
		
		tofname = "送信ファイル"
		
		ifilt = "監視カメラ送信BMPファイル (*.BMP)" & Chr(10) & "*.BMP" & Chr(10) & "すべてのファイル (*.*)" & Chr(10) & "*.*" & Chr(10)
		hwndval = Text4.Handle.ToInt32
		dirstr = Text3.Text
		dirstr2 = dirstr
		dirsts = GetDirName(dirstr, tofname, ifilt, hwndval)
		If dirsts = 0 Then
			dirstr2 = Text4.Text
		Else
			ChDrive(Mydrv)
			ChDir(Mydir)
			Exit Sub
		End If
		
		Text3.Text = getdir(dirstr2)
		
		ChDrive(Mydrv)
		ChDir(Mydir)
	End Sub
End Class
