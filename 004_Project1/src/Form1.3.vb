' Sets up and tears down the main camera window, and handles its full-screen layout and
' settings-file menu commands. On load it gathers the six per-camera copies of each control into
' index-addressed arrays and wires shared click, scroll and tick handlers to them. It binds the
' six picture panels and Form2's window to BitDisp slots 0 to 6. It then branches on prgmode: mode
' 2 opens shared memory and per-unit settings for unit map_no, and any other mode starts
' standalone. Each failure in that branch sets exeflg and form1_load_sw to 1 and returns early,
' and Form1_Closed releases the shared-map links only while exeflg is still 0. Per-camera start-up
' follows dbgflg, and dbgflg together with ckstart and ckthrd decides which cameras the close
' handler ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Imports System.Threading 'スレッドを使用するのに必要
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs once when the form loads, and builds the control arrays that the methods below index,
	''' so it must complete before any of them use the arrays.
	''' </summary>
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
		Dim w, i, j As Integer
		Dim wrk As String
		Dim ret As Integer
        Dim namei As String

        ' Each array holds the six copies of one control in camera order, so index i in any array
        ' refers to the same camera, and one shared handler is attached per array.
        Commnd1arry = New Button() {Command1_0, Command1_1, Command1_2, Command1_3, Command1_4, Command1_5}

        For Each Command1obj As Button In Commnd1arry
            AddHandler Command1obj.Click, AddressOf Command1_Click
        Next

        Commnd2arry = New Button() {Command2_0, Command2_1, Command2_2, Command2_3, Command2_4, Command2_5}

        For Each Command2obj As Button In Commnd2arry
            AddHandler Command2obj.Click, AddressOf Command2_Click
        Next


        Commnd3arry = New Button() {Command3_0, Command3_1, Command3_2, Command3_3, Command3_4, Command3_5}

        For Each Command3obj As Button In Commnd3arry
            AddHandler Command3obj.Click, AddressOf Command3_Click
        Next


        ' check1arry gets no handler here; only the Click event of the check2arry boxes is wired,
        ' to Check2_CheckStateChanged.
        check1arry = New CheckBox() {Check1_0, Check1_1, Check1_2, Check1_3, Check1_4, Check1_5}

        check2arry = New CheckBox() {Check2_0, Check2_1, Check2_2, Check2_3, Check2_4, Check2_5}
        For Each check2obj As CheckBox In check2arry
            AddHandler check2obj.Click, AddressOf Check2_CheckStateChanged
        Next


        ' The label groups 1, 2 and 3 are addressed by index but get no click handler, while
        ' groups 4 to 9 each get one.
        lbl1arry = New Label() {Label1_0, Label1_1, Label1_2, Label1_3, Label1_4, Label1_5}

        lbl2arry = New Label() {Label2_0, Label2_1, Label2_2, Label2_3, Label2_4, Label2_5}

        lbl3arry = New Label() {Label3_0, Label3_1, Label3_2, Label3_3, Label3_4, Label3_5}


        lbl4arry = New Label() {Label4_0, Label4_1, Label4_2, Label4_3, Label4_4, Label4_5}

        For Each lbl4objobj As Label In lbl4arry
            AddHandler lbl4objobj.Click, AddressOf Label4_Click
        Next


        lbl5arry = New Label() {Label5_0, Label5_1, Label5_2, Label5_3, Label5_4, Label5_5}

        For Each lbl5objobj As Label In lbl5arry
            AddHandler lbl5objobj.Click, AddressOf Label5_Click
        Next


        lbl6arry = New Label() {Label6_0, Label6_1, Label6_2, Label6_3, Label6_4, Label6_5}

        For Each lbl6objobj As Label In lbl6arry
            AddHandler lbl6objobj.Click, AddressOf Label6_Click
        Next


        lbl7arry = New Label() {Label7_0, Label7_1, Label7_2, Label7_3, Label7_4, label7_5}

        For Each lbl7objobj As Label In lbl7arry
            AddHandler lbl7objobj.Click, AddressOf Label7_Click
        Next


        lbl8arry = New Label() {Label8_0, Label8_1, Label8_2, Label8_3, Label8_4, Label8_5}

        For Each lbl8objobj As Label In lbl8arry
            AddHandler lbl8objobj.Click, AddressOf Label8_Click
        Next

        lbl9arry = New Label() {Label9_0, Label9_1, Label9_2, Label9_3, Label9_4, Label9_5}

        For Each lbl9objobj As Label In lbl9arry
            AddHandler lbl9objobj.Click, AddressOf Label9_Click
        Next

        txt1arry = New TextBox() {Text1_0, Text1_1, Text1_2, Text1_3, Text1_4, Text1_5}

        txt2arry = New TextBox() {Text2_0, Text2_1, Text2_2, Text2_3, Text2_4, Text2_5}

        txt3arry = New TextBox() {Text3_0, Text3_1, Text3_2, Text3_3, Text3_4, Text3_5}

        vscr1arry = New VScrollBar() {VScroll1_0, VScroll1_1, VScroll1_2, VScroll1_3, VScroll1_4, VScroll1_5}
        For Each vscr1obj As VScrollBar In vscr1arry
            AddHandler vscr1obj.Scroll, AddressOf VScroll1_Scroll
        Next


        hscr1arry = New HScrollBar() {HScroll1_0, HScroll1_1, HScroll1_2, HScroll1_3, HScroll1_4, HScroll1_5}
        For Each hscr1obj As HScrollBar In hscr1arry
            AddHandler hscr1obj.Scroll, AddressOf HScroll1_Scroll
        Next


        hscr2arry = New HScrollBar() {HScroll2_0, HScroll2_1, HScroll2_2, HScroll2_3, HScroll2_4, HScroll2_5}
        For Each hscr2obj As HScrollBar In hscr2arry
            AddHandler hscr2obj.Scroll, AddressOf HScroll2_Scroll
        Next


        hscr3arry = New HScrollBar() {HScroll3_0, HScroll3_1, HScroll3_2, HScroll3_3, HScroll3_4, HScroll3_5}
        For Each hscr3obj As HScrollBar In hscr3arry
            AddHandler hscr3obj.Scroll, AddressOf HScroll3_Scroll
        Next


        frm1arry = New GroupBox() {Frame1_0, Frame1_1, Frame1_2, Frame1_3, Frame1_4, Frame1_5}


        ' Unlike the other arrays, tim1arry is filled slot by slot, so it must already be sized
        ' with at least six elements before this line runs.
        tim1arry(0) = Timer1_0
        tim1arry(1) = Timer1_1
        tim1arry(2) = Timer1_2
        tim1arry(3) = Timer1_3
        tim1arry(4) = Timer1_4
        tim1arry(5) = Timer1_5

        For i = 0 To 5
            AddHandler tim1arry(i).Tick, AddressOf Timer1_Tick
        Next


        picarry = New Panel() {Picture1_0, Picture1_1, Picture1_2, Picture1_3, Picture1_4, Picture1_5}

        For Each picobj As Panel In picarry
            AddHandler picobj.Click, AddressOf Picture1_Click
        Next

        ' form1_load_sw starts at 0 and is set to 1 on each early exit below; Form8 is disabled
        ' during this start-up.
        form1_load_sw = 0
        Form8.DefInstance.Enabled = False

        ' The form's back colour is kept as an OLE colour integer, the same form RGB gives for
        ' black and white.
        menudef = ColorTranslator.ToOle(Form1.DefInstance.BackColor)

        menubrk = RGB(0, 0, 0)

        menuwht = RGB(255, 255, 255)

        ' The form stays hidden during set-up and is shown by Me.Show at the end of this method.
        Form1.DefInstance.Visible = False

        ' exeflg 0 marks a successful start; Form1_Closed calls DspHelsEnd, OpenMap_Send(map_no,
        ' 2) and Mapview_Close only while it is still 0.
        exeflg = 0
        Form1.DefInstance.Text = " 簡単監視WEBカメラ V4.0"

        msgdisp(" 簡単監視WEBカメラ V4.0開始")
        ' BitDisp slots 0 to 5 are bound to the six picture panels and slot 6 to Form2's window;
        ' Form1_Closed resets the same seven slots before calling BitDispEnd.
        ret = BitDispInit(Form2.DefInstance.Text1.Handle.ToInt32)
        ret = BitDispWindSet(0, picarry(0).Handle.ToInt32)
        ret = BitDispWindSet(1, picarry(1).Handle.ToInt32)
        ret = BitDispWindSet(2, picarry(2).Handle.ToInt32)
        ret = BitDispWindSet(3, picarry(3).Handle.ToInt32)
        ret = BitDispWindSet(4, picarry(4).Handle.ToInt32)
        ret = BitDispWindSet(5, picarry(5).Handle.ToInt32)
        ret = BitDispWindSet(6, Form2.DefInstance.Handle.ToInt32)
        ' prgmode 2 is the start requested by the monitoring controller for unit map_no; each
        ' failing step shows a message, sets exeflg and form1_load_sw to 1, and leaves Load before
        ' the form is shown.
        If prgmode = 2 Then
            Form3.DefInstance.Hide()
            msgdisp("監視制御からの起動要求　(" & Str(map_no + 1) & ") 開始")
            ' A return of 1 counts as failure here, whereas mapdataget and inifileset below signal
            ' failure with 0.
            ret = Mapview_Open(4, 0)
            If ret = 1 Then
                MsgBox("Mapview Open Error ==> End")
                exeflg = 1 : form1_load_sw = 1
                Exit Sub
            End If
            ret = mapdataget(map_no)
            If ret = 0 Then
                MsgBox("共有メモリが読めません")
                exeflg = 1
                form1_load_sw = 1
                Exit Sub
            End If
            msgdisp("【フリー版】")

            ' The title carries the one-based unit number, map_no + 1, converted by IToJis.
            wrk = "" : Form1.DefInstance.Text = wrk & "監視" & IToJis(map_no + 1, 1) & "号機　" & " 簡単監視WEBカメラ V4.0"

            ret = inifileset(map_no)
            If ret = 0 Then
                ' Str puts a leading space before a non-negative number, and Right takes its last
                ' digit, so map_no 3 gives Str(13) = " 13" and the name vbnetctl3.ini.
                wrk = "vbnetctl" & VB.Right(Str(10 + map_no), 1) & ".ini"
                MsgBox(wrk & "ファイルにエラーが有ります") : exeflg = 1
                form1_load_sw = 1
                Exit Sub
            End If
            ' Cameras are numbered on from map_no * 6, so map_no 1 labels its six slots 7 to 12;
            ' only headings still empty after inifileset get this default.
            w = map_no * 6
            'カメラ番号と監視名称を設定
            For i = 0 To 5
                w = w + 1
                If at_hed(i) = "" Then
                    at_hed(i) = IToJis(w, 2) & "号 " & path(i)
                End If
            Next
            ret = OpenMap_Send(map_no, 1)
            map_rmode = 0
            ' Timer3 starts with a one-second interval and time3_fsw cleared, and helsck and
            ' helscnt are reset before DspHelsGo is called.
            time3_fsw = 0 : Timer3.Interval = 1000 : Timer3.Enabled = True
            helsck = 0 : helscnt = 10
            ret = DspHelsGo(map_no)
            Auto_Renamed.Enabled = True
        Else
            ' In a standalone start the headings are always rebuilt as camera 1 to 6 followed by
            ' path(i), and fmzom 0 marks the normal layout, so Full is enabled and Normal
            ' disabled.
            msgdisp("通常の起動要求開始")
            Form1.DefInstance.Text = " 簡単監視WEBカメラ V4.0"
            For i = 0 To 5
                at_hed(i) = IToJis(i + 1, 2) & "カメラ " & path(i)
            Next
            fmzom = 0

            Full.Enabled = True
            ZoomUp.Enabled = True

            Normal.Enabled = False

            Auto_Renamed.Enabled = True
        End If
        dispmode = 0

        For i = 0 To 5

            '入力 ＤＩＮ表示色

            lbl9arry(i).BackColor = ColorTranslator.FromOle(RGB(0, 200, 200))
            ' The original back colours of label groups 6, 7, 8 and 4 are saved per camera as OLE
            ' integers; restbckclr is read after group 9 was set to RGB(0,200,200) just above, so
            ' it saves that colour rather than the designer one.
            redbckclr(i) = ColorTranslator.ToOle(lbl6arry(i).BackColor)
            grebckclr(i) = ColorTranslator.ToOle(lbl7arry(i).BackColor)
            blebckclr(i) = ColorTranslator.ToOle(lbl8arry(i).BackColor)
            vpsbckclr(i) = ColorTranslator.ToOle(lbl4arry(i).BackColor)
            restbckclr(i) = ColorTranslator.ToOle(lbl9arry(i).BackColor)

            ' Per-camera flags start cleared; ckthrd and ckstart are the flags Form1_Closed tests
            ' before calling ChkInitEnd and ChkEnd.
            restswon(i) = 0 : txtvisw(i) = 0
            ' &H8000000F is an OLE system-colour reference, which FromOle turns into a system
            ' colour rather than a fixed RGB.
            lbl1arry(i).BackColor = ColorTranslator.FromOle(&H8000000F)
            ckthrd(i) = 0 : ckstart(i) = 0
            ocxobj(i) = 0 'ocx object
            tim1arry(i).Enabled = False
            txt1arry(i).Text = ""
            txt2arry(i).Text = ""
            txt3arry(i).Text = ""

            wrk = Str(i)
            'カメラ番号と監視名称を設定
            frm1arry(i).Text = at_hed(i)

            ' Only cameras with dbgflg 1 get an enabled frame and a ChkInitStart call; a non-zero
            ' return is kept in ocxobj and sets ckthrd, so close will call ChkInitEnd, while 0
            ' only logs an error and leaves the frame enabled.
            If dbgflg(i) = 1 Then
                frm1arry(i).Enabled = True
                ret = ChkInitStart(i)
                If ret <> 0 Then
                    ckthrd(i) = 1 : ocxobj(i) = ret
                Else
                    msgdisp("VBNEETDLL(" & Str(i) & ").ChkInitStart Error End")
                End If
            Else
                frm1arry(i).Enabled = False
            End If
            ' txtbksv keeps each title box's original back colour; Full_Click puts it back on the
            ' title boxes it shows.
            txtbksv(i) = ColorTranslator.ToOle(txt1arry(i).BackColor)
        Next
        For i = 0 To 5
            '表示
            check1arry(i).CheckState = at_wrt(i)
            ' With Option Strict Off, at_wrt and colmode convert straight to CheckState, so 0 is
            ' unchecked, 1 checked and 2 indeterminate.
            check2arry(i).CheckState = colmode(i)

            ' The brightness bar is inverted so that a higher brtval sits nearer the top: brtval 5
            ' gives Value 15, and brtval 20 gives 0.
            vscr1arry(i).Value = 20 - brtval(i)
            hscr1arry(i).Value = redval(i)
            hscr2arry(i).Value = greval(i)
            hscr3arry(i).Value = breval(i)
        Next

        ' DirChkSub runs on a background thread, so it does not keep the process alive once the
        ' form is gone; Form1_Closed aborts it.
        Timer4.Enabled = True
        DirChkTread = New Thread(AddressOf DirChkSub)
        DirChkTread.IsBackground = True
        DirChkTread.Start()

        Me.Show()
    End Sub


    ''' <summary>
    ''' Releases resources in this order: the shared-map links, the per-camera checks, the other
    ''' forms, the seven BitDisp slots and then BitDisp itself.
    ''' </summary>
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' On Error Resume Next lets each later cleanup step run even if an earlier call throws.
        On Error Resume Next
        Dim i, j, ret As Integer
        Dim wrk As String

        If exeflg = 0 Then
            ret = DspHelsEnd()
            ret = OpenMap_Send(map_no, 2)
            ret = Mapview_Close(4, 0)
        End If

        ' Only cameras started in Load are ended: ChkEnd runs when ckstart is 1, and ChkInitEnd
        ' runs when ckthrd is 1.
        For j = 0 To 5
            If dbgflg(j) = 1 Then
                If ckstart(j) = 1 Then
                    ret = ChkEnd(j)
                End If
                If ckthrd(j) = 1 Then
                    ret = ChkInitEnd(j)
                End If
            End If
        Next

        Form8.DefInstance.Close()
        Form2.DefInstance.Close()
        form1_load_sw = 0
        ' Slots 0 to 6 match the seven BitDispWindSet calls in Load and are reset before
        ' BitDispEnd.
        ret = BitDispWindReset(0)
        ret = BitDispWindReset(1)
        ret = BitDispWindReset(2)
        ret = BitDispWindReset(3)
        ret = BitDispWindReset(4)
        ret = BitDispWindReset(5)
        ret = BitDispWindReset(6)
        ret = BitDispEnd()
        ' EndExec_Set is called only in prgmode 1.
        If prgmode = 1 Then
            ret = EndExec_Set()
        End If
        Commnd1arry = Nothing
        Commnd2arry = Nothing
        Commnd3arry = Nothing
        check1arry = Nothing
        check2arry = Nothing
        lbl1arry = Nothing
        lbl2arry = Nothing
        lbl3arry = Nothing
        lbl4arry = Nothing
        lbl5arry = Nothing
        lbl6arry = Nothing
        lbl7arry = Nothing
        lbl8arry = Nothing
        lbl9arry = Nothing
        txt1arry = Nothing
        txt2arry = Nothing
        txt3arry = Nothing
        vscr1arry = Nothing
        hscr1arry = Nothing
        hscr2arry = Nothing
        hscr3arry = Nothing
        frm1arry = Nothing
        picarry = Nothing
        DirChkTread.Abort()
        Form3.DefInstance.Close()

    End Sub

    ''' <summary>
    ''' The menu's Popup event runs the same code as a click.
    ''' </summary>
    Public Sub Full_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Full.Popup
        Full_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Switches the form to a borderless full-screen grid that shows only cameras with dbgflg 1:
    ''' one cell for one camera, two side by side for two, 2x2 for three or four, and 3x2 for five
    ''' or six.
    ''' </summary>
    Public Sub Full_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Full.Click
        Dim i, j, scw, sch As Integer
        Dim wh, hh, txh, fmw, fmh, KCaption, kmenu, ow, ojw, ojh As Integer
        Dim picw, pich, setdstyle As Integer
        Dim ret, ks As Integer
        Dim picno(6) As Integer
        On Error Resume Next

        Call msgdisp("Full Start")
        ks = 0 : j = 0 : i = 0
        ' picno lists the enabled camera indexes in order and ks counts them, so the layout places
        ' picno(0), picno(1) and so on into successive cells; with cameras 1, 3 and 4 enabled,
        ' picno starts 1, 3, 4 and ks is 3.
        For i = 0 To 5
            If dbgflg(i) = 1 Then
                picno(ks) = i
                ks += 1
            End If
        Next
        If ks = 0 Then
            Call msgdisp("表示フレームが有りません")
            Exit Sub
        End If
        ' fmzom 1 means the form is already full screen, so the call ends here; geometry is saved
        ' only when fmzom is 0, so any other value goes straight to the new layout and keeps the
        ' values saved earlier.
        If fmzom = 1 Then
            Call msgdisp("Fullは無効です")
            Exit Sub
        ElseIf fmzom = 0 Then

            ' The window size and position, each frame's top, left, width and height in frmxy, and
            ' each title box width are saved before anything is moved.
            fmwsv = Form1.DefInstance.Width
            fmhsv = Form1.DefInstance.Height

            fmxsv = Form1.DefInstance.Left
            fmysv = Form1.DefInstance.Top

            For i = 0 To 5
                'フレームの座標を保存する
                frmxy(i, 0) = frm1arry(i).Top
                frmxy(i, 1) = frm1arry(i).Left
                frmxy(i, 2) = frm1arry(i).Width
                frmxy(i, 3) = frm1arry(i).Height

                txtwsv(i) = txt1arry(i).Width
                ' In full screen the per-camera buttons, sliders, check boxes and side labels are
                ' hidden, leaving only the picture and its title.
                Commnd1arry(i).Enabled = False
                Commnd2arry(i).Visible = False
                Commnd3arry(i).Visible = False

                lbl1arry(i).Visible = False

                lbl2arry(i).Visible = False

                lbl3arry(i).Visible = False
                txt2arry(i).Visible = False
                txt3arry(i).Visible = False

                check1arry(i).Visible = False

                lbl4arry(i).Visible = False

                lbl5arry(i).Visible = False

                lbl6arry(i).Visible = False

                lbl7arry(i).Visible = False
                lbl9arry(i).Visible = False

                check2arry(i).Visible = False

                hscr1arry(i).Visible = False

                hscr2arry(i).Visible = False

                hscr3arry(i).Visible = False
                vscr1arry(i).Visible = False
            Next

            ' Only camera 0's picture, title box and title label are saved as the reference
            ' placement.
            picxy(0) = picarry(0).Top
            picxy(1) = picarry(0).Left
            picxy(2) = picarry(0).Width
            picxy(3) = picarry(0).Height

            'フォームタイトルの座標を保存する

            txtsvdt(0) = txt1arry(0).Top
            txtsvdt(1) = txt1arry(0).Left
            txtsvdt(2) = txt1arry(0).Width
            txtsvdt(3) = txt1arry(0).Height

            lblsvdt(0) = lbl1arry(0).Top
            lblsvdt(1) = lbl1arry(0).Left
            lblsvdt(2) = lbl1arry(0).Width
            lblsvdt(3) = lbl1arry(0).Height

            ' owndstyle keeps the window style from before the caption is removed and is the base
            ' for setdstyle below.
            owndstyle = GetWindowLongA(Form1.DefInstance.Handle.ToInt32, GWL_STYLE)

        End If
        For i = 0 To 5
            If dbgflg(i) = 0 Then frm1arry(i).Visible = False

        Next

        ' sch and scw are the ratios of the .NET screen size to the API metrics, stored as rounded
        ' integers, so equal sizes give 1; they only scale the menu, caption and border sizes.
        wh = GetSystemMetrics(SM_CYSCREEN)
        hh = GetSystemMetrics(SM_CXSCREEN)
        sch = Screen.PrimaryScreen.Bounds.Height / wh
        scw = Screen.PrimaryScreen.Bounds.Width / hh

        txh = GetSystemMetrics(SM_CYMENU) * sch
        kmenu = GetSystemMetrics(SM_CYCAPTION) * sch
        ojw = GetSystemMetrics(SM_CXBORDER) * sch
        ojh = GetSystemMetrics(SM_CYBORDER) * sch

        ' The menu and caption heights are zeroed after being read, so fmh is the full screen
        ' height and the grid covers the whole screen.
        txh = 0 : kmenu = 0
        fmw = Screen.PrimaryScreen.Bounds.Width
        fmh = Screen.PrimaryScreen.Bounds.Height - txh

        Form1.DefInstance.Left = 0
        Form1.DefInstance.Top = 0

        Form1.DefInstance.Width = fmw

        Form1.DefInstance.Height = fmh

        ' With fmzom at 1, a repeated Full call stops early; Full is disabled while ZoomUp and
        ' Normal become available.
        fmzom = 1

        Full.Enabled = False

        ZoomUp.Enabled = True
        Normal.Enabled = True

        Auto_Renamed.Enabled = True

        'フォームを消し タイトルバーを消す
        Form1.DefInstance.Visible = False
        ' Clearing WS_CAPTION from the saved style removes the title bar; the form is hidden while
        ' SetWindowLongA changes the style and shown again straight after.
        setdstyle = owndstyle And (Not WS_CAPTION)
        ow = SetWindowLongA(Form1.DefInstance.Handle.ToInt32, GWL_STYLE, setdstyle)
        Form1.DefInstance.Visible = True

        ' Each branch sets the cell size picw by pich from the screen; for example, ks 5 on a 1920
        ' by 1080 screen gives 640 by 540 cells at (0,0), (640,0), (1280,0), (0,540) and
        ' (640,540), leaving the sixth cell empty.
        If ks = 1 Then
            'ソフトの場合フレーム位置再調整
            picw = fmw : pich = fmh - txh
            j = picno(0)
            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw

            frm1arry(j).Height = pich
            'フレームの中のピクチャー位置を調整

            kmenu = txt1arry(j).Height
            ' kmenu is reused as the title box height: the picture starts below it and is inset by
            ' ojw on each side and by two ojh at the bottom, so a 640-wide frame with ojw 1 gives
            ' a 638-wide picture.
            picarry(j).Top = kmenu
            picarry(j).Left = ojw

            picarry(j).Width = frm1arry(j).Width - ojw - ojw
            picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh

        ElseIf ks = 2 Then
            'ソフトの場合フレーム位置再調整
            picw = fmw \ 2 : pich = fmh - txh

            j = picno(0)

            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(1)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich


            'フレームの中のピクチャー位置を調整
            For i = 0 To 1
                j = picno(i)
                kmenu = txt1arry(j).Height
                picarry(j).Top = kmenu
                picarry(j).Left = ojw
                picarry(j).Width = frm1arry(j).Width - ojw - ojw
                picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh
            Next

        ElseIf ks = 3 Then
            'ソフトの場合フレーム位置再調整
            picw = fmw \ 2 : pich = (fmh - txh) \ 2
            ' With three cameras the grid is 2x2 and the bottom-right cell stays empty.
            j = picno(0)

            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(1)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich
            j = picno(2)
            frm1arry(j).Top = pich
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            'フレームの中のピクチャー位置を調整
            For i = 0 To 2
                j = picno(i)
                kmenu = txt1arry(j).Height
                picarry(j).Top = kmenu
                picarry(j).Left = ojw
                picarry(j).Width = frm1arry(j).Width - ojw - ojw
                picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh
            Next
        ElseIf ks = 4 Then
            'ソフトの場合フレーム位置再調整
            picw = fmw \ 2 : pich = (fmh - txh) \ 2
            j = picno(0)

            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(1)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich
            j = picno(2)

            frm1arry(j).Top = pich
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(3)
            frm1arry(j).Top = pich
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            'フレームの中のピクチャー位置を調整
            For i = 0 To 3
                j = picno(i)
                kmenu = txt1arry(j).Height
                picarry(j).Top = kmenu
                picarry(j).Left = ojw
                picarry(j).Width = frm1arry(j).Width - ojw - ojw
                picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh
            Next

        ElseIf ks = 5 Then
            'ソフトの場合フレーム位置再調整
            picw = fmw \ 3 : pich = (fmh - txh) \ 2
            j = picno(0)

            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(1)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich
            j = picno(2)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw + picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(3)

            frm1arry(j).Top = pich
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(4)
            frm1arry(j).Top = pich
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            'フレームの中のピクチャー位置を調整
            For i = 0 To 4
                j = picno(i)
                kmenu = txt1arry(j).Height
                picarry(j).Top = kmenu
                picarry(j).Left = ojw
                picarry(j).Width = frm1arry(j).Width - ojw - ojw
                picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh
            Next

        Else
            'ソフトの場合フレーム位置再調整
            picw = fmw \ 3 : pich = (fmh - txh) \ 2
            ' A ks of 6 lands here and fills all six cells of the 3x2 grid, from picno(0) to
            ' picno(5).
            j = picno(0)

            frm1arry(j).Top = 0
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(1)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(2)

            frm1arry(j).Top = 0
            frm1arry(j).Left = picw + picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(3)

            frm1arry(j).Top = pich
            frm1arry(j).Left = 0

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            j = picno(4)
            frm1arry(j).Top = pich
            frm1arry(j).Left = picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich
            j = picno(5)
            frm1arry(j).Top = pich
            frm1arry(j).Left = picw + picw

            frm1arry(j).Width = picw
            frm1arry(j).Height = pich

            'フレームの中のピクチャー位置を調整
            For i = 0 To 5
                j = picno(i)
                kmenu = txt1arry(j).Height
                picarry(j).Top = kmenu
                picarry(j).Left = ojw
                picarry(j).Width = frm1arry(j).Width - ojw - ojw
                picarry(j).Height = frm1arry(j).Height - kmenu - ojh - ojh
            Next
        End If
        ' For each shown camera, the title label sits at the picture's left edge on row 0 and the
        ' title box fills the rest of the picture width, showing at_hed in the back colour saved
        ' in Load.
        For i = 0 To ks - 1
            j = picno(i)
            lbl1arry(j).Top = 0
            lbl1arry(j).Left = picarry(j).Left

            lbl1arry(j).Height = txt1arry(j).Height
            lbl1arry(j).Visible = True
            txt1arry(j).Top = 0

            txt1arry(j).Left = picarry(j).Left + lbl1arry(j).Width
            txt1arry(j).Width = picarry(j).Width - lbl1arry(j).Width
            txt1arry(j).Text = at_hed(j)

            txt1arry(j).BackColor = ColorTranslator.FromOle(txtbksv(j))

        Next

        Form1.DefInstance.Visible = True
        Form1.DefInstance.Refresh()

        Call msgdisp("Full End")

    End Sub
    ''' <summary>
    ''' Stores the red slider's current Value for camera Index, reading it from the bar itself
    ''' rather than from newScrollValue.
    ''' </summary>
    Private Sub HScroll1_Change(ByRef Index As Short, ByVal newScrollValue As Integer)
        redval(Index) = hscr1arry((Index)).Value
    End Sub

    ''' <summary>
    ''' Same as HScroll1_Change, for the green value of camera Index.
    ''' </summary>
    Private Sub HScroll2_Change(ByRef Index As Short, ByVal newScrollValue As Integer)
        greval(Index) = hscr2arry((Index)).Value
    End Sub

    ''' <summary>
    ''' Same as HScroll1_Change, for the third colour value of camera Index.
    ''' </summary>
    Private Sub HScroll3_Change(ByRef Index As Short, ByVal newScrollValue As Integer)
        breval(Index) = hscr3arry((Index)).Value
    End Sub

    Public Sub iniwrt_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles iniwrt.Popup
        iniwrt_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Writes the settings through the routine for the current start mode: inifwrt for prgmode 1,
    ''' inifilewrt(map_no) for prgmode 2, and nothing for any other value.
    ''' </summary>
    Public Sub iniwrt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles iniwrt.Click
        On Error Resume Next
        If prgmode = 1 Then
            Call inifwrt()
        ElseIf prgmode = 2 Then
            Call inifilewrt(map_no)
        End If

    End Sub


End Class
