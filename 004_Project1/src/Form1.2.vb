' Runs six side-by-side capture panels on one form. The Auto layout saves the current geometry and
' window style, then tiles the six panels across the primary screen in a caption-less band one
' fifth of the screen high. CAPDSPOCX1_ChgDir reads a panel's cap.ctl record and loads the bitmap
' or JPEG it points to through external routines. It can then transform, copy, display and save
' that image, and it sets per-panel timer counters. The start and stop buttons switch a panel's
' timer and controls through ChkStart and ChkEnd. The routines share module state such as fmzom,
' colmode, the scroll values and the saved geometry arrays.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A menu popup runs the same layout code as a click on the Auto item.
    ''' </summary>
    Public Sub Auto_Renamed_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Auto_Renamed.Popup
        Auto_Renamed_Click(eventSender, eventArgs)
    End Sub

    Public Sub Auto_Renamed_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Auto_Renamed.Click
        ' With Resume Next, a failing control access is skipped and the rest of the layout still
        ' runs.
        On Error Resume Next
        msgdisp("Auto Start")
        Dim Styl As Integer
        Dim i As Integer
        Dim ret As Integer

        ' fmzom 3 marks Auto layout as active. Refusing to run it again keeps the saved geometry
        ' from being replaced by the tiled values.
        If fmzom = 3 Then
            msgdisp("Autoは無効です")
            Exit Sub
        End If

        ' Geometry and window style are saved only from the normal layout (fmzom 0). Coming from
        ' another zoom mode keeps the values saved earlier.
        If fmzom = 0 Then
            fmwsv = DefInstance.Width
            fmhsv = DefInstance.Height
            fmxsv = DefInstance.Left
            fmysv = DefInstance.Top
            ' Every detail control of each of the six panels is hidden, which leaves only the
            ' header label, header text and picture visible.
            For i = 0 To 5
                frmxy(i, 0) = frm1arry(i).Top
                frmxy(i, 1) = frm1arry(i).Left
                frmxy(i, 2) = frm1arry(i).Width
                frmxy(i, 3) = frm1arry(i).Height
                txtwsv(i) = txt1arry(i).Width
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
            Next i
            ' Only panel 0's picture, header text and label bounds are recorded, as a single
            ' template for all panels.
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
            ' The style is saved once so that the caption can be removed from this original value,
            ' not from a style that may already be changed.
            owndstyle = GetWindowLongA(DefInstance.Handle.ToInt32, GWL_STYLE)
        End If
        fmzom = 3
        Full.Enabled = True
        ZoomUp.Enabled = True
        Normal.Enabled = True
        Auto_Renamed.Enabled = False
        DefInstance.Visible = False
        ' Clears the WS_CAPTION bits of the saved style while keeping every other style bit; the
        ' form stays hidden while GWL_STYLE is rewritten.
        Styl = owndstyle And Not WS_CAPTION ' remove caption
        ret = SetWindowLongA(DefInstance.Handle.ToInt32, GWL_STYLE, Styl)
        DefInstance.Visible = True

        Dim waku As Integer
        Dim tfrom_X As Integer
        Dim w_forms As Integer
        Dim h_forms As Integer
        Dim C_top As Integer
        Dim C_left As Integer

        waku = Command1_0.Top
        C_left = Command1_0.Left

        Dim Y_pix As Integer
        Dim X_pix As Integer
        Dim Y_bai As Integer
        Dim X_bai As Integer
        Dim x_size As Integer
        Dim y_size As Integer
        Dim tenc As Integer
        Dim mitop As Integer
        Dim miside As Integer
        Dim ch_hi As Integer

        Dim a_start As Integer
        Dim b_start As Integer

        ' Each multiplier is the ratio of Screen bounds to the GetSystemMetrics size, rounded by
        ' CInt. When both report 1920, X_bai is 1.
        Y_pix = GetSystemMetrics(SM_CYSCREEN)
        X_pix = GetSystemMetrics(SM_CXSCREEN)
        Y_bai = CInt(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height / Y_pix)
        X_bai = CInt(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width / X_pix)

        ' Menu, caption and border metrics are all scaled by the vertical multiplier Y_bai,
        ' including the SM_CXBORDER value.
        ch_hi = GetSystemMetrics(SM_CYMENU) * Y_bai
        tenc = GetSystemMetrics(SM_CYCAPTION) * Y_bai
        mitop = GetSystemMetrics(SM_CXBORDER) * Y_bai
        miside = GetSystemMetrics(SM_CYBORDER) * Y_bai

        ' Example on a 1920x1080 screen with a 23-pixel caption: h_forms is 1057, y_size is 1057\5
        ' = 211 and x_size is 1920\6 = 320, using integer division.
        h_forms = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - tenc
        w_forms = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        x_size = w_forms \ 6
        y_size = h_forms \ 5
        C_top = 0
        ' map_no picks the horizontal band. For example, map_no 2 with y_size 211 puts the form's
        ' Top at 422, while Left takes C_top, which is 0.
        tfrom_X = y_size * map_no
        DefInstance.Left = C_top
        DefInstance.Top = tfrom_X
        DefInstance.Width = w_forms
        DefInstance.Height = y_size
        a_start = 0
        ' Panel height is the band height minus one menu height. For example, 211 - 19 = 192.
        b_start = y_size - ch_hi
        For i = 0 To 5
            ' Panels with dbgflg 0 are hidden but still get positioned below.
            If dbgflg(i) = 0 Then
                frm1arry(i).Visible = False
            End If
            frm1arry(i).Top = 0
            ' Panel i starts at i*x_size plus X_bai and is X_bai narrower, leaving a gap between
            ' panels. With x_size 320 and X_bai 1, panel 3 gets Left 961 and Width 319.
            frm1arry(i).Left = a_start + X_bai
            frm1arry(i).Width = x_size - X_bai
            frm1arry(i).Height = b_start
            txt1arry(i).Text = at_hed(i)
            txt1arry(i).BackColor = ColorTranslator.FromOle(txtbksv(i))
            txt1arry(i).Top = 0
            ' The header text sits to the right of lbl1 and fills the rest of the panel width.
            txt1arry(i).Left = lbl1arry(i).Width
            txt1arry(i).Width = frm1arry(i).Width - lbl1arry(i).Width
            lbl1arry(i).Top = 0
            lbl1arry(i).Left = 0
            lbl1arry(i).Height = txt1arry(i).Height
            lbl1arry(i).Visible = True
            ' The picture starts Y_bai below the header. Its height leaves that margin top and
            ' bottom: 192 - header height - 2.
            picarry(i).Top = (txt1arry(i).Height) + Y_bai
            picarry(i).Left = 0
            picarry(i).Width = frm1arry(i).Width - X_bai
            picarry(i).Height = frm1arry(i).Height - txt1arry(i).Height - (Y_bai * 2)
            picarry(i).Refresh()
            a_start = a_start + x_size
        Next i

        DefInstance.Visible = True
        DefInstance.Refresh()
        msgdisp("Auto End")
    End Sub

    ''' <summary>
    ''' Each dirchgN wrapper passes a fixed panel number, 0 to 5, through a local variable because
    ''' CAPDSPOCX1_ChgDir takes its index ByRef.
    ''' </summary>
    Public Sub dirchg1()
        Dim Index As Short

        Index = 0
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    Public Sub dirchg2()
        Dim Index As Short

        Index = 1
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    Public Sub dirchg3()
        Dim Index As Short

        Index = 2
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    Public Sub dirchg4()
        Dim Index As Short

        Index = 3
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    Public Sub dirchg5()
        Dim Index As Short

        Index = 4
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    Public Sub dirchg6()
        Dim Index As Short

        Index = 5
        CAPDSPOCX1_ChgDir(Index)
    End Sub
    ''' <summary>
    ''' Handles a change for panel Index: it validates cap.ctl, picks an image slot, loads and
    ''' optionally transforms the image, displays it, saves it if the capture box is checked, and
    ''' finally arms the panel's timer counters.
    ''' </summary>
    Public Sub CAPDSPOCX1_ChgDir(ByRef Index As Short)
        Dim prev As String
        Dim hzk As String
        Dim ctlnm As String
        Dim vfg_cnt As Short
        Dim ctl As VIDEOCTLF
        Dim mszs1 As Integer
        Dim zz As String
        Dim rtn As Integer
        Dim dsptype As Integer
        Dim dspflg As Integer
        Dim bmphd As tagBITMAPINFOHEADER
        Dim bmpinf As JPEGFMT_INF
        Dim jpgflg As Integer
        Dim tflg As Integer
        Dim savef As Integer
        Dim sizechg As Integer
        Dim hzk1_at As String
        Dim hzk2_at As String
        Dim vscrv As Integer
        Dim hscr1v As Integer
        Dim hscr2v As Integer
        Dim hscr3v As Integer
        Dim motoflg As Integer = 0

        ' Any runtime error jumps to L0, which closes file number 1 and reports a capture error.
        On Error GoTo L0
        ctl.Pos = 0
        ctl.Wflg = 0
        ctl.UseFlg1 = 0
        ctl.UseFlg2 = 0
        ctl.hzk1 = ""
        ctl.hzk2 = ""
        dsptype = colmode(Index)
        ' The vertical scroll value is inverted, so a scroll Value of 5 is passed as 15.
        vscrv = 20 - vscr1arry(Index).Value
        hscr1v = hscr1arry(Index).Value
        hscr2v = hscr2arry(Index).Value
        hscr3v = hscr3arry(Index).Value
        'get datafld  control file name 
        ctlnm = path(Index) + "cap.ctl"
        'exist cap.ctl file 
        If Dir(ctlnm) = "" Then
            msgdisp("CAP.CTL ファイルが有りません")
            Exit Sub
        End If
        savef = 0
        ' Binary mode with FileGet reads the whole VIDEOCTLF record from the start of cap.ctl into
        ' ctl, replacing the preset fields.
        FileOpen(1, ctlnm, OpenMode.Binary) 'read cap.ctl 
        FileGet(1, ctl)
        FileClose(1)
        ' Wflg 1 means the control file is still being written, so the panel is left unchanged.
        If ctl.Wflg = 1 Then
            msgdisp("CAPCTL 作成中です")
            Exit Sub
        End If
        If ctl.Wflg = 0 Or ctl.Wflg = 2 Then
            savef = 1
        End If
        If ctl.Wflg = 9 Or ctl.Wflg = 8 Then
            savef = 1
        End If
        ' tflg selects the source: 0 (Wflg 0, 9 or 7) loads the .bmp file and 1 (Wflg 2 or 8)
        ' loads the .jpg file. Any other Wflg leaves tflg at its default of 0.
        If ctl.Wflg = 0 Or ctl.Wflg = 9 Or ctl.Wflg = 7 Then
            tflg = 0
        ElseIf ctl.Wflg = 2 Or ctl.Wflg = 8 Then
            tflg = 1
        End If
        mszs1 = 0
        ' Only Wflg 7 with Pos above 255 sets mszs1. For example, Pos 257 sets mszs1 to 1 and
        ' reduces to 1 below.
        If ctl.Wflg = 7 Then
            If ctl.Pos > 255 Then
                mszs1 = 1
            End If
        End If
        ' Pos keeps only its low byte. For example, 257 Mod 256 = 1 and 256 Mod 256 = 0.
        ctl.Pos = CShort(ctl.Pos Mod 256)
        'multi powerd mode vfg_cnt is 0 to 1
        vfg_cnt = ctl.Pos
        ' A nonzero Pos selects slot 0 (UseFlg1, hzk1), and a zero Pos selects slot 1 (UseFlg2,
        ' hzk2). If the selected slot's use flag is 0, nothing new is shown and cap.ctl is not
        ' rewritten.
        If vfg_cnt <> 0 Then
            vfg_cnt = 0
            If ctl.UseFlg1 = 0 Then Exit Sub
            ctl.UseFlg1 = 0
            prev = ctl.hzk1
        Else
            vfg_cnt = 1
            If ctl.UseFlg2 = 0 Then Exit Sub
            ctl.UseFlg2 = 0
            prev = ctl.hzk2
        End If
        ' The red header label shows that this panel is taking a new image.
        lbl1arry(Index).BackColor = ColorTranslator.FromOle(RGB(255, 0, 0))
        ' Right(Str(100 + n), 1) keeps the last digit. Slot 1 gives Str " 101", then "1", then
        ' cap1.bmp and cap1.jpg.
        hzk1_at = path(Index) + "cap" + Microsoft.VisualBasic.Right(Str(100 + vfg_cnt), 1) + ".bmp"
        hzk2_at = path(Index) + "cap" + Microsoft.VisualBasic.Right(Str(100 + vfg_cnt), 1) + ".jpg"
        'rewrite cap.ctl flag
        FileOpen(1, ctlnm, OpenMode.Binary)
        FilePut(1, ctl)
        FileClose(1)
        hzk = svpath + "capdsp" + Microsoft.VisualBasic.Right(Str(100 + Index), 1) + ".bmp"
        ' sizechg is fixed at 1, so the info fields below are refreshed and the jump to label005
        ' is not taken.
        sizechg = 1              ' resize flag
        'bmp file set only bitmap display
        If tflg = 0 Then
            'bitmap file get format 
            rtn = get_bitmapfmt(hzk1_at, bmphd)
            ' get_bitmapfmt fills bmphd from the file header and returns 0 on failure.
            If (rtn = 0) Then
                Dim zz1 As String
                zz1 = "capdlldsp.dll:get_bitmapfmt 実行エラーが発生しました"
                msgdisp(zz1)
                Return
            End If
            jpgflg = 0
            If bmphd.biBitCount = 32 Or bmphd.biBitCount = 24 Or bmphd.biBitCount = 16 Or bmphd.biBitCount = 8 Or bmphd.biBitCount = 4 Or bmphd.biBitCount = 1 Then
                If bmphd.biCompression = 0 Then
                    jpgflg = 1
                End If
            End If
            ' The info fields are written only in normal layout (fmzom 0), because the Auto layout
            ' hides them.
            If fmzom = 0 Then
                If sizechg = 1 Then
                    lbl2arry(Index).Text = prev
                    ' "##0" prints whole numbers, so a 640 by 480 header shows as "640*480".
                    zz = bmphd.biWidth.ToString("##0") + "*" + bmphd.biHeight.ToString("##0")
                    txt1arry(Index).Text = zz
                    ' Compression 0 is shown as RGB24, and any other compression code is shown
                    ' through IToC.
                    If bmphd.biCompression = 0 Then
                        txt2arry(Index).Text = " RGB24"
                    Else
                        txt2arry(Index).Text = (IToC(bmphd.biCompression))
                    End If
                    ' The thousands format turns 921600 into "921,600 Byte".
                    zz = bmphd.biSizeImage.ToString("###,###,##0") + " Byte"
                    txt3arry(Index).Text = zz
                End If
            End If
            ' Loads the bitmap file into the external memory slot numbered by the panel.
            rtn = BitMapSetMemry(Index, hzk1_at)
            If (rtn = 0) Then
                Dim zz2 As String
                zz2 = "BitMapSetMemry 実行エラーが発生しました"
                msgdisp(zz2)
                Return
            End If
        Else
            ' On the JPEG path, the file is loaded into the panel slot and bmpinf receives its
            ' width, height and file size.
            rtn = JpegFileSetMemory(Index, hzk2_at, bmpinf)
            If (rtn = 0) Then
                Dim zz3 As String
                zz3 = "JpegFileDisplay 実行エラーが発生しました"
                msgdisp(zz3)
                Return
            End If
            If fmzom = 0 Then
                If sizechg = 1 Then
                    zz = bmpinf.bmpwith.ToString("##0") + "*" + bmpinf.bmphigh.ToString("##0")
                    txt1arry(Index).Text = zz
                    txt2arry(Index).Text = "JPG"
                    zz = bmpinf.jpgsize.ToString("###,###,##0") + " Byte"
                    txt3arry(Index).Text = zz
                End If
            End If
        End If
        If sizechg = 0 And mszs1 = 0 Then
            GoTo label005
        End If
        ' colmode 1, set by the check2 box, applies BitMapChange with the four scroll values.
        ' motoflg records the change so that the save step uses JpgWrtLib.
        If dsptype = 1 Then
            motoflg = 1
            rtn = BitMapChange(Index, vscrv, hscr1v, hscr2v, hscr3v)   'change size
            If rtn = 0 Then
                Dim zz5 As String
                zz5 = "BitMapChange 実行エラーが発生しました"
                msgdisp(zz5)
                Return
            End If

        End If
        ' When dispmode is 1 and this panel is the selected dspno, its image is also copied into
        ' slot 6, beyond the six panel slots.
        If dispmode = 1 And Index = dspno Then
            rtn = BitMapCopy(Index, 6)
            If rtn = 0 Then
                Dim zz6 As String
                zz6 = "BitMapCopy 実行エラーが発生しました"
                msgdisp(zz6)
                Return
            End If
        End If
label005:
        ' Every successful load reaches BitMapDisplay, whether or not a transform or copy ran.
        rtn = BitMapDisplay(Index)
        If rtn = 0 Then
            Dim zz7 As String
            zz7 = "BitMapDisplay 実行エラーが発生しました"
            msgdisp(zz7)
            Return
        End If
        'Capture check
        dspflg = 0
        If check1arry(Index).CheckState = 1 Then
            dspflg = 1
        End If
        'savemode then save discripder
        If dspflg = 1 Then
            Dim hzk1_ac As String
            Dim hzk2_ac As String
            hzk1_ac = RTrim(ctl.hzk1)
            hzk2_ac = RTrim(ctl.hzk2)
            ' Bitmap sources and transformed images are written with JpgWrtLib, while
            ' untransformed JPEGs go to JpgSetLib. The name comes from the same slot's hzk field,
            ' trimmed of trailing padding.
            If tflg = 0 Or motoflg = 1 Then
                If vfg_cnt = 0 Then
                    rtn = JpgWrtLib(svpath, Index, hzk1_ac)
                Else
                    rtn = JpgWrtLib(svpath, Index, hzk2_ac)
                End If
                If rtn = 0 Then
                    Dim zz8 As String
                    zz8 = "JpgWrtLib 実行エラーが発生しました"
                    msgdisp(zz8)
                    Return
                End If
            Else
                If vfg_cnt = 0 Then
                    rtn = JpgSetLib(svpath, Index, hzk1_ac)
                Else
                    rtn = JpgSetLib(svpath, Index, hzk2_ac)
                End If
                If rtn = 0 Then
                    Dim zz9 As String
                    zz9 = "JpgSetLib 実行エラーが発生しました"
                    msgdisp(zz9)
                    Return
                End If
            End If
        End If
        ' These counters are set only after every step has succeeded, which marks the panel for
        ' timer handling.
        tm1cnt(Index) = 3
        tm1set(Index) = 1
        map_cnt = map_cnt + 1

        Return
L0:
        FileClose(1)
        msgdisp("Captureでエラーが発生しました")
    End Sub

    ''' <summary>
    ''' The panel is found by comparing the sender reference with each check2 box; if none matches,
    ''' Index stays 0. colmode takes the raw CheckState, and only the value 1 turns the labels cyan
    ''' and enables the transform in ChgDir.
    ''' </summary>
    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer
        Dim i As Integer
        For i = 0 To UBound(check2arry)
            If eventSender Is check2arry(i) Then
                Index = i
                Exit For
            End If
        Next i

        On Error Resume Next
        colmode(Index) = CInt(check2arry(Index).CheckState)
        If (colmode(Index) = 1) Then
            lbl4arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            lbl5arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            lbl6arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            lbl7arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            lbl8arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            lbl9arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
        Else
            lbl4arry(Index).BackColor = ColorTranslator.FromOle(vpsbckclr(Index))
            lbl5arry(Index).BackColor = ColorTranslator.FromOle(vpsbckclr(Index))
            lbl6arry(Index).BackColor = ColorTranslator.FromOle(redbckclr(Index))
            lbl7arry(Index).BackColor = ColorTranslator.FromOle(grebckclr(Index))
            lbl8arry(Index).BackColor = ColorTranslator.FromOle(blebckclr(Index))
            lbl9arry(Index).BackColor = ColorTranslator.FromOle(restbckclr(Index))
        End If
    End Sub

    ''' <summary>
    ''' Runs only for panels with nonzero dbgflg. Controls are disabled before ChkStart, and a
    ''' nonzero return starts the panel timer and sets ckstart. On failure the button states are
    ''' restored.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer
        Dim i As Integer
        Dim rtn As Integer
        Dim zz As String
        For i = 0 To UBound(Commnd1arry)
            If eventSender Is Commnd1arry(i) Then
                Index = i
                Exit For
            End If
        Next i

        On Error Resume Next
        If dbgflg(Index) = 0 Then
            Exit Sub
        End If
        Commnd1arry(Index).Enabled = False
        Commnd2arry(Index).Enabled = False
        check1arry(Index).Enabled = False
        rtn = ChkStart(Index, path(Index))   'get datafld file name 
        If rtn <> 0 Then
            lbl1arry(Index).BackColor = ColorTranslator.FromOle(RGB(0, 255, 255))
            Commnd1arry(Index).Enabled = False
            Commnd2arry(Index).Enabled = True
            check1arry(Index).Enabled = False
            ckstart(Index) = 1
            tim1arry(Index).Enabled = True
        Else
            zz = path(Index) + "VBNEETDLL:ChkStart 実行エラーが発生しました"
            msgdisp(zz)
            Commnd1arry(Index).Enabled = True
            Commnd2arry(Index).Enabled = False
            check1arry(Index).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before ChkEnd so no refresh runs during shutdown. Controls and ckstart
    ''' are reset even when ChkEnd fails, and &amp;H8000000F maps to the system control color.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer
        Dim i As Integer
        Dim rtn As Integer
        Dim zz As String
        For i = 0 To UBound(Commnd2arry)
            If eventSender Is Commnd2arry(i) Then
                Index = i
                Exit For
            End If
        Next i

        On Error Resume Next
        tim1arry(Index).Enabled = False
        rtn = ChkEnd(Index)
        If rtn = 0 Then
            zz = "VBNEETDLL:ChkEnd 実行エラーが発生しました"
            msgdisp(zz)
        End If
        Commnd1arry(Index).Enabled = True
        Commnd2arry(Index).Enabled = False
        check1arry(Index).Enabled = True
        lbl1arry(Index).BackColor = ColorTranslator.FromOle(&H8000000F)
        ckstart(Index) = 0
    End Sub

    ''' <summary>
    ''' playprg passes the chosen panel to Form4, and this form stays disabled while Form4 is shown.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer
        Dim i As Integer
        For i = 0 To UBound(Commnd3arry)
            If eventSender Is Commnd3arry(i) Then
                Index = i
                Exit For
            End If
        Next i
        playprg = Index
        DefInstance.Enabled = False
        Form4.DefInstance.Visible = True
    End Sub

    ''' <summary>
    ''' A new Form1 is created when the stored instance is Nothing or disposed.
    ''' m_InitializingDefInstance is True only while the constructor runs.
    ''' </summary>
    Public Overloads Shared Property DefInstance As Form1
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(value As Form1)
            m_vb6FormDefInstance = value
        End Set
    End Property
End Class
