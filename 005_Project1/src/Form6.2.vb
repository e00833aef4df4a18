' Lets the user browse and edit capture files (*.CAP), each holding a numbered list of image
' records handled through the CapEdit functions. Command2 lists the files for a date range, taken
' either from one of five source directories or from a separate library directory. Command3 opens
' the selected file and shows record 1, and HScroll1 then walks records 1..caplibkn. Further
' buttons add, replace, delete, convert or date-stamp records, and the image always passes through
' the temporary bitmap at tempdir & bmapfnm. The form-level flags caplibsw, caplibkn, imagsw,
' capprgday, fpmod and tdidx/thidx carry state between handlers, so listing must come before
' opening, and opening before any record edit.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.Win32
Partial Friend Class Form6
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Creates a new Form6 lazily when none is cached or the cached one was disposed, raising
	''' m_InitializingDefInstance only around the constructor call; the setter replaces the cached
	''' instance directly.
	''' </summary>
	Public Shared Property DefInstance() As Form6
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form6()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim Index As Short = Command1.GetIndex(eventSender)
		Dim retstr As String
		Dim msgtitl As String
		Dim flt As String
		Dim num As Integer
		' Index selects which Text1 box receives the chosen folder. The filter is
		' description/pattern pairs separated by Chr(10), and a return of 0 means a path was
		' written into Text12 through its handle.
		num = GetDirName(Text1(Index).Text, "蓄積ファイル", "監視カメラ蓄積ファイル (*.CAP)" & Chr(10) & "*.CAP" & Chr(10) & "すべてのファイル (*.*)" & Chr(10) & "*.*" & Chr(10), Text12.Handle.ToInt32)
		If num = 0 Then
			retstr = Text12.Text
		Else
			' Both branches restore the current drive and directory from mydrv and mydir before
			' leaving.
			ChDrive(mydrv)
			ChDir(mydir)
			Exit Sub
		End If
		Text1(Index).Text = getdir(retstr)
		ChDrive(mydrv)
		ChDir(mydir)
	End Sub
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
		' Stores 6 in form7ret and disables this form while Form7 is shown; nothing in this
		' handler re-enables it.
		form7ret = 6
		DefInstance.Enabled = False
		Form7.DefInstance.Visible = True
		Form7.DefInstance.Enabled = True
	End Sub
	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
		Dim Index As Short = Command11.GetIndex(eventSender)
		Dim ret As Integer
		Dim bmapfpath As String
		Dim retstr As String
		Dim swidx As Integer
		Dim idx As Integer
		Dim mode As Integer
		' Command11(0) passes mode 0 and Command11(1) passes mode 1; any other index does nothing.
		Select Case Index
			Case 0
				mode = 0
			Case 1
				mode = 1
			Case Else
				Exit Sub
		End Select
		If Image1.Image Is Nothing Then
			Call MsgBox("画像データが有りません")
			Exit Sub
		End If
		bmapfpath = tempdir & bmapfnm
		' capwhget writes the image to the temporary bitmap path, and capbmtfno maps its width and
		' height to a format number; only formats 1 to 3 are accepted.
		ret = capwhget(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像データが作成出来ません")
			Exit Sub
		End If
		ret = capbmtfno(capwbfmt.biWidth, capwbfmt.biHeight)
		If ret <> 1 And ret <> 2 And ret <> 3 Then
			Call MsgBox("画像Formatが異常です")
			Exit Sub
		End If
		' With an empty file the record goes in at position 0 with mode 3, and swidx = 1 makes the
		' view jump to the last record afterwards. Otherwise it goes in relative to the current
		' scroll position using mode.
		If caplibkn = 0 Then
			swidx = 1
			ret = CapEditAddJpgRec(0, bmapfpath, 3)
		Else
			swidx = 0
			idx = HScroll1.Value
			ret = CapEditAddJpgRec(idx, bmapfpath, mode)
		End If
		If ret <> 0 Then
			Call MsgBox("画像データが作成出来ません")
			Exit Sub
		End If
		caplibkn = CapEditGetInf()
		If caplibkn > 0 Then
			Text6.Text = Str(caplibkn) & " 件"
			' A scrollbar's highest reachable Value is Maximum - LargeChange + 1, so adding
			' LargeChange - 1 makes caplibkn the last reachable record: with 5 records and
			' LargeChange 10, Maximum is 14 and Value tops out at 5.
			HScroll1.Maximum = caplibkn + HScroll1.LargeChange - 1
			If swidx = 1 Then
				Call dataoff(1)
				HScroll1.Maximum = caplibkn + HScroll1.LargeChange - 1
				HScroll1.Minimum = 1
				HScroll1.Value = caplibkn
				' capfget extracts a record to the file named in Text10, which is then loaded into
				' Image1.
				ret = capfget(1)
				If ret = 0 Then
					Image1.Image.Dispose
					Image1.Image = Nothing
					Image1.Image = Bitmap.FromFile(Text10.Text)
					If imagsw = 1 Then
						Call piccopy()
					End If
				End If
			Else
				' Mode 1 moves the view one record forward and lets HScroll1_Change load it. Mode
				' 0 reloads the record at the unchanged position.
				If mode = 1 Then
					idx = idx + 1
					HScroll1.Value = idx
					Call HScroll1_Change(idx)
				Else
					ret = capfget(idx)
					If ret = 0 Then
						If Not (Image1 Is Nothing) Then
							Image1.Image.Dispose
							Image1.Image = Nothing
							Image1.Image = Bitmap.FromFile(Text10.Text)
						End If
						If imagsw = 1 Then
							Call piccopy()
						End If
					End If
				End If
			End If
		Else
			' Reached when the count after adding is not positive: the display is cleared and the
			' Form8 preview is hidden.
			If Not (Image1 Is Nothing) Then
				Image1.Image.Dispose
				Image1.Image = Nothing
			End If
			If imagsw = 1 Then
				Form8.DefInstance.Visible = False
			End If
			Call dataoff(0)
		End If
	End Sub
	Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
		Dim Index As Short = Command12.GetIndex(eventSender)
		' Index 0 starts timed playback and index 1 stops it, and the buttons are toggled so only
		' the opposite action stays enabled. Playback needs at least one record.
		If Index = 1 Then
			Call timebtnsw(1)
			Timer1.Enabled = False
			Command12(0).Enabled = True
			Command12(1).Enabled = False
		Else
			If caplibkn = 0 Then Exit Sub
			Command12(0).Enabled = False
			Command12(1).Enabled = True
			Call timebtnsw(0)
			' timecnt starts at the current record and timemax is the last reachable scroll value,
			' which equals caplibkn.
			timecnt = HScroll1.Value
			timemax = HScroll1.Maximum - HScroll1.LargeChange + 1
			Timer1.Enabled = True
		End If
	End Sub
	Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
		Dim Index As Short = Command13.GetIndex(eventSender)
		Dim idx As Integer
		' Stepping needs an open file with records. Index 0 steps back and index 1 steps forward,
		' clamped between Minimum and the last record.
		If caplibkn = 0 Then Exit Sub
		If caplibsw <> 1 Then Exit Sub
		idx = HScroll1.Value
		If Index = 1 Then
			If idx < HScroll1.Maximum - HScroll1.LargeChange + 1 Then
				idx = idx + 1
				HScroll1.Value = idx
			End If
		ElseIf Index = 0 Then
			If idx > HScroll1.Minimum Then
				idx = idx - 1
				HScroll1.Value = idx
			End If
		End If
		' Called even when the step was clamped, so the current record is reloaded at either end.
		Call HScroll1_Change(idx)
	End Sub
	Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
		Dim ret As Integer
		Dim bmapfpath As String
		If imagsw = 1 Then
			Form8.DefInstance.Visible = False
			imagsw = 0
		End If
		' Closes without calling CapEditSave, unlike Command9. It then clears the image state,
		' deletes the temporary bitmap and re-enables the buttons.
		If caplibsw = 1 Then
			ret = CapEditClose()
			caplibsw = 0
			If Not (Image1.Image Is Nothing) Then
				Image1.Image.Dispose
				Image1.Image = Nothing
			End If
			If imagsw = 1 Then
				Form8.DefInstance.Visible = False
			End If
		End If
		imgfsw = 0
		bmapfpath = tempdir & bmapfnm
		Call File.Delete(bmapfpath)
		Call boutonenable(1)
	End Sub
	Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
		Dim idx As Integer
		Dim ret As Integer
		Dim bmapfpath As String
		Dim retstr As String
		' Overwrites the record at the current scroll position with the image, after the same
		' format checks used by Command11. The count and the display are left unchanged.
		bmapfpath = tempdir & bmapfnm
		ret = capwhget(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像データが作成出来ません")
			Exit Sub
		End If
		ret = capbmtfno(capwbfmt.biWidth, capwbfmt.biHeight)
		If ret <> 1 And ret <> 2 And ret <> 3 Then
			Call MsgBox("画像Formatが異常です")
			Exit Sub
		End If
		idx = HScroll1.Value
		ret = CapEditSetJpgRec(idx, bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像データが作成出来ません")
			Exit Sub
		End If
	End Sub
	Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
		Dim strdat As String
		Dim ret As Integer
		Dim bmapfpath As String
		Dim retstr As String
		If Image1.Image Is Nothing Then
			Call MsgBox("画像データが有りません")
			Exit Sub
		End If
		bmapfpath = tempdir & bmapfnm
		ret = capwhget(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像Formatを読み込み出来ません")
			Exit Sub
		End If
		ret = capbmtfno(capwbfmt.biWidth, capwbfmt.biHeight)
		' When the image's format number already equals capbfmt, only the size is shown. Str adds
		' a leading space, so a width of 320 shows as 320 and a width of 64 shows as " 64".
		If ret = capbfmt Then
			strdat = VB.Right("   " & Str(capwbfmt.biWidth), 3) & "*" & VB.Right("   " & Str(capwbfmt.biHeight), 3)
			Text9.Text = strdat
			Exit Sub
		End If
		' Converts the temporary bitmap to capbfmt with bit count 0 and no date text, then reloads
		' Image1 from the result.
		ret = Get_bmtfile(Text10.Handle.ToInt32, bmapfpath, capbfmt, 0, "")
		If ret <> 0 Then
			Call MsgBox("画像Format 変換エラー発生")
			Exit Sub
		End If
		Image1.Image.Dispose
		Image1.Image = Nothing
		hstrm = New System.IO.FileStream(bmapfpath, IO.FileMode.Open)
		Image1.Image = System.Drawing.Image.FromStream(hstrm)
		hstrm.Close()
		imgfsw = 1
		If imagsw = 1 Then
			Call piccopy()
		End If
		' getbmpfmt rereads the converted file into capwbfmt so the displayed size matches the new
		' image.
		ret = getbmpfmt(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像が読み込み出来ません")
			Exit Sub
		End If
		strdat = VB.Right("   " & Str(capwbfmt.biWidth), 3) & "*" & VB.Right("   " & Str(capwbfmt.biHeight), 3)
		Text9.Text = strdat
	End Sub
	Private Sub Command17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command17.Click
		Dim idx As Integer
		Dim ret As Integer
		Dim retstr As String
		idx = HScroll1.Value
		' A value of 0 means the scrollbar is in its empty state (see Command3), and a stamp needs
		' capprgday to have been set.
		If idx = 0 Then Exit Sub
		If capprgday = "" Then Exit Sub
		ret = CapEditSetDateInf(idx, capprgday)
		If ret <> 0 Then
			Call MsgBox(capcnvfnm & "を更新出来ません")
			Exit Sub
		End If
		' Reads the header back and rebuilds the stamp in a fixed width. Adding 10000 pads the
		' value with zeros: a month of 3 gives Str(10003) = " 10003", whose last two characters
		' are "03".
		ret = CapEditGetRecInf(idx, caphedrec)
		If ret <> 0 Then Exit Sub
		retstr = ""
		retstr = retstr & VB.Right(Str(10000 + caphedrec.yy), 4) & "/"
		retstr = retstr & VB.Right(Str(10000 + caphedrec.mm), 2) & "/"
		retstr = retstr & VB.Right(Str(10000 + caphedrec.dd), 2) & " "
		retstr = retstr & VB.Right(Str(10000 + caphedrec.h), 2) & ":"
		retstr = retstr & VB.Right(Str(10000 + caphedrec.m), 2) & ":"
		retstr = retstr & VB.Right(Str(10000 + caphedrec.d), 2)
		Text11.Text = retstr
		capprgday = Text11.Text
	End Sub
	Private Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command18.Click
		Dim ret As Integer
		Dim bmapfpath As String
		Dim retstr As String
		Dim strdat As String
		Dim biBitCount As Integer
		If Image1.Image Is Nothing Then
			Call MsgBox("画像データが有りません")
			Exit Sub
		End If
		If capprgday = "" Then
			Call MsgBox("処理日が設定されていません")
			Exit Sub
		End If
		' Unlike Command16, this always converts, passing the bit count chosen in Combo5 and the
		' capprgday stamp to Get_bmtfile.
		biBitCount = combget(Combo5, Combo5.Items.Count, (Combo5.Text))
		bmapfpath = tempdir & bmapfnm
		ret = capwhget(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像Formatを読み込み出来ません")
			Exit Sub
		End If
		ret = capbmtfno(capwbfmt.biWidth, capwbfmt.biHeight)
		If ret <> 1 And ret <> 2 And ret <> 3 Then
			Call MsgBox("処理出来ない画像Formatです")
			Exit Sub
		End If
		ret = Get_bmtfile(Text10.Handle.ToInt32, bmapfpath, capbfmt, biBitCount, capprgday)
		If ret <> 0 Then
			Call MsgBox("画像Format 変換エラー発生")
			Exit Sub
		End If
		Image1.Image.Dispose
		Image1.Image = Nothing
		hstrm = New System.IO.FileStream(bmapfpath, IO.FileMode.Open)
		Image1.Image = System.Drawing.Image.FromStream(hstrm)
		hstrm.Close()
		imgfsw = 1
		If imagsw = 1 Then
			Call piccopy()
		End If
		ret = getbmpfmt(bmapfpath)
		If ret <> 0 Then
			Call MsgBox("画像が読み込み出来ません")
			Exit Sub
		End If
		strdat = VB.Right("   " & Str(capwbfmt.biWidth), 3) & "*" & VB.Right("   " & Str(capwbfmt.biHeight), 3)
		Text9.Text = strdat
	End Sub
	Private Sub Command19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command19.Click
		Dim retstr As String
		retstr = ""
		' Joins the six Combo4 fields as "a/b/c d:e:f " with a trailing space and no checks on the
		' values; this becomes the stamp used by Command17 and Command18.
		retstr = retstr & Combo4(0).Text & "/"
		retstr = retstr & Combo4(1).Text & "/"
		retstr = retstr & Combo4(2).Text & " "
		retstr = retstr & Combo4(3).Text & ":"
		retstr = retstr & Combo4(4).Text & ":"
		retstr = retstr & Combo4(5).Text & " "
		capprgday = retstr
		Text11.Text = capprgday
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim retstr As String
		Dim capfpath As String
		Dim ret As Integer
		Dim fsize As Integer
		Dim strdat As String
		Dim skn As Integer
		Dim skidx As Integer
		Dim sy As Integer
		Dim sm As Integer
		Dim ey As Integer
		Dim em As Integer
		Dim idxm As Integer
		Dim capfnmd As String
		' Combo1 and Combo2 are fixed for the search, while Combo3(0)..Combo3(1) give the range
		' passed as the fifth argument, so a reversed range is rejected.
		sy = Val(Combo1.Text)
		sm = Val(Combo2.Text)
		ey = Val(Combo3(0).Text)
		em = Val(Combo3(1).Text)
		If ey > em Then
			strdat = Combo1.Text & "/" & Combo2.Text & "/" & Combo3(0).Text & " -> " & Combo3(1).Text
			Call MsgBox(strdat & Chr(13) & Chr(10) & "日付の範囲が間違っています")
			Exit Sub
		End If
		fpmod = 0
		' Option1(0)..(4) pick source directory Text1(0)..(4). If none is checked, fpmod = 1
		' switches to the library directory in Text1(5). Command3 later uses fpmod to choose which
		' name table to read.
		If Option1(0).Checked = True Then
			selno = 0
		ElseIf Option1(1).Checked = True Then
			selno = 1
		ElseIf Option1(2).Checked = True Then
			selno = 2
		ElseIf Option1(3).Checked = True Then
			selno = 3
		ElseIf Option1(4).Checked = True Then
			selno = 4
		Else
			fpmod = 1
		End If
		If fpmod = 0 Then
			retstr = Text1(selno).Text
			capfpath = patheset(retstr)
			ret = dirchk_sb(capfpath)
			If ret = 0 Then
				Call MsgBox(capfpath & " 画像保存用デレクトリが有りません")
				Exit Sub
			End If
			capcnvfnmdir = capfpath
			List1.Items.Clear()
			flkn = 0
			' tdidx/thidx map each List1 row to its (idxm, skn) pair. Each entry is written at
			' flkn just before flkn is incremented and the row is added, so row n matches entry n.
			For skn = 0 To 800
				tdidx(skn) = 0
				thidx(skn) = 0
			Next
			For idxm = ey To em
				Call filedsp(selno, capfpath, sy, sm, idxm)
				' filedsp fills 24 slots per idxm, and a nonzero srcno marks a present file. The
				' names are kept per idxm in totsrcfnm for Command3.
				For skn = 0 To 23
					totsrcno(idxm, skn) = srcno(skn)
					totsrcfnm(idxm, skn) = srcfnm(skn)
					If srcno(skn) = 0 Then
					Else
						tdidx(flkn) = idxm
						thidx(flkn) = skn
						fsize = FileLen(capfpath & srcfnm(skn))
						flkn = flkn + 1
						' The size is shown in thousands of bytes, right-aligned to 8 columns:
						' 123456 bytes shows as 123 KB.
						capfnmd = VB.Right("        " & Str(Fix(fsize / 1000)), 8) & " KB"
						strdat = VB.Right("   " & Str(flkn), 3) & " " & srcfnm(skn) & capfnmd
						List1.Items.Add(strdat)
					End If
				Next
			Next
			Text3.Text = Str(flkn) & " 件"
		Else
			retstr = Text1(5).Text
			capfpath = patheset(retstr)
			ret = dirchk_sb(capfpath)
			If ret = 0 Then
				Call MsgBox(capfpath & " 画像集計用デレクトリが有りません")
				Exit Sub
			End If
			capcnvfnmdir = capfpath
			List1.Items.Clear()
			flkn = 0
			For skn = 0 To 700
				tdidx(skn) = 0
				thidx(skn) = 0
			Next
			For idxm = ey To em
				' The library has five slots per idxm, filled by libdsp; libno = 1 marks a present
				' file.
				For skn = 0 To 4
					Call libdsp(capfpath, skn, sy, sm, idxm)
					If libno(idxm, skn) = 1 Then
						tdidx(flkn) = idxm
						thidx(flkn) = skn
						fsize = FileLen(capfpath & libfnm(idxm, skn))
						flkn = flkn + 1
						capfnmd = VB.Right("        " & Str(Fix(fsize / 1000)), 8) & " KB"
						strdat = VB.Right("   " & Str(flkn), 3) & " " & libfnm(idxm, skn) & capfnmd
						List1.Items.Add(strdat)
					End If
				Next
			Next
			Text3.Text = Str(flkn) & " 件"
		End If
		Text4.Text = capcnvfnmdir
	End Sub
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim idx As Integer
		Dim ret As Integer
		Dim retstr As String
		Dim skn As Integer
		Dim skidx As Integer
		Dim sy As Integer
		Dim sm As Integer
		Dim srchsw As Integer
		Dim capfnmd As String
		Dim bmapfpath As String
		Dim strdat As String
		If List1.Items.Count = 0 Then
			Call MsgBox("編集するファイルが有りません")
			Exit Sub
		End If
		srchsw = 0
		' Only the first selected row is used, and its index goes through tdidx/thidx to the file
		' name. This relies on List1 being unchanged since Command2.
		For idx = 0 To List1.Items.Count - 1
			If List1.GetSelected(idx) = True Then
				sm = tdidx(idx)
				skn = thidx(idx)
				If fpmod = 0 Then
					capcnvfnm = totsrcfnm(sm, skn)
				Else
					capcnvfnm = libfnm(sm, skn)
				End If
				srchsw = 1
				Exit For
			End If
		Next
		If srchsw = 0 Then
			Call MsgBox("編集するファイルを選択して下さい")
			Exit Sub
		End If
		Text5.Text = capcnvfnm
		' capcnvfnmdir comes from the last Command2 listing. If opening fails, the file is closed
		' again without a message.
		ret = CapEditOpen(capcnvfnmdir, capcnvfnm)
		If ret <> 0 Then
			ret = CapEditClose()
			Exit Sub
		End If
		imagsw = 0
		capprgday = ""
		Call boutonenable(0)
		caplibsw = 1
		caplibkn = CapEditGetInf()
		Text6.Text = Str(caplibkn) & " 件"
		If caplibkn > 0 Then
			HScroll1.Maximum = caplibkn + HScroll1.LargeChange - 1
			HScroll1.Minimum = 1
			HScroll1.Value = 1
			' Loads record 1 through capfget, then bmpfset writes it to the temporary bitmap,
			' which is read into Image1. If extraction fails, the file is closed and the buttons
			' are re-enabled.
			ret = capfget(1)
			If ret = 0 Then
				bmapfpath = tempdir & bmapfnm
				Call bmpfset(bmapfpath, Text10.Text)
				fstrm = New System.IO.FileStream(bmapfpath, IO.FileMode.Open, IO.FileAccess.Read)
				Image1.Image = System.Drawing.Image.FromStream(fstrm)
				fstrm.Close()
				If imagsw = 1 Then
					Call piccopy()
				End If
			Else
				ret = CapEditClose()
				caplibsw = 0
				Call boutonenable(1)
			End If
		Else
			Image1.Image = Nothing
			If imagsw = 1 Then
				Form8.DefInstance.Visible = False
			End If
			Call dataoff(0)
			' For an empty file the range becomes 0..LargeChange-1 with Value 0, so 0 is the only
			' reachable value; other handlers treat 0 as having no record.
			HScroll1.Maximum = 0 + HScroll1.LargeChange - 1
			HScroll1.Minimum = 0
			HScroll1.Value = 0
		End If
	End Sub
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		DefInstance.Close()
	End Sub
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		If Image1.Image Is Nothing Then
			Call MsgBox("画像データが有りません")
			Exit Sub
		End If
		' Places an empty DataObject first, then the current image.
		Clipboard.SetDataObject(New System.Windows.Forms.DataObject)
		Clipboard.SetDataObject(Image1.Image)
	End Sub
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim bmapfpath As String
		Dim ret As Integer
		Dim strdat As String
		Dim bmtfpath As String
		Dim obj As IDataObject = Clipboard.GetDataObject
		' The pasted bitmap passes through vbnetedttmp.bmp and bmpfset into the temporary bitmap
		' before display. Only Image1 changes; Command11 or Command15 must store it in the file.
		If obj.GetDataPresent(DataFormats.Bitmap) = True Then
			bmtfpath = tempdir & "vbnetedttmp.bmp"
			Call File.Delete(bmtfpath)
			Dim retimg As Image
			retimg = CType(obj.GetData(DataFormats.Bitmap, True), Image)
			PictureBox1.Image = retimg
			Call PictureBox1.Image.Save(bmtfpath)
			Call PictureBox1.Image.Dispose()
			PictureBox1.Image = Nothing

			bmapfpath = tempdir & bmapfnm
			Call bmpfset(bmapfpath, bmtfpath)

			fstrm = New System.IO.FileStream(bmapfpath, IO.FileMode.Open, IO.FileAccess.Read)
			Image1.Image = System.Drawing.Image.FromStream(fstrm)
			fstrm.Close()
			Call File.Delete(bmtfpath)

			ret = getbmpfmt(bmapfpath)
			If ret <> 0 Then
				Call MsgBox("画像が読み込み出来ません")
				Exit Sub
			End If
			strdat = VB.Right("   " & Str(capwbfmt.biWidth), 3) & "*" & VB.Right("   " & Str(capwbfmt.biHeight), 3)
			Text9.Text = strdat
		Else
			Call MsgBox("クリップボードに画像が有りません")
		End If
	End Sub
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Dim ret As Integer
		Dim bmapfpath As String
		Dim idx As Integer
		idx = HScroll1.Value
		' Deletes the record at the current position. If none remain, the display and the record
		' fields are cleared.
		ret = CapEditDelJpgRec(idx)
		If ret <> 0 Then
			Call MsgBox("画像を削除出来ません")
			Exit Sub
		End If
		caplibkn = CapEditGetInf()
		If caplibkn = 0 Then
			If Not (Image1.Image Is Nothing) Then
				Image1.Image.Dispose
				Image1.Image = Nothing
			End If
			If imagsw = 1 Then
				Form8.DefInstance.Visible = False
			End If
			Call dataoff(0)
			Text6.Text = Str(caplibkn) & " 件"
			Text7.Text = ""
			Text8.Text = ""
			Exit Sub
		End If
		Text6.Text = Str(caplibkn) & " 件"
		HScroll1.Maximum = caplibkn + HScroll1.LargeChange - 1
		' Moves back one record when possible. After deleting record 1 of 3, the count is 2 and
		' record 1, formerly record 2, is reloaded through the else branch.
		If idx > 1 Then
			idx = idx - 1
			HScroll1.Value = idx
			Call HScroll1_Change(idx)
		Else
			ret = capfget(idx)
			If ret = 0 Then
				bmapfpath = tempdir & bmapfnm
				' The old temporary bitmap is removed before bmpfset rewrites it from the
				' extracted record.
				Call File.Delete(bmapfpath)
				Call bmpfset(bmapfpath, Text10.Text)
				fstrm = New System.IO.FileStream(bmapfpath, IO.FileMode.Open, IO.FileAccess.Read)
				Image1.Image = System.Drawing.Image.FromStream(fstrm)
				fstrm.Close()
				If imagsw = 1 Then
					Call piccopy()
				End If
			End If
		End If
	End Sub
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		Dim skn As Integer
		' Copies the five source directories and the library directory into capjdir and capldir,
		' then calls inifset.
		For skn = 0 To 4
			capjdir(skn) = Text1(skn).Text
		Next
		capldir = Text1(5).Text
		Call inifset()
	End Sub
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		Dim ret As Integer
		Dim bmapfpath As String
		If imagsw = 1 Then
			Form8.DefInstance.Visible = False
			imagsw = 0
		End If
		If caplibsw = 1 Then
			' Saves to the directory and name chosen in Command3. A failed save only shows a
			' message, and the file is still closed and the same cleanup as Command14 follows.
			ret = CapEditSave(capcnvfnmdir, capcnvfnm)
			If ret <> 0 Then Call MsgBox(capcnvfnm & "を保存出来ませんでした。")
			ret = CapEditClose()
			caplibsw = 0
			If Not (Image1.Image Is Nothing) Then
				Image1.Image.Dispose
				Image1.Image = Nothing
			End If
			If imagsw = 1 Then
				Form8.DefInstance.Visible = False
			End If
		End If
		imgfsw = 0
		bmapfpath = tempdir & bmapfnm
		Call File.Delete(bmapfpath)
		Call boutonenable(1)
	End Sub
End Class
