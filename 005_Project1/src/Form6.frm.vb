' Drives an editing window for captured web-camera records. On load it fills the date combos from
' the current date, clears the shared arrays and applies the colors. boutonenable then switches
' the window between a selection mode and an editing mode. Once the capture library is open
' (caplibsw = 1), HScroll1, the Timer1 playback loop and dataoff call HScroll1_Change. That method
' uses capfget to fetch a record, writes it to the temp bitmap tempdir & bmapfnm, shows it in
' Image1 and mirrors it to Form8 when imagsw = 1. capwhget, getbmpfmt and Get_bmtfile share
' capwbfmt and capwbpt to read a bitmap and write a resized 24-bit copy.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class Form6
	Inherits System.Windows.Forms.Form
	
	Private Sub Form6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim yy As String
		Dim aaa, ii, kk As Integer
		
		DefInstance.Text = DefInstance.Text & " 【WEBカメラ編集画面　Ver 4.0】"
		
		' formcol and backcol are taken from the designer colors only while their switches are 0,
		' so colors set elsewhere survive reopening the form.
		If formcolsw = 0 Then
			formcol = ColorTranslator.ToOle(DefInstance.BackColor)
		End If
		If backcolsw = 0 Then
			backcol = ColorTranslator.ToOle(Text3.BackColor)
		End If
		' Checking then unchecking Option3 runs Option3_CheckedChanged once with Checked true,
		' painting formcol and backcol onto the controls; the second assignment only clears the
		' mark, because the handler ignores unchecked events.
		Option3.Checked = True
		Option3.Checked = False
		
		ChDrive(mydrv)
		ChDir(mydir)
		
		caplibsw = 0
		caplibkn = 0
		imgfsw = 0
		
		' Characters 1-4, 6-7 and 9-10 of DateString are taken as year, month and day, and the
		' combos below start on those values.
		yy = DateString
		cyyyy = Mid(yy, 1, 4)
		cmm = Mid(yy, 6, 2)
		cdd = Mid(yy, 9, 2)
		
		' The day lists must be rebuilt for the current month before combset selects a day in
		' Combo3.
		cmbdateset(cyyyy, cmm)
		combset(Combo1, Combo1.Items.Count, cyyyy)
		combset(Combo2, Combo2.Items.Count, cmm)
		combset(Combo3(0), Combo3(0).Items.Count, "01")
		combset(Combo3(1), Combo3(1).Items.Count, cdd)
		combset(Combo5, Combo5.Items.Count, "右下")
		
		combset(Combo4(0), Combo4(0).Items.Count, cyyyy)
		combset(Combo4(1), Combo4(1).Items.Count, cmm)
		combset(Combo4(2), Combo4(2).Items.Count, cdd)
		combset(Combo4(3), Combo4(3).Items.Count, "00")
		combset(Combo4(4), Combo4(4).Items.Count, "00")
		combset(Combo4(5), Combo4(5).Items.Count, "00")
		
		' Every slot is emptied so counts and file names from an earlier visit to this form do not
		' carry over.
		For aaa = 0 To 23
			srcno(aaa) = 0
			srcfnm(aaa) = ""
		Next aaa
		
		For ii = 1 To 31
			For kk = 0 To 23
				totsrcno(ii, kk) = 0
				totsrcfnm(ii, kk) = ""
			Next kk
			For kk = 0 To 4
				libno(ii, kk) = 0
				libfnm(ii, kk) = ""
			Next kk
		Next ii
		
		Text2.Text = IToJis(selno + 1, 1) & "号機"
		
		For aaa = 0 To 4
			Text1(aaa).Text = capjdir(aaa)
		Next aaa
		Text1(5).Text = capldir
		
		avicnvkn = 0
		For aaa = 0 To 790
			avifnm(aaa) = ""
			tdidx(aaa) = 0
			thidx(aaa) = 0
		Next aaa
		
		' Checking Option2(0) sets capbfmt to 1 through Option2_CheckedChanged; boutonenable(1)
		' then starts in selection mode with all editing controls disabled.
		Option2(0).Checked = True
		boutonenable(1)
	End Sub
	
	Private Sub Form6_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		Dim tfnm As String
		Dim wksw As Integer
		
		' This is the same temp path HScroll1_Change overwrites for each displayed record.
		tfnm = tempdir & bmapfnm
		imgfsw = 0
		If imagsw = 1 Then
			Form8.DefInstance.Picture1.Image = Nothing
			Form8.DefInstance.Visible = False
			imagsw = 0
		End If
		' The image is released before the temp file is deleted; File.Delete does not fail when
		' the file is absent, so closing before any record was shown still works.
		If Image1.Image Is Nothing = False Then
			Image1.Image.Dispose()
			Image1.Image = Nothing
		End If
		File.Delete(tfnm)
		' CapEditClose runs only if the library was opened, and caplibsw is cleared so it is not
		' closed twice.
		If caplibsw = 1 Then
			wksw = CapEditClose
			caplibsw = 0
		End If
		Form1.DefInstance.Visible = True
	End Sub
	
	''' <summary>
	''' Fills both day combos with "01" up to the last day of month cm in year cy.
	''' </summary>
	Private Sub cmbdateset(ByVal cy As String, ByVal cm As String)
		Dim ye, mo As Integer
		Dim i, ii As Integer
		
		ye = Val(cy)
		mo = Val(cm)
		If mo = 4 Or mo = 6 Or mo = 9 Or mo = 11 Then
			ii = 30
		Else
			' February gets 29 days when the year is divisible by 4, e.g. "2024" gives 29 and
			' "2023" gives 28; months not listed above get 31.
			If mo = 2 Then
				i = ye Mod 4
				If i = 0 Then
					ii = 29
				Else
					ii = 28
				End If
			Else
				ii = 31
			End If
		End If
		
		Combo3(0).Items.Clear()
		Combo3(1).Items.Clear()
		For i = 1 To ii
			' Str puts a leading space before positive numbers, so i = 7 yields " 107"; prefixing
			' "00" and taking the right two characters gives "07".
			Combo3(0).Items.Add(VB.Right("00" & Str(100 + i), 2))
			Combo3(1).Items.Add(VB.Right("00" & Str(100 + i), 2))
		Next i
	End Sub
	
	''' <summary>
	''' There is no Handles clause, so this runs only when dataoff, Timer1_Tick or HScroll1_Scroll
	''' call it with a record number; value 0 or a closed library does nothing.
	''' </summary>
	Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
		Dim hsv As Integer
		Dim wksw As Integer
		Dim tfnm As String
		
		hsv = newScrollValue
		If caplibsw = 1 And hsv > 0 Then
			wksw = capfget(hsv)
			If wksw = 0 Then
				tfnm = tempdir & bmapfnm
				' Each record overwrites the same temp file, so only one bitmap exists on disk at
				' a time.
				bmpfset(tfnm, Text10.Text)
				fstrm = New FileStream(tfnm, FileMode.Open, FileAccess.Read)
				Image1.Image = System.Drawing.Image.FromStream(fstrm)
				fstrm.Close()
				' Keeps the Form8 viewer showing the record just loaded.
				If imagsw = 1 Then
					Call piccopy()
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Toggles the Form8 viewer; when opening, it is handed the same Image object that Image1
	''' holds.
	''' </summary>
	Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		If imagsw = 1 Then
			Form8.DefInstance.Visible = False
			imagsw = 0
		Else
			If Image1.Image Is Nothing = False Then
				imagsw = 1
				Form8.DefInstance.Visible = True
				Form8.DefInstance.Picture1.Image = Image1.Image
			End If
		End If
	End Sub
	
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		' A double-click runs exactly what the Command3 button does.
		Call Command3_Click(Command3, New System.EventArgs())
	End Sub
	Public Sub MENUEXIT_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUEXIT.Popup
		' Opening this menu immediately runs its click action.
		MENUEXIT_Click(eventSender, eventArgs)
	End Sub
	Public Sub MENUEXIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUEXIT.Click
		'UPGRADE_NOTE: オブジェクト Me.DefInstance をアンロードできません。詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
		DefInstance.Close()
	End Sub
	'UPGRADE_WARNING: イベント MENUHDSP.Click はメニュー コントロール配列の最初の要素にアタッチされました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Public Sub MENUHDSP_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUHDSP.Popup
		MENUHDSP_Click(eventSender, eventArgs)
	End Sub
	'UPGRADE_WARNING: イベント MENUHDSP.Click はメニュー コントロール配列の最初の要素にアタッチされました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Public Sub MENUHDSP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUHDSP.Click
		HelpDisp(eventSender, eventArgs, Me)
	End Sub
	Public Sub MENUVER_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUVER.Popup
		MENUVER_Click(eventSender, eventArgs)
	End Sub
	Public Sub MENUVER_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUVER.Click
		' form9obj holds the form being disabled, which stays disabled while Form9 is shown.
		form9obj = DefInstance
		DefInstance.Enabled = False
		Form9.DefInstance.Visible = True
		Form9.DefInstance.Enabled = True
	End Sub
	
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		If eventSender.Checked Then
			Dim index As Short = Option1.GetIndex(eventSender)
			' Index 5 is the aggregate choice and keeps selno; its list and path are reset. For the
			' other indexes the list and path are reset only when the unit actually changes; selno
			' is zero-based and shown as selno + 1.
			If index = 5 Then
				Text2.Text = "集計用"
				capcnvfnmdir = ""
				List1.Items.Clear()
			Else
				If selno <> index Then
					capcnvfnmdir = ""
					selno = index
					List1.Items.Clear()
					Text2.Text = IToJis(selno + 1, 1) & "号機"
				End If
			End If
			' Text4 shows the cleared path after a reset, or keeps the old path when the same unit
			' is picked again.
			Text4.Text = capcnvfnmdir
		End If
	End Sub
	
	''' <summary>
	''' Returns 0 once CapEditBmpDsp succeeds for record rno with Text10's handle, otherwise 1. The
	''' info fields are filled only if CapEditGetRecInf also returns 0, but the result stays 0 when
	''' that second call fails.
	''' </summary>
	Public Function capfget(ByVal rno As Integer) As Integer
		Dim fnc, wksw As Integer
		Dim wkstr As String
		
		fnc = 1
		wksw = CapEditBmpDsp(rno, Text10.Handle.ToInt32)
		If wksw = 0 Then
			fnc = 0
			wksw = CapEditGetRecInf(rno, caphedrec)
			If wksw = 0 Then
				Text9.Text = "JPG"
				Text7.Text = Str(caphedrec.recno)
				Text8.Text = Str(caphedrec.jpgsize)
				wkstr = ""
				' Adding 10000 before Str zero-pads: yy = 2024 gives " 12024" and then "2024", mm
				' = 3 gives " 10003" and then "03". The text reads like "2024/03/05 14:07:09",
				' with the d field filling the seconds slot.
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.yy), 4) & "/"
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.mm), 2) & "/"
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.dd), 2) & " "
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.h), 2) & ":"
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.m), 2) & ":"
				wkstr = wkstr & VB.Right(Str(10000 + caphedrec.d), 2)
				Text11.Text = wkstr
				capprgday = Text11.Text
			End If
		End If
		capfget = fnc
	End Function
	
	''' <summary>
	''' flg = 0 disables unit, date and list selection and enables editing, playback and output
	''' controls, leaving Command12(1) off; any other value reverses each state and turns both
	''' Command12 buttons off.
	''' </summary>
	Public Sub boutonenable(ByVal flg As Integer)
		If flg = 0 Then
			Frame1.Enabled = False
			Option1(0).Enabled = False
			Option1(1).Enabled = False
			Option1(2).Enabled = False
			Option1(3).Enabled = False
			Option1(4).Enabled = False
			Option1(5).Enabled = False
			Command1(0).Enabled = False
			Command1(1).Enabled = False
			Command1(2).Enabled = False
			Command1(3).Enabled = False
			Command1(4).Enabled = False
			Command1(5).Enabled = False
			Command8.Enabled = False
			Command2.Enabled = False
			Command3.Enabled = False
			Combo1.Enabled = False
			Combo2.Enabled = False
			Combo3(0).Enabled = False
			Combo3(1).Enabled = False
			Frame2.Enabled = True
			Command13(0).Enabled = True
			Command13(1).Enabled = True
			Frame3.Enabled = True
			Option2(0).Enabled = True
			Option2(1).Enabled = True
			Frame4.Enabled = True
			Command5.Enabled = True
			Command6.Enabled = True
			Command16.Enabled = True
			Combo5.Enabled = True
			Frame6.Enabled = True
			Command15.Enabled = True
			Command17.Enabled = True
			Command11(0).Enabled = True
			Command11(1).Enabled = True
			Command7.Enabled = True
			Frame7.Enabled = True
			Command14.Enabled = True
			Command9.Enabled = True
			Frame8.Enabled = True
			Combo4(0).Enabled = True
			Combo4(1).Enabled = True
			Combo4(2).Enabled = True
			Combo4(3).Enabled = True
			Combo4(4).Enabled = True
			Combo4(5).Enabled = True
			Command18.Enabled = True
			Command19.Enabled = True
			Image1.Enabled = True
			HScroll1.Enabled = True
			Command12(0).Enabled = True
			Command12(1).Enabled = False
		Else
			Frame1.Enabled = True
			Option1(0).Enabled = True
			Option1(1).Enabled = True
			Option1(2).Enabled = True
			Option1(3).Enabled = True
			Option1(4).Enabled = True
			Option1(5).Enabled = True
			Command1(0).Enabled = True
			Command1(1).Enabled = True
			Command1(2).Enabled = True
			Command1(3).Enabled = True
			Command1(4).Enabled = True
			Command1(5).Enabled = True
			Command8.Enabled = True
			Command2.Enabled = True
			Command3.Enabled = True
			Combo1.Enabled = True
			Combo2.Enabled = True
			Combo3(0).Enabled = True
			Combo3(1).Enabled = True
			Frame2.Enabled = False
			Command13(0).Enabled = False
			Command13(1).Enabled = False
			Frame3.Enabled = False
			Option2(0).Enabled = False
			Option2(1).Enabled = False
			Frame4.Enabled = False
			Command5.Enabled = False
			Command6.Enabled = False
			Command16.Enabled = False
			Combo5.Enabled = False
			Frame6.Enabled = False
			Command15.Enabled = False
			Command17.Enabled = False
			Command11(0).Enabled = False
			Command11(1).Enabled = False
			Command7.Enabled = False
			Frame7.Enabled = False
			Command14.Enabled = False
			Command9.Enabled = False
			Frame8.Enabled = False
			Combo4(0).Enabled = False
			Combo4(1).Enabled = False
			Combo4(2).Enabled = False
			Combo4(3).Enabled = False
			Combo4(4).Enabled = False
			Combo4(5).Enabled = False
			Command18.Enabled = False
			Command19.Enabled = False
			Image1.Enabled = False
			HScroll1.Enabled = False
			Command12(0).Enabled = False
			Command12(1).Enabled = False
		End If
		' Both modes clear the record info fields and capprgday so data from a previous record is
		' not left on screen.
		Text6.Text = ""
		Text7.Text = ""
		Text8.Text = ""
		Text9.Text = ""
		Text11.Text = ""
		capprgday = Text11.Text
	End Sub
	
	''' <summary>
	''' Loads a bitmap file into capwbfmt (info header) and capwbpt (pixel bytes) for Get_bmtfile,
	''' returning 1 when the BMP signature is missing, else 0. It uses file number 1, so no other
	''' file may be open under that number.
	''' </summary>
	Public Function capwhget(ByVal tfnm As String) As Object
		Dim wksw As Integer
		Dim bmhed As tagBITMAPFILEHEADER
		
		FileOpen(1, tfnm, OpenMode.Binary, OpenAccess.Read)
		FileGet(1, bmhed)
		' 19778 is 0x4D42, the "BM" signature read as a little-endian 16-bit value.
		If bmhed.bfType <> 19778 Then
			capwhget = 1
			FileClose(1)
			Exit Function
		End If
		FileGet(1, capwbfmt)
		capwsize = capwbfmt.biSizeImage
		' When biSizeImage is 0, the pixel size is the file size minus 54 header bytes (14 file
		' plus 40 info), e.g. bfSizev 230454 gives 230400; this presumes pixels follow the headers
		' directly.
		If capwsize < 1 Then capwsize = (bmhed.bfSizev - 54)
		ReDim capwbpt(capwsize - 1)
		FileGet(1, capwbpt)
		FileClose(1)
		capwhget = 0
	End Function
	
	
	''' <summary>
	''' Stretches the image in capwbfmt/capwbpt onto a memory bitmap made from hwnd's DC, overlays
	''' CapBitDateDisp when dsw is nonzero, and writes the result as a 24-bit BMP to tmpfnm.
	''' capwhget must have filled those buffers first, and the result is 0 in every case.
	''' </summary>
	Public Function Get_bmtfile(ByVal hwnd As Integer, ByVal tmpfnm As String, ByVal btyp As Integer, ByVal dsw As Integer, ByVal dsphzk As String) As Integer
		Dim dc As Integer
		Dim rect As tagRECT
		Dim ksw, wid, hei, cdc, cob, sob, fsw, memDc, omode, wmode, hdif As Integer
		Dim wkbmtsz As Integer
		Dim bmp As tagBITMAP
		Dim bmif As tagBITMAPINFOHEADER
		Dim bmhed As tagBITMAPFILEHEADER
		
		dc = GetDC(hwnd)
		ksw = GetClientRect(hwnd, rect)
		' btyp 1, 2 and 3 give 640x480, 320x240 and 160x120, the same codes as capbfmt and
		' capbmtfno; any other value keeps hwnd's client rectangle.
		If btyp = 1 Then
			rect.right_Renamed = 640
			rect.bottom = 480
		ElseIf btyp = 2 Then
			rect.right_Renamed = 320
			rect.bottom = 240
		ElseIf btyp = 3 Then
			rect.right_Renamed = 160
			rect.bottom = 120
		End If
		sob = CreateCompatibleBitmap(dc, rect.right_Renamed, rect.bottom)
		' 24 is the byte size of the BITMAP structure whose width and height are used below.
		ksw = GetObjectA(sob, 24, bmp)
		cdc = CreateCompatibleDC(dc)
		omode = GetMapMode(dc)
		wmode = SetMapMode(dc, omode)
		cob = SelectObject(cdc, sob)
		ksw = DrawDibDraw(hdrawdibDc, cdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, capwbfmt, capwbpt(0), 0, 0, -1, -1, 0)
		If dsw <> 0 Then
			ksw = CapBitDateDisp(cdc, rect.right_Renamed, rect.bottom, dsw, dsphzk)
		End If
		' The original bitmap is selected back so sob is free in cdc before GetDIBits reads it and
		' before cleanup.
		memDc = SelectObject(cdc, cob)
		wid = bmp.bmWidth
		hei = bmp.bmHeight
		' The buffer size from bmtsizeset is also what the file header reports after the 54 header
		' bytes.
		wkbmtsz = bmtsizeset(wid, hei)
		ReDim wkbf(wkbmtsz - 1)
		bmif.biSize = 40
		bmif.biWidth = bmp.bmWidth
		bmif.biHeight = bmp.bmHeight
		bmif.biPlanes = 1
		bmif.biBitCount = 24
		bmif.biCompression = 0
		' For 320x240 this gives 230400 bytes.
		bmif.biSizeImage = bmp.bmWidth * bmp.bmHeight * 3
		bmif.biXPelsPerMeter = 0
		bmif.biYPelsPerMeter = 0
		bmif.biClrUsed = 0
		bmif.biClrImportant = 0
		ksw = GetDIBits(cdc, sob, 0, bmp.bmHeight, wkbf(0), bmif, DIB_RGB_COLORS)
		ksw = DeleteDC(cdc)
		ksw = DeleteObject(sob)
		ksw = DeleteObject(cob)
		ksw = ReleaseDC(hwnd, dc)
		' The file header carries the "BM" signature, pixel data at offset 54 right after both
		' headers, and a total size of 54 plus the buffer.
		bmhed.bfType = 19778
		bmhed.bfReserved1 = 0
		bmhed.bfReserved2 = 0
		bmhed.bfOffBits = 54
		bmhed.bfSizev = bmhed.bfOffBits + wkbmtsz
		' File header, info header and pixels are written in that order to match the offsets; file
		' number 1 must be free.
		FileOpen(1, tmpfnm, OpenMode.Binary, OpenAccess.Default)
		FilePut(1, bmhed)
		FilePut(1, bmif)
		FilePut(1, wkbf)
		FileClose(1)
		Get_bmtfile = 0
	End Function
	''' <summary>
	''' Reads only the two headers into capwbfmt, no pixels; returns 1 for a non-BMP file, 0
	''' otherwise.
	''' </summary>
	Public Function getbmpfmt(ByVal bfnm As String) As Integer
		Dim bmhed As tagBITMAPFILEHEADER
		
		FileOpen(1, bfnm, OpenMode.Binary, OpenAccess.Read)
		FileGet(1, bmhed)
		If bmhed.bfType <> 19778 Then
			getbmpfmt = 1
			FileClose(1)
			Exit Function
		End If
		FileGet(1, capwbfmt)
		getbmpfmt = 0
		FileClose(1)
	End Function
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			Dim index As Short = Option2.GetIndex(eventSender)
			' Option2 indexes 0, 1 and 2 map to capbfmt 1, 2 and 3, the size codes Get_bmtfile
			' takes as btyp.
			If index = 0 Then
				capbfmt = 1
			ElseIf index = 1 Then
				capbfmt = 2
			ElseIf index = 2 Then
				capbfmt = 3
			End If
		End If
	End Sub
	
	''' <summary>
	''' Maps dimensions back to the same size codes; any other size gives 0, which Get_bmtfile
	''' treats as the client rectangle.
	''' </summary>
	Public Function capbmtfno(ByVal w As Integer, ByVal h As Integer) As Integer
		If w = 640 And h = 480 Then
			capbmtfno = 1
		ElseIf w = 320 And h = 240 Then
			capbmtfno = 2
		ElseIf w = 160 And h = 120 Then
			capbmtfno = 3
		Else
			capbmtfno = 0
		End If
	End Function
	
	''' <summary>
	''' sw = 0 turns the playback and output buttons off, other values turn them on with
	''' Command12(1) off. Both reset HScroll1 to position 1 and then load that record through
	''' HScroll1_Change.
	''' </summary>
	Public Sub dataoff(ByVal sw As Integer)
		If sw = 0 Then
			Command7.Enabled = False
			Command12(0).Enabled = False
			Command12(1).Enabled = False
			Command15.Enabled = False
			Command17.Enabled = False
			Command18.Enabled = False
			Command13(0).Enabled = False
			Command13(1).Enabled = False
			HScroll1.Enabled = False
			HScroll1.Enabled = True
			' Maximum becomes LargeChange, and a scroll bar can only reach Maximum - LargeChange +
			' 1, so the reachable range is just 1 until Maximum is raised. Setting Value loads no
			' frame by itself (HScroll1_Change has no Handles clause), so it is called below.
			HScroll1.Maximum = 1 + HScroll1.LargeChange - 1
			HScroll1.Minimum = 1
			HScroll1.Value = 1
		Else
			Command7.Enabled = True
			Command12(0).Enabled = True
			Command12(1).Enabled = False
			Command15.Enabled = True
			Command17.Enabled = True
			Command18.Enabled = True
			Command13(0).Enabled = True
			Command13(1).Enabled = True
			HScroll1.Enabled = True
			HScroll1.Maximum = 1 + HScroll1.LargeChange - 1
			HScroll1.Minimum = 1
			HScroll1.Value = 1
		End If
		Call HScroll1_Change(HScroll1.Value)
	End Sub
	''' <summary>
	''' Points the Form8 viewer at the same Image object Image1 shows.
	''' </summary>
	Public Sub piccopy()
		Form8.DefInstance.Picture1.Image = Image1.Image
	End Sub
	
	''' <summary>
	''' sw = 0 locks the time, output and edit controls, and any other value unlocks them;
	''' Timer1_Tick unlocks them when playback reaches the end.
	''' </summary>
	Private Sub timebtnsw(ByVal sw As Integer)
		If sw = 0 Then
			Command9.Enabled = False
			Command14.Enabled = False
			Command11(0).Enabled = False
			Command11(1).Enabled = False
			Command5.Enabled = False
			Command6.Enabled = False
			Command16.Enabled = False
			Command18.Enabled = False
			Command19.Enabled = False
			Combo4(0).Enabled = False
			Combo4(1).Enabled = False
			Combo4(2).Enabled = False
			Combo4(3).Enabled = False
			Combo4(4).Enabled = False
			Combo4(5).Enabled = False
			Combo5.Enabled = False
			Command7.Enabled = False
			Command15.Enabled = False
			Command17.Enabled = False
			Command18.Enabled = False
			Command13(0).Enabled = False
			Command13(1).Enabled = False
		Else
			Command9.Enabled = True
			Command14.Enabled = True
			Command11(0).Enabled = True
			Command11(1).Enabled = True
			Command5.Enabled = True
			Command6.Enabled = True
			Command16.Enabled = True
			Command18.Enabled = True
			Command19.Enabled = True
			Combo4(0).Enabled = True
			Combo4(1).Enabled = True
			Combo4(2).Enabled = True
			Combo4(3).Enabled = True
			Combo4(4).Enabled = True
			Combo4(5).Enabled = True
			Combo5.Enabled = True
			Command7.Enabled = True
			Command15.Enabled = True
			Command17.Enabled = True
			Command18.Enabled = True
			Command13(0).Enabled = True
			Command13(1).Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' formcol paints the form, frames and option buttons; backcol paints the text boxes, list and
	''' combos.
	''' </summary>
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		If eventSender.Checked Then
			'UPGRADE_WARNING: Me.BackColor の既定プロパティが変更されました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="E8B06F52-3D61-4C3C-A0A1-5BBF6A71D6EF"' をクリックしてください。
			DefInstance.BackColor = ColorTranslator.FromOle(formcol)
			Frame1.BackColor = ColorTranslator.FromOle(formcol)
			Frame2.BackColor = ColorTranslator.FromOle(formcol)
			Frame3.BackColor = ColorTranslator.FromOle(formcol)
			Frame4.BackColor = ColorTranslator.FromOle(formcol)
			Frame6.BackColor = ColorTranslator.FromOle(formcol)
			Frame7.BackColor = ColorTranslator.FromOle(formcol)
			Frame8.BackColor = ColorTranslator.FromOle(formcol)
			Option1(0).BackColor = ColorTranslator.FromOle(formcol)
			Option1(1).BackColor = ColorTranslator.FromOle(formcol)
			Option1(2).BackColor = ColorTranslator.FromOle(formcol)
			Option1(3).BackColor = ColorTranslator.FromOle(formcol)
			Option1(4).BackColor = ColorTranslator.FromOle(formcol)
			Option1(5).BackColor = ColorTranslator.FromOle(formcol)
			Option2(0).BackColor = ColorTranslator.FromOle(formcol)
			Option2(1).BackColor = ColorTranslator.FromOle(formcol)
			Option2(2).BackColor = ColorTranslator.FromOle(formcol)
			
			'UPGRADE_WARNING: Text2.BackColor の既定プロパティが変更されました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="E8B06F52-3D61-4C3C-A0A1-5BBF6A71D6EF"' をクリックしてください。
			Text2.BackColor = ColorTranslator.FromOle(backcol)
			Text3.BackColor = ColorTranslator.FromOle(backcol)
			List1.BackColor = ColorTranslator.FromOle(backcol)
			Combo1.BackColor = ColorTranslator.FromOle(backcol)
			Combo2.BackColor = ColorTranslator.FromOle(backcol)
			Combo3(0).BackColor = ColorTranslator.FromOle(backcol)
			Combo3(1).BackColor = ColorTranslator.FromOle(backcol)
			Text4.BackColor = ColorTranslator.FromOle(backcol)
			Text5.BackColor = ColorTranslator.FromOle(backcol)
			Text9.BackColor = ColorTranslator.FromOle(backcol)
			Text11.BackColor = ColorTranslator.FromOle(backcol)
			Text6.BackColor = ColorTranslator.FromOle(backcol)
			Text7.BackColor = ColorTranslator.FromOle(backcol)
			Text8.BackColor = ColorTranslator.FromOle(backcol)
			Combo4(0).BackColor = ColorTranslator.FromOle(backcol)
			Combo4(1).BackColor = ColorTranslator.FromOle(backcol)
			Combo4(2).BackColor = ColorTranslator.FromOle(backcol)
			Combo4(3).BackColor = ColorTranslator.FromOle(backcol)
			Combo4(4).BackColor = ColorTranslator.FromOle(backcol)
			Combo4(5).BackColor = ColorTranslator.FromOle(backcol)
			Combo5.BackColor = ColorTranslator.FromOle(backcol)
		End If
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' The timer is stopped while a record loads so ticks cannot overlap; it is restarted only
		' when another step remains.
		Timer1.Enabled = False
		
		timecnt = HScroll1.Value + 1
		' The last reachable value is Maximum - LargeChange + 1, e.g. Maximum 10 and LargeChange 1
		' give 10, so at Value 10 timecnt 11 ends playback and unlocks the controls.
		If timecnt > (HScroll1.Maximum - HScroll1.LargeChange + 1) Then
			timebtnsw(1)
			Command12(0).Enabled = True
			Command12(1).Enabled = False
		Else
			HScroll1.Value = timecnt
			' Setting Value does not load a record, so HScroll1_Change is called explicitly.
			Call HScroll1_Change(timecnt)
			Timer1.Enabled = True
		End If
	End Sub
	
	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
		Dim nType As System.Windows.Forms.ScrollEventType = eventArgs.Type
		' Only EndScroll loads a record, so a drag or arrow press loads once when the scroll
		' action ends, not at each intermediate value.
		Select Case nType
			Case System.Windows.Forms.ScrollEventType.EndScroll
				Call HScroll1_Change(eventArgs.NewValue)
		End Select
	End Sub
End Class
