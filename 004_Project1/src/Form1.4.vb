' Event handlers for a form that drives six numbered channels (indices 0 to 5), its menu items and
' five timers. Each channel's Label4 to Label9 click saves the label's colour, paints it yellow,
' disables it, resets one or more scrollbars to 10 and starts Timer5, which restores the colour
' one second later. Menu handlers change the form's background colour, open helper forms, or
' restore the normal layout from saved sizes and positions. Timer2 rotates a notice in the channel
' text boxes. Timer3 polls shared-map messages and closes the form on a stop message or a lapsed
' health count. Timer4 runs once to apply the auto-start settings and pick the first layout.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Matches the sender against lbl4arry to find the channel; if no element matches, z stays 0
	''' and channel 0 is used.
	''' </summary>
	Private Sub Label4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim idx As Integer
		
		For idx = 0 To UBound(lbl4arry)
			If eventSender Is lbl4arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		' From here any runtime error is skipped, so an out-of-range index or a missing control
		' does not stop the handler.
		On Error Resume Next
		' Nothing happens while colmode for the channel is 0.
		If colmode(z) = 0 Then
		Else
			
			
			' The swvpsubtn flag and the disabled label block a second press until Timer5 clears
			' both.
			If swvpsubtn(z) = 0 Then
				lbl4arry(z).Enabled = False
				' VScroll1_Change maps a scrollbar value v to brtval = 20 - v, so 10 gives 10, 0
				' gives 20 and 20 gives 0.
				vscr1arry(z).Value = 10
				swvpsubtn(z) = 1
				' The colour is stored in OLE form because Timer5 converts it back with FromOle
				' when the flash ends.
				vpsubckclrsv(z) = ColorTranslator.ToOle(lbl4arry(z).BackColor)
				lbl4arry(z).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
		End If
		
		
	End Sub
	
	''' <summary>
	''' Same flow as Label4_Click, using lbl5arry with the swvpslbtn flag and the vpslbckclrsv saved
	''' colour, and also resetting vscr1arry.
	''' </summary>
	Private Sub Label5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim idx As Integer
		
		For idx = 0 To UBound(lbl5arry)
			If eventSender Is lbl5arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		On Error Resume Next
		If colmode(z) = 0 Then
		Else
			
			
			If swvpslbtn(z) = 0 Then
				lbl5arry(z).Enabled = False
				vscr1arry(z).Value = 10
				swvpslbtn(z) = 1
				vpslbckclrsv(z) = ColorTranslator.ToOle(lbl5arry(z).BackColor)
				lbl5arry(z).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
		End If
		
		
	End Sub
	
	''' <summary>
	''' Same flow as Label4_Click, but it resets hscr1arry and uses the swredbtn flag and the
	''' redbckclrsv saved colour.
	''' </summary>
	Private Sub Label6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim idx As Integer
		
		For idx = 0 To UBound(lbl6arry)
			If eventSender Is lbl6arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		On Error Resume Next
		If colmode(z) = 0 Then
		Else
			
			
			If swredbtn(z) = 0 Then
				lbl6arry(z).Enabled = False
				hscr1arry(z).Value = 10
				swredbtn(z) = 1
				redbckclrsv(z) = ColorTranslator.ToOle(lbl6arry(z).BackColor)
				lbl6arry(z).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
		End If
		
		
	End Sub
	
	''' <summary>
	''' Same flow as Label4_Click, but it resets hscr2arry and uses the swgrebtn flag and the
	''' grebckclrsv saved colour.
	''' </summary>
	Private Sub Label7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim idx As Integer
		
		For idx = 0 To UBound(lbl7arry)
			If eventSender Is lbl7arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		On Error Resume Next
		If colmode(z) = 0 Then
		Else
			
			
			If swgrebtn(z) = 0 Then
				lbl7arry(z).Enabled = False
				hscr2arry(z).Value = 10
				swgrebtn(z) = 1
				grebckclrsv(z) = ColorTranslator.ToOle(lbl7arry(z).BackColor)
				lbl7arry(z).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
		End If
		
		
	End Sub
	
	''' <summary>
	''' Same flow as Label4_Click, but it resets hscr3arry and uses the swblebtn flag and the
	''' blebckclrsv saved colour.
	''' </summary>
	Private Sub Label8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim idx As Integer
		
		For idx = 0 To UBound(lbl8arry)
			If eventSender Is lbl8arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		On Error Resume Next
		If colmode(z) = 0 Then
		Else
			
			
			If swblebtn(z) = 0 Then
				lbl8arry(z).Enabled = False
				hscr3arry(z).Value = 10
				swblebtn(z) = 1
				blebckclrsv(z) = ColorTranslator.ToOle(lbl8arry(z).BackColor)
				lbl8arry(z).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
		End If
		
		
	End Sub
	
	''' <summary>
	''' Resets all four scrollbars of the channel to 10 at once; unlike Label4 to Label8 it does not
	''' check colmode. It uses the restswon flag, which Timer5 clears.
	''' </summary>
	Private Sub Label9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim z As Integer
		Dim nd As Integer
		Dim idx As Integer
		
		idx = 0
		For idx = 0 To UBound(lbl9arry)
			If eventSender Is lbl9arry(idx) Then
				z = idx
				Exit For
			End If
		Next idx
		On Error Resume Next
		nd = z
		If restswon(nd) = 0 Then
			vscr1arry(nd).Value = 10
			hscr1arry(nd).Value = 10
			hscr2arry(nd).Value = 10
			hscr3arry(nd).Value = 10
			restswon(nd) = 1
			restbckclrsv(z) = ColorTranslator.ToOle(lbl9arry(z).BackColor)
			lbl9arry(nd).BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
			lbl9arry(nd).Enabled = False
			Timer5.Interval = 1000 '1秒
			Timer5.Enabled = True '有効処理の場合　true
		End If
	End Sub
	
	
	''' <summary>
	''' Opening the menu has the same effect as clicking it.
	''' </summary>
	Sub menublk_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUBLK.Popup
		menublk_Click(eventSender, eventArgs)
	End Sub
	
	Sub menublk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUBLK.Click
		Form1.DefInstance.BackColor = ColorTranslator.FromOle(menubrk)
	End Sub
	
	
	Sub MenuFileExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFileExit.Popup
		MenuFileExit_Click(eventSender, eventArgs)
	End Sub
	
	Sub MenuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFileExit.Click
		Form1.DefInstance.Close()
	End Sub
	
	Sub MenuHelpIndex_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIndex.Popup
		MenuHelpIndex_Click(eventSender, eventArgs)
	End Sub
	
	Sub MenuHelpIndex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIndex.Click
		On Error Resume Next
		HelpDisp(eventSender, eventArgs, Me)
	End Sub
	
	Sub MenuHelpIni_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIni.Popup
		MenuHelpIni_Click(eventSender, eventArgs)
	End Sub
	
	Sub MenuHelpIni_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpIni.Click
		' The main form stays disabled while Form6 is shown; form6call records that Form1 opened
		' it.
		Form1.DefInstance.Enabled = False
		form6call = 1
		Form6.DefInstance.Visible = True
	End Sub
	
	
	Sub MenuHelpVer_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpVer.Popup
		MenuHelpVer_Click(eventSender, eventArgs)
	End Sub
	
	Sub MenuHelpVer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuHelpVer.Click
		Form1.DefInstance.Enabled = False
		form7call = 1
		Form7.DefInstance.Enabled = True
		Form7.DefInstance.Visible = True
	End Sub
	
	
	Sub MENULGLIST_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENULGLIST.Popup
		MENULGLIST_Click(eventSender, eventArgs)
	End Sub
	
	Sub MENULGLIST_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENULGLIST.Click
		' Places Form8 at the main form's top-left corner, then disables this menu item so the
		' list cannot be opened twice.
		Form8.DefInstance.Top = Form1.DefInstance.Top
		Form8.DefInstance.Left = Form1.DefInstance.Left
		Form8.DefInstance.Visible = True
		Form8.DefInstance.Enabled = True
		MENULGLIST.Enabled = False
	End Sub
	
	Sub MENUWH_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUWH.Popup
		MENUWH_Click(eventSender, eventArgs)
	End Sub
	
	Sub MENUWH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENUWH.Click
		Form1.DefInstance.BackColor = ColorTranslator.FromOle(menuwht)
	End Sub
	
	
	Sub MNEUDEF_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MNEUDEF.Popup
		MNEUDEF_Click(eventSender, eventArgs)
	End Sub
	
	Sub MNEUDEF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MNEUDEF.Click
		Form1.DefInstance.BackColor = ColorTranslator.FromOle(menudef)
	End Sub
	
	
	Sub Normal_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Normal.Popup
		Normal_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' The handler acts only when fmzom is nonzero, that is, when a zoomed layout is active;
	''' otherwise it only logs that Normal is not available.
	''' </summary>
	Sub Normal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Normal.Click
		Dim rcnt As Integer
		Dim rc As Integer
		On Error Resume Next
		msgdisp("Normal_Click Start")
		If fmzom = 0 Then
			msgdisp("Normal_Clickは無効です")
		Else
			' The form is hidden while the style, size and every channel control change, then
			' shown again at the end.
			Form1.DefInstance.Visible = False
			' Puts back the window style saved in owndstyle; SetWindowLongA's return value is kept
			' in rcnt but is not checked.
			rcnt = SetWindowLongA(Form1.DefInstance.Handle.ToInt32, GWL_STYLE, owndstyle)
			
			fmzom = 0
			Full.Enabled = True
			ZoomUp.Enabled = True
			Normal.Enabled = False
			Auto_Renamed.Enabled = True
			Form1.DefInstance.Width = fmwsv
			Form1.DefInstance.Height = fmhsv
			Form1.DefInstance.Left = fmxsv
			Form1.DefInstance.Top = fmysv
			' For each channel, restores the frame rectangle from frmxy(rc, 0 to 3) as Top, Left,
			' Width and Height, and the text box colour from txtbksv.
			For rc = 0 To 5
				frm1arry(rc).Visible = True
				frm1arry(rc).Top = frmxy(rc, 0)
				frm1arry(rc).Left = frmxy(rc, 1)
				frm1arry(rc).Width = frmxy(rc, 2)
				frm1arry(rc).Height = frmxy(rc, 3)
				
				txt1arry(rc).BackColor = ColorTranslator.FromOle(txtbksv(rc))
				
				' The start button is enabled only when ckstart shows the channel is not running.
				Commnd1arry(rc).Enabled = (ckstart(rc) = 0)
				Commnd1arry(rc).Visible = True
				Commnd2arry(rc).Visible = True
				Commnd3arry(rc).Visible = True
				lbl1arry(rc).Visible = True
				lbl2arry(rc).Visible = True
				lbl3arry(rc).Visible = True
				' txt2 and txt3 are shown only when txtvisw is 0, which matches the channels
				' Timer2 skips.
				If txtvisw(rc) = 0 Then
					txt2arry(rc).Visible = True
					txt3arry(rc).Visible = True
				Else
					txt2arry(rc).Visible = False
					txt3arry(rc).Visible = False
				End If
				
				check1arry(rc).Visible = True
				
				lbl4arry(rc).Visible = True
				lbl5arry(rc).Visible = True
				lbl6arry(rc).Visible = True
				lbl7arry(rc).Visible = True
				lbl9arry(rc).Visible = True
				
				check2arry(rc).Visible = True
				
				hscr1arry(rc).Visible = True
				hscr2arry(rc).Visible = True
				hscr3arry(rc).Visible = True
				vscr1arry(rc).Visible = True
				picarry(rc).Top = picxy(0)
				picarry(rc).Left = picxy(1)
				picarry(rc).Width = picxy(2)
				picarry(rc).Height = picxy(3)
				
				txt1arry(rc).Top = txtsvdt(0)
				txt1arry(rc).Left = txtsvdt(1)
				' Only the width is per channel (txtwsv); the other txt1 dimensions are shared
				' across all channels in txtsvdt.
				txt1arry(rc).Width = txtwsv(rc)
				txt1arry(rc).Height = txtsvdt(3)
				txt1arry(rc).Text = ""
				
				lbl1arry(rc).Top = lblsvdt(0)
				lbl1arry(rc).Left = lblsvdt(1)
				lbl1arry(rc).Width = lblsvdt(2)
				lbl1arry(rc).Height = lblsvdt(3)
				
			Next rc
			If Form1.DefInstance.Visible = False Then
				Form1.DefInstance.Visible = True
			End If
			Form1.DefInstance.Refresh()
			Form1.DefInstance.Visible = True
			msgdisp("Normal_Click End")
		End If
	End Sub
	
	''' <summary>
	''' Finds the channel of the clicked picture box, defaulting to 0. It shows Form2 only when the
	''' channel is started and ckthrd is 1, after dispmode and dspno are set and BitMapCopy(rw, 6)
	''' is called.
	''' </summary>
	Private Sub Picture1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim rc As Integer
		Dim rn As Integer
		Dim rw As Integer
		For rn = 0 To 5
			If eventSender Is picarry(rn) Then
				rw = rn
				Exit For
			End If
		Next rn
		On Error Resume Next
		If ckstart(rw) = 0 Then
		Else
			If ckthrd(rw) = 1 Then
				dispmode = 1
				dspno = CShort(rw)
				rc = BitMapCopy(rw, 6)
				If rc = 0 Then
				End If
				Form2.DefInstance.Visible = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Per-channel countdown that decrements tm1cnt once per tick. With tm1cnt = 3, three ticks
	''' bring it to 0 and the fourth paints lbl1 cyan and clears tm1set, so later ticks return at
	''' once.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim rw As Integer
		Dim rn As Integer
		On Error Resume Next
		For rn = 0 To 5
			If eventSender Is tim1arry(rn) Then
				rw = rn
				Exit For
			End If
		Next rn
		If ckstart(rw) = 1 Then
			If tm1set(rw) = 0 Then
				Exit Sub
			End If
			If tm1cnt(rw) > 0 Then
				tm1cnt(rw) -= 1
			Else
				lbl1arry(rw).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
				tm1set(rw) = 0
				Exit Sub
			End If
		Else
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Three-step cycle on tm2cnt: step 0 shows the first notice and waits 10 s, step 1 shows the
	''' second notice and waits 10 s, and step 2 clears the notices and waits 30 s before returning
	''' to step 0. Only channels with txtvisw = 1 are touched.
	''' </summary>
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
		Dim rc As Integer
		On Error Resume Next
		' The timer is stopped while the handler runs and restarted at the end, so the new
		' Interval applies to the next wait.
		Timer2.Enabled = False
		If tm2cnt = 0 Then
			tm2cnt = 1
			Timer2.Interval = 10000
			' In the normal layout (fmzom = 0) the notice uses lbl2 and txt1; in zoomed layouts
			' only txt1 is used.
			If fmzom = 0 Then
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						lbl2arry(rc).Text = " 【試用版】"
						txt1arry(rc).Text = ""
						lbl2arry(rc).BackColor = ColorTranslator.FromOle(RGB(0, 200, 200))
					End If
				Next rc
			Else
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						txt1arry(rc).Text = " 【試用版】"
						txt1arry(rc).BackColor = ColorTranslator.FromOle(RGB(220, 0, 0))
					End If
				Next rc
			End If
		ElseIf tm2cnt = 1 Then 
			tm2cnt = 2
			Timer2.Interval = 10000 ' 10秒
			If fmzom = 0 Then
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						lbl2arry(rc).Text = ""
						txt1arry(rc).Text = " 【御購入を御願い致します】"
						txt1arry(rc).BackColor = ColorTranslator.FromOle(RGB(0, 200, 200))
						lbl2arry(rc).BackColor = ColorTranslator.FromOle(&H8000000F)
					End If
				Next rc
			Else
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						txt1arry(rc).Text = " 【御購入を御願い致します】"
						txt1arry(rc).BackColor = ColorTranslator.FromOle(RGB(0, 250, 255))
					End If
				Next rc
			End If
		Else
			Timer2.Interval = 30000 '  30秒
			tm2cnt = 0
			If fmzom = 0 Then
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						lbl2arry(rc).Text = ""
						txt1arry(rc).Text = ""
						txt1arry(rc).BackColor = ColorTranslator.FromOle(&H80000005)
						lbl2arry(rc).BackColor = ColorTranslator.FromOle(&H8000000F)
					End If
				Next rc
			Else
				For rc = 0 To 5
					If txtvisw(rc) = 1 Then
						' In zoomed layouts the last step puts back the header text at_hed and the
						' saved colour txtbksv instead of blanking them.
						txt1arry(rc).Text = at_hed(rc)
						txt1arry(rc).BackColor = ColorTranslator.FromOle(txtbksv(rc))
					End If
				Next rc
			End If
		End If
		
		Timer2.Enabled = True
		
	End Sub
	
	''' <summary>
	''' When prgmode is 1 the timer is left disabled, so polling stops for good.
	''' </summary>
	Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
		Dim rc As Integer
		On Error Resume Next
		Timer3.Enabled = False
		If prgmode = 1 Then
		Else
			' A start message (rc = 1) seen on an earlier tick arms the health check one tick
			' later, with a count of 10.
			If time3_fsw = 1 Then
				time3_fsw = 2
				helsck = 1
				helscnt = 10
			End If
			rc = OpenMap_SetBin(3, map_no, map_cnt)
			rc = OpenMap_Recv(map_no)
			If rc >= 0 Then
				' map_rmode 0 waits for message 1 to switch to mode 1; in mode 1, message 2 closes
				' the form.
				If map_rmode = 0 Then
					If rc = 1 Then
						map_rmode = 1
						time3_fsw = 1
					End If
				ElseIf map_rmode = 1 Then
					If rc = 2 Then
						map_rmode = 0
						Form1.DefInstance.Close()
						Exit Sub
					End If
				End If
			End If
			rc = OpenMap_HelsRecv(map_no)
			If rc >= 0 Then
				If map_rmode = 1 Then
					' Each health reply (rc = 3) in mode 1 reloads the count to 10. After 10 ticks
					' without one, the count reaches 0 and the form closes.
					If rc = 3 Then
						helscnt = 10
					End If
				End If
			End If
			If helsck = 1 Then
				If helscnt = 0 Then
					map_rmode = 0
					Form1.DefInstance.Close()
					Exit Sub
				Else
					helscnt = helscnt - 1
				End If
			End If
			' The timer is restarted only on paths that do not close the form.
			Timer3.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' One-shot handler: it disables itself and never re-enables. It applies the auto-write and
	''' auto-run flags for each channel by checking the box and clicking the start button.
	''' </summary>
	Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
		Dim rcnt As Integer
		On Error Resume Next
		Timer4.Enabled = False
		For rcnt = 0 To 5
			If at_wrt(rcnt) = 1 Then
				check1arry(rcnt).CheckState = CheckState.Checked
			End If
			If at_run(rcnt) = 1 Then
				Commnd1arry(rcnt).PerformClick()
			End If
		Next rcnt
		' fmzom is set to 0 before the layout handler runs. When prgmode is 1, crtmode picks the
		' layout: 0 for Auto, 1 for none, 2 for ZoomUp, and any other value for Full. Otherwise
		' Auto is used.
		fmzom = 0
		If prgmode = 1 Then
			If crtmode = 0 Then
				Auto_Renamed_Click(Auto_Renamed, New System.EventArgs())
			ElseIf crtmode = 1 Then 
				'何もしない
			ElseIf crtmode = 2 Then 
				ZoomUp_Click(ZoomUp, New System.EventArgs())
			Else
				Full_Click(Full, New System.EventArgs())
			End If
		Else
			Auto_Renamed_Click(Auto_Renamed, New System.EventArgs())
		End If
		Form1.DefInstance.Visible = True
	End Sub
	
	''' <summary>
	''' Ends every active flash at once: for each channel and flag still set, it restores the saved
	''' colour, clears the flag and re-enables the label. The timer is restarted only when something
	''' was restored, so a tick that finds nothing leaves it off.
	''' </summary>
	Private Sub Timer5_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer5.Tick
		Dim cnt As Integer
		On Error Resume Next
		Timer5.Enabled = False
		For cnt = 0 To 5
			If restswon(cnt) = 1 Then
				lbl9arry(cnt).BackColor = ColorTranslator.FromOle(restbckclrsv(cnt))
				restswon(cnt) = 0
				lbl9arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　True 
			End If
			If swredbtn(cnt) = 1 Then
				lbl6arry(cnt).BackColor = ColorTranslator.FromOle(redbckclrsv(cnt))
				swredbtn(cnt) = 0
				lbl6arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　true
			End If
			If swgrebtn(cnt) = 1 Then
				lbl7arry(cnt).BackColor = ColorTranslator.FromOle(grebckclrsv(cnt))
				swgrebtn(cnt) = 0
				lbl7arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　True 
			End If
			If swblebtn(cnt) = 1 Then
				lbl8arry(cnt).BackColor = ColorTranslator.FromOle(blebckclrsv(cnt))
				swblebtn(cnt) = 0
				lbl8arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　True 
			End If
			If swvpsubtn(cnt) = 1 Then
				lbl4arry(cnt).BackColor = ColorTranslator.FromOle(vpsubckclrsv(cnt))
				swvpsubtn(cnt) = 0
				lbl4arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　True 
			End If
			If swvpslbtn(cnt) = 1 Then
				lbl5arry(cnt).BackColor = ColorTranslator.FromOle(vpslbckclrsv(cnt))
				swvpslbtn(cnt) = 0
				lbl5arry(cnt).Enabled = True
				Timer5.Interval = 1000 '1秒
				Timer5.Enabled = True '有効処理の場合　True 
			End If
		Next cnt
	End Sub
	
	''' <summary>
	''' Stores the inverted scrollbar value, for example a value of 3 gives brtval 17.
	''' </summary>
	Private Sub VScroll1_Change(ByRef Index As Short, ByVal newScrollValue As Integer)
		brtval(Index) = 20 - vscr1arry(Index).Value
	End Sub
	
	''' <summary>
	''' Opening the ZoomUp menu has the same effect as clicking it.
	''' </summary>
	Sub ZoomUp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZoomUp.Popup
		ZoomUp_Click(eventSender, eventArgs)
	End Sub
	
End Class
