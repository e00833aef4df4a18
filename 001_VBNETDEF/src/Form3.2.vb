' Lets the user choose the drive, base folder, unit folder name and camera folder name for five
' units with six camera folders each. It checks that those folders exist, creates or deletes a
' single selected folder, and writes each unit's folders back through capcpput. On load, each unit
' is read with capcpget into the shared svpath and path arrays, shown in the label grid by
' datasetrtn and checked by datachkrtn; later checks by inpchkrtn use the label texts instead. The
' text boxes reach the labels only when the apply or default buttons call dataedtrtn. Three shared
' switches tie the handlers together: editsw says the labels match the inputs, deltsw allows cell
' selection, and chksw is set to 1 only after a check with no missing folder.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form3
	Inherits System.Windows.Forms.Form

	Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim chk As Integer
		Dim msg As String
		Dim u, i As Integer

		On Error Resume Next

		' fastsw stays 0 while the controls are loaded and is set to 1 only after the text boxes
		' have been filled.
		fastsw = 0
		' Makes mydir on mydrive current; On Error Resume Next lets the form open even if either
		' call fails.
		ChDir(mydir)
		ChDrive(mydrive)
		' The designer texts and the starting drive are the defaults that 初期値 restores.
		def_drv = Drive1.Drive
		def_dir = Text1.Text
		def_unit = Text2.Text
		def_cap = Text3.Text
		' editsw is 0 while the boxes are filled below, so their change handlers do not repaint
		' the grid. They still clear deltsw, which is why deltsw is set again afterwards.
		editsw = 0

		' Legend swatches: index 0 of Label17 to Label22 shows the default, error, OK, check,
		' normal and delete colours in turn, and every index 1 stays default.
		Label17(0).BackColor = ColorTranslator.FromOle(defcol)
		Label17(1).BackColor = ColorTranslator.FromOle(defcol)
		Label18(0).BackColor = ColorTranslator.FromOle(errcol)
		Label18(1).BackColor = ColorTranslator.FromOle(defcol)
		Label19(0).BackColor = ColorTranslator.FromOle(okcol)
		Label19(1).BackColor = ColorTranslator.FromOle(defcol)
		Label20(0).BackColor = ColorTranslator.FromOle(chkcol)
		Label20(1).BackColor = ColorTranslator.FromOle(defcol)
		Label21(0).BackColor = ColorTranslator.FromOle(norcol)
		Label21(1).BackColor = ColorTranslator.FromOle(defcol)
		Label22(0).BackColor = ColorTranslator.FromOle(delcol)
		Label22(1).BackColor = ColorTranslator.FromOle(defcol)

		' Selection flags: rows 0 to 4 are units and row 5 is the base folder; columns 0 to 5 are
		' cameras and column 6 is the unit folder. ReDim without Preserve also drops any earlier
		' selection.
		ReDim selno(5, 6)

		' A unit whose file cannot be read gets fixed folders on drive C, as in Form5.
		msg = ""
		For u = 0 To 4
			' capcpget returns 0 when unit u cannot be loaded. Messages for all failing units are
			' gathered into one box; for example, unit 2 camera 0 falls back to
			' C:\USBCAP\CAP3\WK1\.
			chk = capcpget(u)
			If chk = 0 Then
				msg = msg & ctl_fnm & CStr(u) & ".iniが読み込めせん" & vbNewLine
				svpath(u) = "C:\USBCAP\CAP" & CStr(u + 1) & "\"
				For i = 0 To 5
					path(u, i) = svpath(u) & "WK" & CStr(i + 1) & "\"
					at_hed(u, i) = ""
				Next
				crtmode(u) = 1
			End If
		Next
		If msg <> "" Then MsgBox(msg)

		' The labels come from path first, and the boxes are then seeded from the labels. The
		' drive is the first character of Label10, and the unit and camera boxes come from unit 0
		' and its camera 0 only, so dataedtrtn later rebuilds every name from these single bases.
		Call datasetrtn()
		Drive1.Drive = Microsoft.VisualBasic.Left(Label10.Text, 1)
		Text1.Text = pathedel(Label4.Text)
		Text2.Text = enddel(pathedel(Label5.Text))
		Text3.Text = enddel(pathedel(Label11(0).Text))
		' Set only after the boxes are filled, since the change handlers raised by those
		' assignments would otherwise reset editsw.
		editsw = 1
		fastsw = 1

		chksw = 0
		deltsw = 1
		Call seltbclr()

		' The startup check runs against svpath and path as loaded, not the label texts. Result 2
		' leaves editsw at 0, so check and save refuse until the user applies or restores the
		' inputs.
		chk = datachkrtn(Microsoft.VisualBasic.Left(Drive1.Drive, 3))
		If chk = 2 Then
			msg = "ドライブ番号の設定にエラーが有ります"
			msgdsp_rtn(msg, errcol)
			editsw = 0
		ElseIf chk = 1 Then
			chksw = 0
			msg = "デレクトリの設定にエラーが有ります"
			msgdsp_rtn(msg, errcol)
		Else
			chksw = 1
			msg = "デレクトリの設定は正常でした"
			msgdsp_rtn(msg, norcol)
		End If
		' Create and delete stay off until a cell click sets creatdir.
		Command4.Enabled = False
		Command7.Enabled = False

		' Centres the form on the primary screen through a twips round trip; a 1024-pixel screen
		' and a 400-pixel form give Left 312.
		DefInstance.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(DefInstance.Width)) / 2)
		DefInstance.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(DefInstance.Height)) / 2)
		Me.Show()
	End Sub

	Private Sub Form3_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		On Error Resume Next
		' Closing this form shows Form1 again.
		Form1.DefInstance.Visible = True
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Command1.Enabled = False
		' Copies the inputs into the labels with the chosen drive letter, marks them applied and
		' allows selection; chksw returns to 0 because the new folders are unchecked.
		dataedtrtn(Microsoft.VisualBasic.Left(Drive1.Drive, 1))
		editsw = 1
		deltsw = 1
		chksw = 0
		colset(norcol)
		seltbclr()
		msgdsp_rtn("", defcol)
		Command1.Enabled = True
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DefInstance.Close()
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim chk As Integer
		Dim msg As String

		On Error Resume Next
		msgdsp_rtn("", defcol)
		' editsw is 0 after any input change not yet applied, or after a drive error, so the check
		' never tests labels that differ from the inputs.
		If editsw = 0 Then
			msg = "保存先デレクトリの設定がされていません"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If

		deltsw = 1
		Call seltbclr()

		' inpchkrtn tests the folders as the labels show them and repaints each one; a drive error
		' also turns off selection and marks the inputs unapplied.
		chk = inpchkrtn(Microsoft.VisualBasic.Left(Drive1.Drive, 3))
		If chk = 2 Then
			msg = "ドライブ番号の設定にエラーが有ります"
			msgdsp_rtn(msg, errcol)
			editsw = 0
			chksw = 0
			deltsw = 0
		ElseIf chk = 1 Then
			chksw = 0
			msg = "デレクトリの設定にエラーが有ります"
			msgdsp_rtn(msg, errcol)
		Else
			chksw = 1
			msg = "デレクトリの設定は正常でした"
			msgdsp_rtn(msg, norcol)
		End If
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim chk As Integer
		Dim msg As String

		On Error GoTo ERROR_Renamed
		' The button is switched off first and stays off until the next cell click, also when the
		' prompt is cancelled.
		Command4.Enabled = False
		chk = MsgBox((creatdir & "を作成しますか"), MsgBoxStyle.OkCancel)
		If chk = MsgBoxResult.Cancel Then Exit Sub
		' On success the selected cell is painted normal and unselected by selcolset. A raised
		' error lands at ERROR_Renamed with the same message as a failed result.
		chk = makedir_sb(creatdir)
		If chk = True Then
			msg = creatdir & "を作成しました"
			msgdsp_rtn(msg, norcol)
			Call selcolset(norcol)
			editsw = 1
		Else
			msg = creatdir & "は作成出来ませんでした"
			msgdsp_rtn(msg, errcol)
		End If
		Exit Sub
ERROR_Renamed:
		msg = creatdir & "は作成出来ませんでした"
		msgdsp_rtn(msg, errcol)
	End Sub

	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		On Error Resume Next
		Command5.Enabled = False
		' Assigning the boxes raises their change handlers, which clear editsw and deltsw; the
		' switches are therefore set again after dataedtrtn.
		Drive1.Drive = def_drv
		Text1.Text = def_dir
		Text2.Text = def_unit
		Text3.Text = def_cap
		dataedtrtn(Microsoft.VisualBasic.Left(Drive1.Drive, 1))

		editsw = 1
		deltsw = 1
		chksw = 0
		colset(defcol)
		seltbclr()
		msgdsp_rtn("", defcol)
		Command5.Enabled = True
	End Sub

	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim chk As Integer
		Dim msg As String
		Dim u, i As Integer

		On Error Resume Next

		msgdsp_rtn("", defcol)
		chk = MsgBox("VBNETCTLn.iniを更新しますか？", MsgBoxStyle.OkCancel)
		If chk = MsgBoxResult.Cancel Then Exit Sub
		If editsw = 0 Then
			msg = "保存先デレクトリの設定がされていません"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		' A failed check only warns, so folders that do not exist yet can still be saved.
		chk = inpchkrtn(Microsoft.VisualBasic.Left(Drive1.Drive, 3))
		If chk <> 0 Then
			chk = MsgBox("デレクトリにエラーが有りますが続行しますか？", MsgBoxStyle.OkCancel)
			If chk = MsgBoxResult.Cancel Then Exit Sub
		End If
		' The folders shown on screen go into rows 0 to 4, which capcpput writes.
		msg = ""
		For u = 0 To 4
			' Built from the label texts: D:\ & DATA\ & UNIT2\ gives svpath(1) = D:\DATA\UNIT2\,
			' and camera 2 gives path(1, 2) = D:\DATA\UNIT2\CAM3\.
			svpath(u) = Label10.Text & Label4.Text & unitlbl(u).Text
			For i = 0 To 5
				path(u, i) = svpath(u) & camlbl(u)(i).Text
			Next
			' capcpput returns 0 on failure; the results for all five units are listed together.
			If capcpput(u) = 0 Then
				msg = msg & ctl_fnm & CStr(u) & ".iniが作成できませんでした" & vbNewLine
			Else
				msg = msg & ctl_fnm & CStr(u) & ".iniを作成しました" & vbNewLine
			End If
		Next
		msgdsp_rtn(msg, norcol)
		' After saving, cell clicks are ignored until a check, apply or default press sets deltsw
		' again.
		chksw = 0
		deltsw = 0
	End Sub

	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Dim chk As Integer
		Dim msg As String

		Command7.Enabled = False
		chk = MsgBox((creatdir & "を削除しますか"), MsgBoxStyle.OkCancel)
		If chk = MsgBoxResult.Cancel Then Exit Sub
		On Error GoTo ERROR_Renamed
		' A nonzero deldir_sb result means the folder was removed; the selected cell then takes
		' the delete colour and is unselected.
		chk = deldir_sb(creatdir)
		If chk <> 0 Then
			msg = creatdir & "を削除しました"
			msgdsp_rtn(msg, norcol)
			selcolset(delcol)
		Else
			msg = creatdir & "は削除出来ませんでした"
			msgdsp_rtn(msg, errcol)
		End If
		Exit Sub
ERROR_Renamed:
		msg = creatdir & "は削除出来ませんでした"
		msgdsp_rtn(msg, errcol)
	End Sub

	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
		' Any input change means the labels no longer match the inputs. Colours reset once while
		' editsw is 1, selection flags are cleared, and deltsw is turned off so that cell clicks
		' are ignored.
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
			seltbclr()
		End If
		deltsw = 0
	End Sub

	''' <summary>
	''' Fills the labels from the loaded paths: drive and base folder from path(0, 0), unit u from
	''' path(u, 0), camera i of unit u from path(u, i).
	''' </summary>
	Private Sub datasetrtn()
		Dim u, i As Integer

		On Error Resume Next

		' Only path(0, 0) supplies drive and base folder, so all units are shown as sharing them.
		' Mid from character 4 drops the three drive characters, turning C:\USBCAP\CAP1\WK1\ into
		' USBCAP\CAP1\WK1\ before getpath picks a level.
		Label10.Text = Microsoft.VisualBasic.Left(path(0, 0), 3)
		Label4.Text = getpath(Mid(path(0, 0), 4), 1)
		For u = 0 To 4
			unitlbl(u).Text = getpath(Mid(path(u, 0), 4), 2)
			For i = 0 To 5
				camlbl(u)(i).Text = getpath(Mid(path(u, i), 4), 3)
			Next
		Next
		' Loaded values are shown in the default colour as unchecked.
		Call colset(defcol)
	End Sub

	''' <summary>
	''' Fills the drive label from drv and the folder labels from the text boxes, units numbered 1
	''' to 5 and cameras 1 to 6, as Form3_Load reads them back.
	''' </summary>
	Private Sub dataedtrtn(ByVal drv As String)
		Dim u, i As Integer

		On Error Resume Next

		' Example: drive D and boxes DATA, UNIT, CAM give D:\, DATA\, UNIT1\ to UNIT5\, and CAM1\
		' to CAM6\ for every unit.
		Label10.Text = drv & ":\"
		Label4.Text = Text1.Text & "\"
		For u = 0 To 4
			unitlbl(u).Text = Text2.Text & CStr(u + 1) & "\"
			For i = 0 To 5
				camlbl(u)(i).Text = Text3.Text & CStr(i + 1) & "\"
			Next
		Next
	End Sub

	''' <summary>
	''' Paints the drive, base, unit and camera labels in one colour; the legend labels are left
	''' alone.
	''' </summary>
	Private Sub colset(ByVal col As Integer)
		Dim i As Integer
		On Error Resume Next

		Label10.BackColor = ColorTranslator.FromOle(col)
		Label4.BackColor = ColorTranslator.FromOle(col)
		Label5.BackColor = ColorTranslator.FromOle(col)
		Label6.BackColor = ColorTranslator.FromOle(col)
		Label7.BackColor = ColorTranslator.FromOle(col)
		Label8.BackColor = ColorTranslator.FromOle(col)
		Label9.BackColor = ColorTranslator.FromOle(col)
		For i = 0 To 5
			Label11(i).BackColor = ColorTranslator.FromOle(col)
			Label12(i).BackColor = ColorTranslator.FromOle(col)
			Label14(i).BackColor = ColorTranslator.FromOle(col)
			Label15(i).BackColor = ColorTranslator.FromOle(col)
			Label16(i).BackColor = ColorTranslator.FromOle(col)
		Next
	End Sub

	' Unit u (0 to 4): its folder label and its camera labels.
	Private Function unitlbl(ByVal ut As Integer) As Label
		' Choose is 1-based, so ut is shifted by one; an index outside 0 to 4 gives Nothing.
		unitlbl = Choose(ut + 1, Label5, Label6, Label7, Label8, Label9)
	End Function

	Private Function camlbl(ByVal ut As Integer) As VB6.LabelArray
		' Camera label arrays in the same unit order as unitlbl: unit 2 is Label14, not Label13.
		camlbl = Choose(ut + 1, Label11, Label12, Label14, Label15, Label16)
	End Function

	''' <summary>
	''' The label of selection cell (ut, no): (5, 0) is Label4, column 6 is the unit label and
	''' columns 0 to 5 are the unit's cameras.
	''' </summary>
	Private Function selcell(ByVal ut As Integer, ByVal no As Integer) As Label
		' Row 5 ignores no, so any column of that row maps to Label4.
		If ut = 5 Then
			selcell = Label4
		ElseIf no = 6 Then
			selcell = unitlbl(ut)
		Else
			selcell = camlbl(ut)(no)
		End If
	End Function

	Private Sub Label11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label11.Click
		' Camera clicks pass their unit row and the clicked label's array index, 0 to 5.
		selclick(0, Label11.GetIndex(eventSender))
	End Sub

	Private Sub Label12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label12.Click
		selclick(1, Label12.GetIndex(eventSender))
	End Sub

	Private Sub Label14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label14.Click
		selclick(2, Label14.GetIndex(eventSender))
	End Sub

	Private Sub Label15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label15.Click
		selclick(3, Label15.GetIndex(eventSender))
	End Sub

	Private Sub Label16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label16.Click
		selclick(4, Label16.GetIndex(eventSender))
	End Sub

	Private Sub Label5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label5.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click
		' IndexOf maps Label5 to Label9 onto units 0 to 4; column 6 selects the unit folder
		' itself.
		selclick(Array.IndexOf(New Label() {Label5, Label6, Label7, Label8, Label9}, eventSender), 6)
	End Sub

	Private Sub Label4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.Click
		' The base folder is row 5, column 0.
		selclick(5, 0)
	End Sub

	''' <summary>
	''' Selects or clears one folder cell, as Form5.Label11_Click does, and enables 作成 when the
	''' folder is missing or 削除 when it exists.
	''' </summary>
	Private Sub selclick(ByVal ut As Integer, ByVal no As Integer)
		Dim createpath As String
		Dim msg As String

		On Error Resume Next

		' Ignored while deltsw is 0, that is after an unapplied input change or after a save.
		If deltsw = 0 Then Exit Sub

		' Other selected cells are cleared first, so at most one cell stays selected; the clicked
		' cell then toggles.
		Call selcolclr(ut, no)
		If selno(ut, no) = 1 Then
			selno(ut, no) = 0
			selcell(ut, no).BackColor = ColorTranslator.FromOle(norcol)
		Else
			selno(ut, no) = 1
			selcell(ut, no).BackColor = ColorTranslator.FromOle(chkcol)
		End If

		' For ut 1 and no 2 with labels D:\, DATA\, UNIT2\ and CAM3\, the path is
		' D:\DATA\UNIT2\CAM3\. A unit click (no 6) stops at D:\DATA\UNIT2\ and row 5 at D:\DATA\;
		' creatdir keeps the path for the create and delete buttons.
		createpath = Label10.Text & Label4.Text
		If ut < 5 Then createpath = createpath & unitlbl(ut).Text
		If ut < 5 And no < 6 Then createpath = createpath & camlbl(ut)(no).Text
		creatdir = createpath

		' A False result means the folder is missing, so only create is offered; otherwise only
		' delete.
		If dirchk_sb(createpath) = False Then
			msg = createpath & "は存在しません" + vbCrLf + "作成する場合は作成ボタンを押してください"
			Call msgdsp_rtn(msg, chkcol)
			Command4.Enabled = True
			Command7.Enabled = False
		Else
			msg = createpath & "は正常です" + vbCrLf + "削除する場合は削除ボタンを押してください"
			Call msgdsp_rtn(msg, norcol)
			Command4.Enabled = False
			Command7.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Paints every selected cell with clrno and then unselects it.
	''' </summary>
	Private Sub selcolset(ByVal clrno As Integer)
		Dim u, i As Integer

		' Walks the whole flag table, though selclick leaves at most one cell set.
		For u = 0 To 5
			For i = 0 To 6
				If selno(u, i) = 1 Then
					selcell(u, i).BackColor = ColorTranslator.FromOle(clrno)
					selno(u, i) = 0
				End If
			Next
		Next
	End Sub

	Private Sub msgdsp_rtn(ByRef msg As String, ByVal bkcl As Integer)
		On Error Resume Next
		' Every status message goes to Text5, with a background colour that marks its kind.
		Text5.Text = msg
		Text5.BackColor = ColorTranslator.FromOle(bkcl)
	End Sub

	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

    Private Sub Text1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

		' ターゲットフォルダテキストボックスのクリックでコマンドボタンを禁止にする。
        Command4.Enabled = False
        Command7.Enabled = False
    End Sub

	Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

	Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

	''' <summary>
	''' Checks the loaded svpath and path rather than the labels. A level is tested only if its
	''' parent exists: children of a missing folder are painted default as unchecked, missing
	''' folders are painted in the error colour and present ones in the OK colour.
	''' </summary>
	Private Function datachkrtn(ByVal drv As String) As Integer
		' ディレクトリの存在チェックプログラム
		' 戻り値＝　０：正常
		'   　　　　１：存在しないデータフォルダが有る
		'           ２：存在しないディレクトリが有る。
		Dim stat As Integer
		' no starts at 0 and is only ever raised, so a single missing unit or camera returns 1
		' even if later ones exist.
		Dim no, i As Integer

		stat = dirchk_sb(drv)
		If stat = 0 Then
			Label10.BackColor = ColorTranslator.FromOle(errcol)
			Label4.BackColor = ColorTranslator.FromOle(defcol)
			Label5.BackColor = ColorTranslator.FromOle(defcol)
			Label6.BackColor = ColorTranslator.FromOle(defcol)
			Label7.BackColor = ColorTranslator.FromOle(defcol)
			Label8.BackColor = ColorTranslator.FromOle(defcol)
			Label9.BackColor = ColorTranslator.FromOle(defcol)
			For i = 0 To 5
				Label11(i).BackColor = ColorTranslator.FromOle(defcol)
				Label12(i).BackColor = ColorTranslator.FromOle(defcol)
				Label14(i).BackColor = ColorTranslator.FromOle(defcol)
				Label15(i).BackColor = ColorTranslator.FromOle(defcol)
				Label16(i).BackColor = ColorTranslator.FromOle(defcol)
			Next 
			no = 2
		Else
			Label10.BackColor = ColorTranslator.FromOle(okcol)
			Dim dbdrv, drvi As String
			' The base folder tested here joins getpath levels 1 and 2 of svpath(0), so unit 0's
			' saved folder stands for all units.
			dbdrv = getpath(svpath(0), 1)
			drvi = getpath(svpath(0), 2)
			dbdrv = dbdrv & drvi
			
			stat = dirchk_sb(dbdrv)
			If stat = 0 Then
				Label4.BackColor = ColorTranslator.FromOle(errcol)
				Label5.BackColor = ColorTranslator.FromOle(defcol)
				Label6.BackColor = ColorTranslator.FromOle(defcol)
				Label7.BackColor = ColorTranslator.FromOle(defcol)
				Label8.BackColor = ColorTranslator.FromOle(defcol)
				Label9.BackColor = ColorTranslator.FromOle(defcol)
				For i = 0 To 5
					Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Label16(i).BackColor = ColorTranslator.FromOle(defcol)
				Next 
				no = 1
			Else
				Label4.BackColor = ColorTranslator.FromOle(okcol)

				' Units are checked one by one, and a missing unit folder skips its six cameras.
				stat = dirchk_sb(svpath(0))
				If stat = 0 Then
					Label5.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label5.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(0, i))
						If stat = 0 Then
							Label11(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label11(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(1))
				If stat = 0 Then
					Label6.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label6.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(1, i))
						If stat = 0 Then
							Label12(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label12(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(2))
				If stat = 0 Then
					Label7.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label7.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(2, i))
						If stat = 0 Then
							Label14(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label14(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(3))
				If stat = 0 Then
					Label8.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label8.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(3, i))
						If stat = 0 Then
							Label15(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label15(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(4))
				If stat = 0 Then
					Label9.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label16(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label9.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(4, i))
						If stat = 0 Then
							Label16(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label16(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If
			End If
		End If

		datachkrtn = no
	End Function

	''' <summary>
	''' Same levels, colours and return codes as datachkrtn, but every path is built from the label
	''' texts, exactly as Command6 builds what it saves.
	''' </summary>
	Private Function inpchkrtn(ByVal drv As String) As Integer
		' ディレクトリの存在チェックプログラム
		' 戻り値＝　０：正常
		'   　　　　１：存在しないデータフォルダが有る
		'           ２：存在しないディレクトリが有る。
		Dim stat As Integer
		Dim no, i As Integer

		stat = dirchk_sb(drv)
		If stat = 0 Then
			Label10.BackColor = ColorTranslator.FromOle(errcol)
			Label4.BackColor = ColorTranslator.FromOle(defcol)
			Label5.BackColor = ColorTranslator.FromOle(defcol)
			Label6.BackColor = ColorTranslator.FromOle(defcol)
			Label7.BackColor = ColorTranslator.FromOle(defcol)
			Label8.BackColor = ColorTranslator.FromOle(defcol)
			Label9.BackColor = ColorTranslator.FromOle(defcol)
			For i = 0 To 5
				Label11(i).BackColor = ColorTranslator.FromOle(defcol)
				Label12(i).BackColor = ColorTranslator.FromOle(defcol)
				Label14(i).BackColor = ColorTranslator.FromOle(defcol)
				Label15(i).BackColor = ColorTranslator.FromOle(defcol)
				Label16(i).BackColor = ColorTranslator.FromOle(defcol)
			Next 
			no = 2
		Else
			Label10.BackColor = ColorTranslator.FromOle(okcol)
			Dim dbdrv, path0 As String
			dbdrv = Label10.Text
			path0 = Label4.Text
			' Drive plus base folder, for example D:\ & DATA\ = D:\DATA\.
			dbdrv = dbdrv & path0
			
			stat = dirchk_sb(dbdrv)
			If stat = 0 Then
				Label4.BackColor = ColorTranslator.FromOle(errcol)
				Label5.BackColor = ColorTranslator.FromOle(defcol)
				Label6.BackColor = ColorTranslator.FromOle(defcol)
				Label7.BackColor = ColorTranslator.FromOle(defcol)
				Label8.BackColor = ColorTranslator.FromOle(defcol)
				Label9.BackColor = ColorTranslator.FromOle(defcol)
				For i = 0 To 5
					Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Label16(i).BackColor = ColorTranslator.FromOle(defcol)
				Next 
				no = 1
			Else
				Label4.BackColor = ColorTranslator.FromOle(okcol)

				Dim path1, path2 As String
				' path1 is the unit folder and path2 each camera folder under it, for example
				' D:\DATA\UNIT1\CAM1\.
				path1 = dbdrv & Label5.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label5.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label5.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label11(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label11(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label11(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label6.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label6.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label6.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label12(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label12(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label12(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label7.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label7.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label7.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label14(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label14(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label14(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label8.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label8.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label8.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label15(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label15(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label15(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label9.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label9.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label16(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label9.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label16(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label16(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label16(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If
			End If
		End If

		inpchkrtn = no
	End Function

	''' <summary>
	''' Unselects and repaints in the normal colour every selected cell except (ut, no), which the
	''' caller toggles itself; column 6 of a unit row is the unit label.
	''' </summary>
	Private Sub selcolclr(ByVal ut As Integer, ByVal no As Integer)
		Dim i As Integer
		' ユーザーテーブル行選択decolor処理
		For i = 0 To 6
			If ut = 0 And i = no Then GoTo NEXTU1

            If selno(0, i) = 1 Then
                If i <= 5 Then
                    Label11(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label5.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(0, i) = 0
            End If
NEXTU1:
		Next 
		For i = 0 To 6
			If ut = 1 And i = no Then GoTo NEXTU2

            If selno(1, i) = 1 Then

                If i <= 5 Then
                    Label12(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label6.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(1, i) = 0
            End If
NEXTU2:
		Next 
		For i = 0 To 6
            If ut = 2 And i = no Then GoTo NEXTU3

            If selno(2, i) = 1 Then

                If i <= 5 Then
                    Label14(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label7.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(2, i) = 0
            End If
NEXTU3:
		Next 
		For i = 0 To 6
            If ut = 3 And i = no Then GoTo NEXTU4
            If selno(3, i) = 1 Then

                If i <= 5 Then
                    Label15(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label8.BackColor = ColorTranslator.FromOle(norcol)
                End If

                selno(3, i) = 0
            End If
NEXTU4:
		Next 
		For i = 0 To 6
            If ut = 4 And i = no Then GoTo NEXTU5

            If selno(4, i) = 1 Then
                If i <= 5 Then
                    Label16(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label9.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(4, i) = 0
            End If
NEXTU5:
		Next 
		' Row 5 (Label4) is cleared like the others unless (5, 0) itself is passed.
		If Not (ut = 5 And no = 0) Then
			If selno(5, 0) = 1 Then
				Label4.BackColor = ColorTranslator.FromOle(norcol)
				selno(5, 0) = 0
			End If
		End If
	End Sub

	''' <summary>
	''' Clears only the flags; cell colours stay until colset or a check repaints them.
	''' </summary>
	Private Sub seltbclr()
		Dim i, j As Integer
		' 選択カラーテーブルクリア
		For i = 0 To 5
			For j = 0 To 6
				selno(i, j) = 0
			Next 
		Next 
	End Sub

    Private Sub HELPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELPToolStripMenuItem.Click
        ' HelpDisp is given the sender, the event and this form.
        HelpDisp(sender, e, Me)
    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses above can bind to these controls.
    ''' </summary>
    Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
End Class
