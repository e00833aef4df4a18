' Tiles the frames chosen in dbgflg across the primary screen as 4:3 pictures with no window
' caption, saves per-frame settings to ini files, passes scroll-bar releases to their change
' handlers, and runs a loop that turns event codes into display updates. ZoomUp_Click records the
' current form, frame, picture, text box and label geometry and the window style only when fmzom
' is 0. It then sets fmzom to 2, so a second call is refused until other code changes fmzom.
' inifwrt and inifilewrt write the same dbgflg, colour and path arrays through file number 1, one
' comma-delimited line per frame. DirChkSub keeps polling Dir_Chg_mEvnt and uses Invoke to run the
' matching dirchg routine on the form's thread.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' zdsp receives, in ascending order, the indexes 0–5 whose dbgflg is 1, and zfrm counts them.
	''' The layout depends on that count: 1 frame fills the screen, 2 sit side by side, 3 and 4 fill
	''' a 2×2 grid row by row, and 5 and 6 fill a 3×2 grid. Each picture is fitted to 4:3 inside its
	''' cell, and then its frame is shrunk around it.
	''' </summary>
	Sub ZoomUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZoomUp.Click
		Dim zfrm As Integer
		Dim dsp As Integer
		Dim wid As Integer
		Dim hit As Integer
		Dim txh As Integer
		Dim zdsp(6) As Integer

		Dim bc As Integer
		
		Dim lwsout As Integer
		Dim lhsout As Integer
		
		' Any failing statement is skipped and execution continues with the next one, so an error
		' partway through leaves the layout partly applied and shows no message.
		On Error Resume Next
		msgdisp("4:3 Start")
		zfrm = 0
		bc = 0
		dsp = 0
		For dsp = 0 To 5
			If dbgflg(dsp) = 1 Then
				zdsp(zfrm) = dsp
				zfrm = zfrm + 1
			End If
		Next 
		If zfrm = 0 Then
			msgdisp("表示フレームが有りません")
			Exit Sub
		End If
		' A value of 2 means this layout is already active. Refusing here keeps the snapshot below
		' from being overwritten with full-screen geometry.
		If fmzom = 2 Then
			msgdisp("4:3は無効です")
			Exit Sub
		End If
		
		' The snapshot is taken only from state 0. From any other state the geometry saved earlier
		' is kept.
		If fmzom = 0 Then
			fmwsv = Form1.DefInstance.Width
			fmhsv = Form1.DefInstance.Height
			fmxsv = Form1.DefInstance.Left
			fmysv = Form1.DefInstance.Top
			' This loop runs over all six frames, shown or not, and hides every per-frame control
			' except the frame itself, picture, txt1arry and lbl1arry.
			For dsp = 0 To 5
				frmxy(dsp, 0) = frm1arry(dsp).Top
				frmxy(dsp, 1) = frm1arry(dsp).Left
				frmxy(dsp, 2) = frm1arry(dsp).Width
				frmxy(dsp, 3) = frm1arry(dsp).Height
				txtwsv(dsp) = txt1arry(dsp).Width
				Commnd1arry(dsp).Visible = False
				Commnd2arry(dsp).Visible = False
				Commnd3arry(dsp).Visible = False
				lbl1arry(dsp).Visible = False
				lbl2arry(dsp).Visible = False
				lbl3arry(dsp).Visible = False
				txt2arry(dsp).Visible = False
				txt3arry(dsp).Visible = False
				check1arry(dsp).Visible = False
				lbl4arry(dsp).Visible = False
				lbl5arry(dsp).Visible = False
				lbl6arry(dsp).Visible = False
				lbl7arry(dsp).Visible = False
				lbl9arry(dsp).Visible = False
				check2arry(dsp).Visible = False
				hscr1arry(dsp).Visible = False
				hscr2arry(dsp).Visible = False
				hscr3arry(dsp).Visible = False
				vscr1arry(dsp).Visible = False
			Next 
			' Only element 0 of the picture, text box and label is recorded, so that element
			' serves as the saved size for all frames.
			picxy(0) = picarry(0).Top
			picxy(1) = picarry(0).Left
			picxy(2) = picarry(0).Width
			picxy(3) = picarry(0).Height
			txtsvdt(0) = txt1arry(0).Top
			txtsvdt(1) = txt1arry(0).Left
			txtsvdt(2) = txt1arry(0).Width
			txtsvdt(3) = txt1arry(0).Height
			lblsvdt(0) = lbl1arry(0).Top
			lblsvdt(1) = lbl1arry(0).Left
			lblsvdt(2) = lbl1arry(0).Width
			lblsvdt(3) = lbl1arry(0).Height
			
			' The style read here is the base from which the caption bits are removed below.
			owndstyle = GetWindowLongA(Form1.DefInstance.Handle.ToInt32, GWL_STYLE)
			
		End If
		
		'Visible=False
		For dsp = 0 To 5
			' Frames that are not selected are hidden. Selected frames keep their current
			' visibility.
			If dbgflg(dsp) = 0 Then
				frm1arry(dsp).Visible = False
			End If
		Next 
		Dim setdstyle As Integer
		Dim ow As Integer
		
		Dim nofrmy As Integer
		Dim nofrmx As Integer
		Dim wdkoho As Integer
		Dim hdkoho As Integer
		Dim tskbx As Integer
		Dim tskby As Integer
		Dim tskwx As Integer
		Dim tskwy As Integer
		
		Dim wsout As Integer
		Dim hsout As Integer
		
		nofrmy = GetSystemMetrics(SM_CYSCREEN) '&H1
		nofrmx = GetSystemMetrics(SM_CXSCREEN) '&H0
		
		' The ratio of .NET screen bounds to the GetSystemMetrics screen size is stored in an
		' Integer, so it is rounded. When both report 1920 it is 1, and the metrics below pass
		' through unchanged.
		hdkoho = Screen.PrimaryScreen.Bounds.Height / nofrmy
		wdkoho = Screen.PrimaryScreen.Bounds.Width / nofrmx
		' tskbx, the menu-bar height, is kept free at the bottom. tskwx and tskwy, the border
		' sizes, serve as margins between pictures and frame edges.
		tskbx = GetSystemMetrics(SM_CYMENU) * hdkoho
		tskby = GetSystemMetrics(SM_CYCAPTION) * hdkoho
		tskwx = GetSystemMetrics(SM_CXBORDER) * hdkoho
		tskwy = GetSystemMetrics(SM_CYBORDER) * hdkoho
		
		wsout = Screen.PrimaryScreen.Bounds.Width
		hsout = Screen.PrimaryScreen.Bounds.Height - tskbx
		Form1.DefInstance.Left = 0
		Form1.DefInstance.Top = 0
		Form1.DefInstance.Width = wsout
		Form1.DefInstance.Height = hsout
		' From here on the form counts as zoomed. Only ZoomUp is disabled, so the other three
		' modes can be reached next.
		fmzom = 2
		Full.Enabled = True
		ZoomUp.Enabled = False
		Normal.Enabled = True
		Auto_Renamed.Enabled = True
		
		' The form is hidden while its style changes and shown again afterwards, so the caption
		' removal takes effect on a window that is being redisplayed.
		Form1.DefInstance.Visible = False
		' Clears only the WS_CAPTION bits and keeps every other bit of the saved style.
		setdstyle = owndstyle And Not WS_CAPTION
		ow = SetWindowLongA(Form1.DefInstance.Handle.ToInt32, GWL_STYLE, setdstyle)
		
		Form1.DefInstance.Visible = True

		Dim yf As Integer
		Dim yfm3 As Integer

		' hsout already excludes tskbx, and hit subtracts it once more. For example, hsout 1040
		' with tskbx 20 gives hit 1020.
		If zfrm = 1 Then
			wid = wsout
			hit = hsout - tskbx
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid
			frm1arry(dsp).Height = hit
			txh = txt1arry(dsp).Height
			picarry(dsp).Top = txh
			picarry(dsp).Left = tskwx
			picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
			' yf is the 4:3 height for the full picture width. For example, width 1200 gives 900.
			' If yf fits, the frame height shrinks to the picture plus the text row and two
			' borders.
			yf = picarry(dsp).Width * 0.75
			yfm3 = frm1arry(dsp).Height - txh - tskwy
			If yf < yfm3 Then
				picarry(dsp).Height = yf
				frm1arry(dsp).Height = picarry(dsp).Height + txh + (tskwy * 2)
			Else
				' Height-limited case: with yfm3 800 the width becomes 800 × 1.333 = 1066.4,
				' stored as 1066. The frame narrows to 1066 + 2·tskwx, and half of the width left
				' over is used as the left offset, which centres the frame.
				picarry(dsp).Height = yfm3
				picarry(dsp).Width = yfm3 * 1.333
				lwsout = picarry(dsp).Width + tskwx + tskwx
				lhsout = frm1arry(dsp).Width - lwsout
				frm1arry(dsp).Width = lwsout
				If lhsout > 0 Then
					frm1arry(dsp).Left = lhsout / 2
				End If
			End If
			picarry(dsp).Refresh()
		ElseIf zfrm = 2 Then
			' Each cell is half the screen in each direction. Frames are one border smaller than
			' their cell, which leaves a gap between neighbours.
			wid = wsout / 2
			hit = (hsout - tskbx) / 2
			
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(1)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			For bc = 0 To 1
				dsp = zdsp(bc)
				txh = txt1arry(dsp).Height
				picarry(dsp).Top = txh
				picarry(dsp).Left = tskwx
				picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
				
				yf = picarry(dsp).Width * 0.75
				yfm3 = frm1arry(dsp).Height - txh - tskwy
				If yf < yfm3 Then
					picarry(dsp).Height = yf
					frm1arry(dsp).Height = picarry(dsp).Height + txh + (tskwy * 2)
				Else
					picarry(dsp).Height = yfm3
					picarry(dsp).Width = yfm3 * 1.333
					' Left-column frames move right by the width removed, less one border, so they
					' end up next to the centre line. Frame width 600 with picture 500 gives Left
					' 100 − tskwx and Width 500. Right-column frames keep their Left and shrink to
					' picture + tskwx.
					If bc = 0 Then
						lwsout = frm1arry(dsp).Width - picarry(dsp).Width
						frm1arry(dsp).Left = lwsout - tskwx
						frm1arry(dsp).Width = frm1arry(dsp).Width - lwsout
					Else
						frm1arry(dsp).Width = picarry(dsp).Width + tskwx
					End If
				End If
				picarry(dsp).Refresh()
			Next 
		ElseIf zfrm = 3 Then
			wid = wsout / 2
			hit = (hsout - tskbx) / 2
			
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(1)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(2)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			For bc = 0 To 2
				dsp = zdsp(bc)
				txh = txt1arry(dsp).Height
				picarry(dsp).Top = txh
				picarry(dsp).Left = tskwx
				picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
				
				yf = picarry(dsp).Width * 0.75
				yfm3 = frm1arry(dsp).Height - txh - tskwy
				If yf < yfm3 Then
					picarry(dsp).Height = yf
					frm1arry(dsp).Height = picarry(dsp).Height + txh + (tskwy * 2)
				Else
					picarry(dsp).Height = yfm3
					picarry(dsp).Width = yfm3 * 1.333
					If bc = 0 Or bc = 2 Then
						lwsout = frm1arry(dsp).Width - picarry(dsp).Width
						frm1arry(dsp).Left = lwsout - tskwx
						frm1arry(dsp).Width = frm1arry(dsp).Width - lwsout
					Else
						frm1arry(dsp).Width = picarry(dsp).Width + tskwx
					End If
				End If
				picarry(dsp).Refresh()
			Next 
		ElseIf zfrm = 4 Then
			wid = wsout / 2
			hit = (hsout - tskbx) / 2
			
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(1)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(2)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(3)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			For bc = 0 To 3
				dsp = zdsp(bc)
				txh = txt1arry(dsp).Height
				picarry(dsp).Top = txh
				picarry(dsp).Left = tskwx
				picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
				
				yf = picarry(dsp).Width * 0.75
				yfm3 = frm1arry(dsp).Height - txh - tskwy
				If yf < yfm3 Then
					picarry(dsp).Height = yf
					frm1arry(dsp).Height = picarry(dsp).Height + txh + (tskwy * 2)
				Else
					picarry(dsp).Height = yfm3
					picarry(dsp).Width = yfm3 * 1.333
					If bc = 0 Or bc = 2 Then
						lwsout = frm1arry(dsp).Width - picarry(dsp).Width
						frm1arry(dsp).Left = lwsout - tskwx
						frm1arry(dsp).Width = frm1arry(dsp).Width - lwsout
					Else
						frm1arry(dsp).Width = picarry(dsp).Width + tskwx
					End If
				End If
				picarry(dsp).Refresh()
			Next 
		ElseIf zfrm = 5 Then
			' Cells are one third of the screen width, rounded. For example, 1366 / 3 = 455.33
			' becomes 455. The fourth and fifth frames fill the first two cells of the bottom row.
			wid = wsout / 3
			hit = (hsout - tskbx) / 2
			
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(1)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(2)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid + wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(3)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(4)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			For bc = 0 To 4
				dsp = zdsp(bc)
				txh = txt1arry(dsp).Height
				picarry(dsp).Top = txh
				picarry(dsp).Left = tskwx
				picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
				
				yf = picarry(dsp).Width * 0.75
				yfm3 = frm1arry(dsp).Height - txh - tskwy
				If yf < yfm3 Then
					picarry(dsp).Height = yf
				Else
					picarry(dsp).Height = yfm3
					picarry(dsp).Width = yfm3 * 1.333
				End If
				' Top-row frames get a new Top equal to their old height minus the new height, so
				' their bottom edge stays at hit − tskwy next to the middle line. Bottom-row
				' frames keep Top = hit. In this 3×2 layout the frame widths are not trimmed.
				If bc = 0 Or bc = 1 Or bc = 2 Then
					lwsout = picarry(dsp).Height + txh + tskwy + tskwy
					lhsout = frm1arry(dsp).Height - lwsout
					frm1arry(dsp).Top = lhsout
					frm1arry(dsp).Height = lwsout
				Else
					lwsout = picarry(dsp).Height + txh + tskwy + tskwy
					frm1arry(dsp).Height = lwsout
				End If
				picarry(dsp).Refresh()
			Next 
		Else
			wid = wsout / 3
			hit = (hsout - tskbx) / 2
			
			dsp = zdsp(0)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(1)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(2)
			frm1arry(dsp).Top = 0
			frm1arry(dsp).Left = wid + wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(3)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = 0
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(4)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			dsp = zdsp(5)
			frm1arry(dsp).Top = hit
			frm1arry(dsp).Left = wid + wid
			frm1arry(dsp).Width = wid - tskwx
			frm1arry(dsp).Height = hit - tskwy
			
			For bc = 0 To 5
				dsp = zdsp(bc)
				txh = txt1arry(dsp).Height
				picarry(dsp).Top = txh
				picarry(dsp).Left = tskwx
				picarry(dsp).Width = frm1arry(dsp).Width - tskwx - tskwx
				
				yf = picarry(dsp).Width * 0.75
				yfm3 = frm1arry(dsp).Height - txh - tskwy
				If yf < yfm3 Then
					picarry(dsp).Height = yf
				Else
					picarry(dsp).Height = yfm3
					picarry(dsp).Width = yfm3 * 1.333
				End If
				If bc = 0 Or bc = 1 Or bc = 2 Then
					lwsout = picarry(dsp).Height + txh + tskwy + tskwy
					lhsout = frm1arry(dsp).Height - lwsout
					frm1arry(dsp).Top = lhsout
					frm1arry(dsp).Height = lwsout
				Else
					lwsout = picarry(dsp).Height + txh + tskwy + tskwy
					frm1arry(dsp).Height = lwsout
				End If
				picarry(dsp).Refresh()
			Next 
		End If
		
		' The loop bound is evaluated once, on entry, so reusing zfrm as the frame index inside
		' the loop does not change how many frames are processed.
		For dsp = 0 To zfrm - 1
			zfrm = zdsp(dsp)
			lbl1arry(zfrm).Top = 0
			' The label and text box share the top row above the picture. The text box takes
			' whatever picture width the label leaves over.
			lbl1arry(zfrm).Left = picarry(zfrm).Left
			lbl1arry(zfrm).Height = txt1arry(zfrm).Height
			lbl1arry(zfrm).Visible = True
			txt1arry(zfrm).Top = 0
			txt1arry(zfrm).Left = picarry(zfrm).Left + lbl1arry(zfrm).Width
			txt1arry(zfrm).Width = picarry(zfrm).Width - lbl1arry(zfrm).Width
			txt1arry(zfrm).Text = at_hed(zfrm)
			' txtbksv holds OLE colour values, which FromOle converts back to a Color.
			txt1arry(zfrm).BackColor = ColorTranslator.FromOle(txtbksv(zfrm))
		Next 
		Form1.DefInstance.Visible = True
		Form1.DefInstance.Refresh()
		msgdisp("4:3 End")
	End Sub
	
	''' <summary>
	''' Asks for confirmation, then overwrites vbnetdsp.ini in Mydir. It writes a header line, one
	''' line for each of the six frames, and a final line holding crtmode and svpath.
	''' </summary>
	Private Sub inifwrt()
		Dim wkih As String
		Dim wkim As String
		Dim wkii As String
		Dim wkib As String
		Dim wkir As String
		Dim wkig As String
		Dim wkip As String
		Dim wkis As String
		Dim msg As String
		Dim answer As Short
		Dim kki As Integer
		
		' Any failure while opening or writing jumps to the handler, which closes file number 1
		' and reports the file name in both the status display and a message box.
		On Error GoTo ErrorHandler
		
		msg = "vbnetdsp.iniを保存しますか"
		answer = MsgBox(msg, MsgBoxStyle.YesNo)
		If answer = MsgBoxResult.No Then
			msgdisp("vbnetdsp.iniの保存を取り消しました。")
			Exit Sub
		End If
		ChDir(Mydir)
		' Output mode creates the file or truncates an existing one, so all earlier contents are
		' replaced.
		FileOpen(1, Mydir & "vbnetdsp.ini", OpenMode.Output, OpenAccess.Default)
		WriteLine(1, "VBNETDSP V4.0")
		For kki = 0 To 5
			wkih = dbgflg(kki)
			' Only the last one or two digits are kept. brtval 123 becomes "23", 5 stays "5", and
			' at_run 12 is written as "2".
			wkim = Strings.Right(at_run(kki).ToString("#0"), 1)
			wkii = Strings.Right(at_wrt(kki).ToString("#0"), 1)
			wkib = Strings.Right(colmode(kki).ToString("#0"), 1)
			wkir = Strings.Right(brtval(kki).ToString("#0"), 2)
			wkig = Strings.Right(redval(kki).ToString("#0"), 2)
			wkip = Strings.Right(greval(kki).ToString("#0"), 2)
			wkis = Strings.Right(breval(kki).ToString("#0"), 2)
			' WriteLine separates the fields with commas and puts quotes around string values,
			' path included.
			WriteLine(1, wkih, wkim, wkii, wkib, wkir, wkig, wkip, wkis, path(kki))
		Next kki
		' Str(100 + crtmode) with crtmode 3 gives " 103", and its last character "3" is written.
		' crtmode 12 would be written as "2".
		wkih = Strings.Right("00" & Str(100 + crtmode), 1)
		WriteLine(1, wkih, svpath)
		
		FileClose(1)
		Exit Sub
ErrorHandler: 
		FileClose(1)
		msgdisp(Mydir & "vbnetdsp.iniを保存出来ませんでした")
		MsgBox(Mydir & "vbnetdsp.iniを保存出来ませんでした")
		
	End Sub
	
	''' <summary>
	''' Works like inifwrt, but the file name is chosen by uno. For example, uno 3 gives Str(13) = "
	''' 13", so the file is vbnetctl3.ini. Only the last digit counts, so uno 13 also selects
	''' vbnetctl3.ini. Each frame line adds at_hedsv, and the last line adds autchk.
	''' </summary>
	Private Sub inifilewrt(ByRef uno As Integer)
		Dim wkih As String
		Dim wkim As String
		Dim wkii As String
		Dim wkib As String
		Dim wkir As String
		Dim wkig As String
		Dim wkip As String
		Dim wkis As String
		Dim msg As String
		Dim answer As Short
		Dim kki As Integer
		Dim iniflnam As String
		
		On Error GoTo ErrorHandler
		
		iniflnam = "vbnetctl" & Strings.Right(Str(10 + uno), 1) & ".ini"
		
		msg = iniflnam & "を保存しますか"
		answer = MsgBox(msg, MsgBoxStyle.YesNo)
		If answer = MsgBoxResult.No Then
			msgdisp(iniflnam & "の保存を取り消しました。")
			Exit Sub
		End If
		ChDir(Mydir)
		FileOpen(1, Mydir & iniflnam, OpenMode.Output, OpenAccess.Default)
		WriteLine(1, "VBNETDSP V4.0")
		For kki = 0 To 5
			wkih = dbgflg(kki)
			wkim = Strings.Right(at_run(kki).ToString("#0"), 1)
			wkii = Strings.Right(at_wrt(kki).ToString("#0"), 1)
			wkib = Strings.Right(colmode(kki).ToString("#0"), 1)
			wkir = Strings.Right(brtval(kki).ToString("#0"), 2)
			wkig = Strings.Right(redval(kki).ToString("#0"), 2)
			wkip = Strings.Right(greval(kki).ToString("#0"), 2)
			wkis = Strings.Right(breval(kki).ToString("#0"), 2)
			WriteLine(1, wkih, wkim, wkii, wkib, wkir, wkig, wkip, wkis, path(kki), at_hedsv(kki))
		Next kki
		wkih = Strings.Right("00" & Str(100 + crtmode), 1)
		' autchk is reduced to its last digit in the same way as crtmode.
		wkim = Strings.Right("00" & Str(100 + autchk), 1)
		WriteLine(1, wkih, wkim, svpath)
		
		FileClose(1)
		Exit Sub

ErrorHandler: 
		
		FileClose(1)
		msgdisp(Mydir & iniflnam & "を保存出来ませんでした")
		MsgBox(Mydir & iniflnam & "を保存出来ませんでした")
		
	End Sub
	
	
	''' <summary>
	''' Finds which control in hscr1arry raised the event by comparing references. If none matches,
	''' index keeps its default of 0.
	''' </summary>
	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs)
		Dim index As Integer
		Dim unt As Integer
		For unt = 0 To UBound(hscr1arry)
			If eventSender Is hscr1arry(unt) Then
				index = unt
				Exit For
			End If
		Next unt
		' Only the EndScroll event forwards NewValue, so HScroll1_Change runs once per completed
		' scroll, not for every intermediate position while dragging.
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				HScroll1_Change(index, eventArgs.NewValue)
		End Select
	End Sub
	
	''' <summary>
	''' Uses the same sender lookup and EndScroll filter as HScroll1_Scroll, for hscr2arry and
	''' HScroll2_Change.
	''' </summary>
	Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs)
		Dim index As Integer
		Dim unt As Integer
		For unt = 0 To UBound(hscr2arry)
			If eventSender Is hscr2arry(unt) Then
				index = unt
				Exit For
			End If
		Next unt
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				HScroll2_Change(index, eventArgs.NewValue)
		End Select
	End Sub
	
	''' <summary>
	''' Uses the same sender lookup and EndScroll filter as HScroll1_Scroll, for hscr3arry and
	''' HScroll3_Change.
	''' </summary>
	Private Sub HScroll3_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs)
		Dim index As Integer
		Dim unt As Integer
		For unt = 0 To UBound(hscr3arry)
			If eventSender Is hscr3arry(unt) Then
				index = unt
				Exit For
			End If
		Next unt
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				HScroll3_Change(index, eventArgs.NewValue)
		End Select
	End Sub
	
	''' <summary>
	''' Uses the same sender lookup and EndScroll filter, for vscr1arry and VScroll1_Change.
	''' </summary>
	Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs)
		Dim index As Integer
		Dim unt As Integer
		For unt = 0 To UBound(vscr1arry)
			If eventSender Is vscr1arry(unt) Then
				index = unt
				Exit For
			End If
		Next unt
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				VScroll1_Change(index, eventArgs.NewValue)
		End Select
	End Sub

    ''' <summary>
    ''' This parameterless delegate lets the dirchg routines be passed to Invoke.
    ''' </summary>
    Public Delegate Sub DirChg()

    ''' <summary>
    ''' Pulls codes from Dir_Chg_mEvnt one at a time until it returns 0 or a negative value. Codes
    ''' 1–6 select the dirchg routine of the same number.
    ''' </summary>
    Private Sub DirChkSub()
        Dim ddir As Integer

        '上位のDir_Chg_mEvntはTimerイベントが有ったかを通知ですのでdirchgから表示を切替えして行きます。

        ddir = 1

        ' Codes above 6 match no Case. They are skipped and polling continues, because the loop
        ' exits only on 0 or a negative value.
        Do While (ddir > 0)

            ddir = Dir_Chg_mEvnt()

            If (ddir < 0) Then
                Return
            End If


            Select Case ddir


                ' Invoke blocks until dirchg1 has run on the thread that owns the form's handle,
                ' so the next code is read only after this update has finished. Cases 2 to 6 work
                ' the same way.
                Case 1

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg1))

                Case 2

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg2))

                Case 3

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg3))


                Case 4

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg4))

                Case 5

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg5))


                Case 6

                    '   コントロール表示
                    Invoke(New DirChg(AddressOf dirchg6))


                ' A code of 0 ends the loop, just as a negative code does above.
                Case 0
                    Return

            End Select

        Loop

    End Sub


End Class
