' Declares the native camera, map and display entry points and the Win32 calls the program uses.
' It also defines the interop structures passed to them by reference and holds the program-wide
' state shared between forms. inifileset loads a per-camera control file into the six-slot arrays
' and into crtmode, autchk and svpath, using dirchk_sb to require that directories exist and
' path_echk to end every path with a backslash. mapdataget copies a value from the shared map into
' map_cnt, and the remaining helpers split path strings, format numbers and append timestamped
' lines to a log text box. Mydir must be set before inifileset or HelpDisp runs, because both
' build their file locations from it.
Option Strict Off
Option Explicit On
Module Module1

    '//------------------ CAPDPCTDLL.dll 定義 ----------   

    '-------------///////////
    Declare Function Dll_Start_Rtn Lib "CAPDPCTDLL.dll" () As Integer
    Declare Function Dll_End_Rtn Lib "CAPDPCTDLL.dll" () As Integer

    ''' <summary>
    ''' get_bitmapfmt writes into the structure passed ByRef, so the field order and sizes of
    ''' tagBITMAPINFOHEADER below must match the native header layout.
    ''' </summary>
    Declare Function get_bitmapfmt Lib "CAPDPCTDLL.dll" (ByVal bmpfnm As String, ByRef bfmt As tagBITMAPINFOHEADER) As Integer

    Declare Function StartExec_Set Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer
    Declare Function EndExec_Set Lib "CAPDPCTDLL.dll" () As Integer
    Declare Function Get_Exec_Mode Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer

    '///////////
    Declare Function Mapview_Open Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revisin As Integer) As Integer
    Declare Function Mapview_Close Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revisin As Integer) As Integer

    ''' <summary>
    ''' The OpenMap functions address one entry by a type code and an index; mapdataget reads type 0
    ''' index 0 as a count and type 3 at a caller-given index.
    ''' </summary>
    Declare Function OpenMap_SetBin Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal dt As Integer) As Integer
    Declare Function OpenMap_GetBin Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal no As Integer) As Integer
    Declare Function OpenMap_WrtChr Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal pdt As String) As Integer
    Declare Function OpenMap_GetChr Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal ownd As Integer) As Integer

    Declare Function OpenMap_Send Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal dt As Integer) As Integer
    Declare Function OpenMap_Recv Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer


    '///////////
    Declare Function CmdDate_Get Lib "CAPDPCTDLL.dll" () As Integer

    Declare Function OpenMap_HelsSend Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal dt As Integer) As Integer
    Declare Function OpenMap_HelsRecv Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer

    Declare Function DspHelsGo Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer
    Declare Function DspHelsEnd Lib "CAPDPCTDLL.dll" () As Integer

    Declare Function BitDispInit Lib "CAPDPCTDLL.dll" (ByVal hwnd As Integer) As Integer
    Declare Function BitDispEnd Lib "CAPDPCTDLL.dll" () As Integer
    Declare Function BitDispWindSet Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal hwnd As Integer) As Integer
    Declare Function BitMapSetMemry Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal Fname As String) As Integer
    ''' <summary>
    ''' JpegFileSetMemory fills the JPEGFMT_INF passed ByRef with the JPEG size and the bitmap
    ''' width, height and size.
    ''' </summary>
    Declare Function JpegFileSetMemory Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal Fname As String, ByRef jinf As JPEGFMT_INF) As Integer

    Declare Function BitMapDisplay Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer

    Declare Function BitMapChange Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal col As Integer, ByVal rcol As Integer, ByVal gcol As Integer, ByVal bcol As Integer) As Integer

    Declare Function BitMapMeshSet Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer

    Declare Function BitDispWindReset Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer

    Declare Function BitMapCopy Lib "CAPDPCTDLL.dll" (ByVal inno As Integer, ByVal otno As Integer) As Integer

    Declare Function JpgWrtLib Lib "CAPDPCTDLL.dll" (ByVal jpgdir As String, ByVal libno As Integer, ByVal ascdate As String) As Integer
    Declare Function JpgSetLib Lib "CAPDPCTDLL.dll" (ByVal jpgdir As String, ByVal libno As Integer, ByVal ascdate As String) As Integer

    Declare Function JpgDispInit Lib "CAPDPCTDLL.dll" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer) As Integer
    Declare Function JpgDispEnd Lib "CAPDPCTDLL.dll" () As Integer

    Declare Function DspLibInf Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal libno As Integer, ByRef inf As JPEGLIB_INF) As Integer
    Declare Function DspJpgInf Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal libnm As String, ByRef inf As JPEGLIB_INF) As Integer
    Declare Function DspJpgLib Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal jpgdir As String, ByVal jpglib As String, ByVal frame As Integer, ByVal OtWnd As Integer) As Integer
    Declare Function JpgDispCopy Lib "CAPDPCTDLL.dll" (ByVal typ As Integer) As Integer
    Declare Function GetDirName Lib "CAPDPCTDLL.dll" (ByVal inidir As String, ByVal fnm As String, ByVal flt As String, ByVal wnd As Integer) As Integer

    ''' <summary>
    ''' A Declare with no Ansi, Unicode or Auto modifier marshals String arguments as ANSI, which
    ''' matches the A-suffixed entry points named here and through Alias.
    ''' </summary>
    Public Declare Function FindWindowA Lib "user32" (ByVal clsnm As String, ByVal winnm As String) As Integer
    Public Declare Function WinExec Lib "kernel32" (ByVal cmd As String, ByVal show As Integer) As Integer

    Public Declare Function DestroyWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer

    ''' <summary>
    ''' GetUserNameA writes into usrnm and reads and updates usrln, so the caller must pass a string
    ''' already padded to at least the length given in usrln.
    ''' </summary>
    Public Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal usrnm As String, ByRef usrln As Integer) As Integer


    '//------------------ VBNETDLL.dll 定義 ----------   

    Declare Function ChkInitStart Lib "VBNETDLL.dll" (ByVal typ As Integer) As Integer
    Declare Function ChkInitEnd Lib "VBNETDLL.dll" (ByVal typ As Integer) As Integer

    Declare Function ChkStart Lib "VBNETDLL.dll" (ByVal typ As Integer, ByVal nm As String) As Integer
    Declare Function ChkEnd Lib "VBNETDLL.dll" (ByVal typ As Integer) As Integer

    Declare Function Dir_Chg_mEvnt Lib "VBNETDLL.dll" () As Integer

    Declare Function CAPDSP_Init Lib "VBNETDLL.dll" () As Integer
    Declare Function CAPDSP_Term Lib "VBNETDLL.dll" () As Integer

    Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' The GWL_ constants below select which window value is read or replaced; for example,
    ''' clearing the WS_CAPTION bits from the GWL_STYLE value and writing it back removes the title
    ''' bar.
    ''' </summary>
    Declare Function GetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Declare Function SetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''' <summary>
    ''' A biCompression of zero means uncompressed, which is the case that IToC reports as "RGB24".
    ''' </summary>
    Public Const BI_RGB As Integer = 0

    ''' <summary>
    ''' These indices are declared Short, but they widen implicitly to the Integer parameter of
    ''' GetSystemMetrics.
    ''' </summary>
    Public Const SM_CXSCREEN As Short = 0
    Public Const SM_CYSCREEN As Short = 1
    Public Const SM_CXVSCROLL As Short = 2
    Public Const SM_CYHSCROLL As Short = 3
    Public Const SM_CYCAPTION As Short = 4
    Public Const SM_CXBORDER As Short = 5
    Public Const SM_CYBORDER As Short = 6
    Public Const SM_CXDLGFRAME As Short = 7
    Public Const SM_CYDLGFRAME As Short = 8
    Public Const SM_CYVTHUMB As Short = 9
    Public Const SM_CXHTHUMB As Short = 10
    Public Const SM_CXICON As Short = 11
    Public Const SM_CYICON As Short = 12
    Public Const SM_CXCURSOR As Short = 13
    Public Const SM_CYCURSOR As Short = 14
    Public Const SM_CYMENU As Short = 15
    Public Const SM_CXFULLSCREEN As Short = 16
    Public Const SM_CYFULLSCREEN As Short = 17
    Public Const SM_CYKANJIWINDOW As Short = 18
    Public Const SM_MOUSEPRESENT As Short = 19
    Public Const SM_CYVSCROLL As Short = 20
    Public Const SM_CXHSCROLL As Short = 21
    Public Const SM_DEBUG As Short = 22
    Public Const SM_SWAPBUTTON As Short = 23
    Public Const SM_RESERVED1 As Short = 24
    Public Const SM_RESERVED2 As Short = 25
    Public Const SM_RESERVED3 As Short = 26
    Public Const SM_RESERVED4 As Short = 27
    Public Const SM_CXMIN As Short = 28
    Public Const SM_CYMIN As Short = 29
    Public Const SM_CXSIZE As Short = 30
    Public Const SM_CYSIZE As Short = 31
    Public Const SM_CXFRAME As Short = 32
    Public Const SM_CYFRAME As Short = 33
    Public Const SM_CXMINTRACK As Short = 34
    Public Const SM_CYMINTRACK As Short = 35
    Public Const SM_CXDOUBLECLK As Short = 36
    Public Const SM_CYDOUBLECLK As Short = 37
    Public Const SM_CXICONSPACING As Short = 38
    Public Const SM_CYICONSPACING As Short = 39
    Public Const SM_MENUDROPALIGNMENT As Short = 40
    Public Const SM_PENWINDOWS As Short = 41
    Public Const SM_DBCSENABLED As Short = 42
    Public Const SM_CMOUSEBUTTONS As Short = 43

    Public Const GWL_WNDPROC As Short = (-4)
    Public Const GWL_HINSTANCE As Short = (-6)
    Public Const GWL_HWNDPARENT As Short = (-8)
    Public Const GWL_STYLE As Short = (-16)
    Public Const GWL_EXSTYLE As Short = (-20)
    Public Const GWL_USERDATA As Short = (-21)
    Public Const GWL_ID As Short = (-12)
    ''' <summary>
    ''' Window style bits of the title bar (WS_BORDER Or WS_DLGFRAME).
    ''' </summary>
    Public Const WS_CAPTION As Integer = &HC00000

    ''' <summary>
    ''' These are command values for the wCommand argument of WinHelp.
    ''' </summary>
    Public Const HELP_QUIT As Integer = &H2
    Public Const HELP_FINDER As Integer = &HB
    Public Const HELP_KEY As Short = &H101S

    ''' <summary>
    ''' The fixed-length attributes keep bfType inline as exactly two characters instead of a string
    ''' reference, so the structure can be marshaled by value.
    ''' </summary>
    Public Structure tagBITMAPFILEHEADER
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2)> Public bfType As String
        Dim bfSizev As Integer
        Dim bfReserved1 As Short
        Dim bfReserved2 As Short
        Dim bfOffBits As Integer
    End Structure

    Public Structure VIDEOCTLF
        Dim Wflg As Short                                       'F-CAM WINDOWS ｻｲｽﾞ夐　4:160x120 2:320x240 3:640x480
        Dim Pos As Short                                        'F-CAM 位置     1:右上 2:左上 3:左下 4:右下
        Dim UseFlg1 As Short
        Dim UseFlg2 As Short
        ''' <summary>
        ''' hzk1 and hzk2 are inline fixed 20-character buffers, not string references, so the
        ''' structure has a fixed size when marshaled.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Public hzk1 As String
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Public hzk2 As String
    End Structure

    ''' <summary>
    ''' DspLibInf and DspJpgInf fill this structure ByRef, and the 64-character inline fnm gives the
    ''' native side a fixed buffer to write the name into.
    ''' </summary>
    Public Structure JPEGLIB_INF
        Dim fken As Integer
        Dim dken As Integer
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public fnm As String
    End Structure


    Public Structure JPEGDATA_INF
        Dim dsize As Integer
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public data As String
    End Structure

    Public Structure JPEGFMT_INF
        Dim jpgsize As Integer
        Dim bmpwith As Integer
        Dim bmphigh As Integer
        Dim bmpsize As Integer
    End Structure

    ''' <summary>
    ''' Three Integers, two Shorts and six Integers total 40 bytes with no padding, which is the
    ''' size the native side expects for this header.
    ''' </summary>
    Public Structure tagBITMAPINFOHEADER
        Dim biSize As Integer
        Dim biWidth As Integer
        Dim biHeight As Integer
        Dim biPlanes As Short
        Dim biBitCount As Short
        Dim biCompression As Integer
        Dim biSizeImage As Integer
        Dim biXPelsPerMeter As Integer
        Dim biYPelsPerMeter As Integer
        Dim biClrUsed As Integer
        Dim biClrImportant As Integer
    End Structure

    '// VBNETDSP.vbp 用定数群 //
    '////////////////////////////////////////////////////////
    Public playprg, playexe, libdsp As Integer               'PLAY-GYAL [OCX DLL]存在確認Flg
    Public svpath As String                                  'PLAY-GYAL SAVE FILE PATH
    Public dspno As Short                                   'LIBDSP 号機(5-8)
    Public dispmode As Short
    Public regstname As String
    Public regstflg As Integer
    Public regstkey As String

    Public Const ser_key As String = "xxxx-xxxxxx"
    ''' <summary>
    ''' ctl_fnm is only a base name; inifileset appends one digit and ".ini" to it.
    ''' </summary>
    Public Const ser_fnm As String = "vbnetdsp.def"
    Public Const dir_fnm As String = "vbnetdsp.ini"
    Public Const ctl_fnm As String = "vbnetctl"        'コントロールファイル名'2005/02

    '// VBNETDSP.vbp 用 //
    Public Const Form1_Title As String = " 簡単監視WEBカメラ V4.0"

    Public Const version_no As Short = 4         'バージョンNo
    Public Const revsion_no As Short = 0         'リビジョンNo
    Public Const ctlver_no As Short = 0         'バージョンNo
    Public Const ctlrev_no As Short = 3         'リビジョンNo

    '// FORMLOAD関数Call FLAG
    Public form6call, form7call, form8call As Integer

    ''' <summary>
    ''' form8obj is typed Object, so with Option Strict Off any member access on it is resolved
    ''' late, at run time.
    ''' </summary>
    Public form8obj As Object

    '//自身のPATH NAME
    Public Mydir, Mydrv As String

    '/// 用語の定義 //
    Public Const capdspver As String = "VBNETDSP V4.0"
    Public Const ctit1 As String = "カメラ"
    Public Const ctit2 As String = "号機"

    '// ＣＡＰＤＳＰ使用される変数が定義される
    Public prgmode As Integer
    Public form1_load_sw As Integer                          '1:FORM1_LOAD済

    Public map_cnt As Integer                                '/// OPEN MAP設定関連(OpenMapDlg_Show) ///
    Public map_no As Integer                                 '[map_no]   :0なし 1-5
    Public map_rmode As Integer                              '[map_rmode]:0 送信設定 1 電話番号

    Public time3_fsw As Integer                              '0:一時停止 1:タイマー動作中 2:電源開始
    Public time3_ct As Integer

    Public helscnt As Integer                                '//緊急書込み(HelsLampDlg使用:1-10)
    Public helsck As Integer

    '//CLEAR画面時の設定値(MainForm-CLEARの横のシンボル)
    Public crtmode As Integer                                '//開始時のCRTMODE 0-2
    Public autchk As Integer                                 '//automセットする場合の設定フラグ
    Public owndstyle As Integer                              '//Ownerdraw Style

    Public menudef As Integer                                '//menuflg
    Public menubrk As Integer
    Public menuwht As Integer                                'menudefの状態

    '/////////////////// カメラコントロール群 VBNETCTL.OCX プロパティ定義 ///////////////////////////

    Public dbgflg(6), ckthrd(6), ckstart(6), ocxobj(6) As Integer '//slv_start(), slv_end() Function用

    ''' <summary>
    ''' inifileset fills each slot from the ninth field of a camera record and always ends it with a
    ''' backslash.
    ''' </summary>
    Public path(6) As String                                 '//カメラ設定ファイル保存用 outputpath
    ''' <summary>
    ''' In this mixed list at_run and at_wrt are Integer arrays, while at_hed and at_hedsv take the
    ''' String from the As clause that follows them.
    ''' </summary>
    Public at_run(6) As Integer, at_hed(6), at_hedsv(6) As String, at_wrt(6) As Integer
    ''' <summary>
    ''' inifileset assigns the brightness and colour slots straight from strings, which relies on
    ''' implicit conversion under Option Strict Off.
    ''' </summary>
    Public colmode(6), brtval(6), redval(6), greval(6), breval(6) As Integer

    '-----------///////////////////////////////////////////////

    '//ファイル名からディレクトリ情報を取得して返す
    Function GetPathnm(ByRef nm As String) As String
        Dim ct As Integer
        Dim pos As Integer

        GetPathnm = ""
        ct = Len(nm)

        If ct = 0 Then Exit Function

        ' The backward scan starts at the second-to-last character, so a trailing backslash is
        ' skipped and the result keeps the backslash it finds. For example, "C:\A\b.bmp" gives
        ' "C:\A\" and "C:\dir\" gives "C:\". With no backslash, "C:x.bmp" gives "C:" and "abc"
        ' gives "".
        pos = ct - 1

        For ct = 1 To Len(nm)
            If pos < 1 Then Exit For
            If Mid(nm, pos, 1) = "\" Then
                GetPathnm = Left(nm, pos)
                Exit Function
            End If
            pos = pos - 1
            If pos = 0 Then Exit For
        Next ct

        If Mid(nm, 2, 1) = ":" Then
            GetPathnm = Left(nm, 1) & ":"
        Else
            GetPathnm = ""
        End If

    End Function

    ''' <summary>
    ''' GetFilenm scans backward from the second-to-last character and returns the text after the
    ''' backslash it finds, for example "C:\A\b.bmp" gives "b.bmp". A name ending in a backslash
    ''' keeps that backslash, so "C:\A\" gives "A\". With no backslash the input comes back
    ''' unchanged, and an empty input returns "".
    ''' </summary>
    Function GetFilenm(ByRef nm As String) As String

        Dim ctr As Integer
        Dim pos As Integer

        GetFilenm = ""
        ctr = Len(nm)
        If ctr = 0 Then Exit Function
        pos = ctr - 1

        For ctr = 1 To Len(nm)
            If pos < 1 Then Exit For
            If Mid(nm, pos, 1) = "\" Then
                GetFilenm = Mid(nm, pos + 1)
                Exit Function
            End If
            pos = pos - 1
        Next ctr
        GetFilenm = nm

    End Function

    Function IToC(ByRef cmpnm As Integer) As String

        Dim str As String
        Dim m, n, o, p As Integer

        '///////////////////////////////
        If cmpnm = 0 Then
            IToC = "RGB24"
            Exit Function
        End If

        ' Hex drops leading zeros, so the value is left-padded with "20" (a space code) to eight
        ' hex digits. The bytes are then emitted lowest first: &H44434241 gives "ABCD", and &H4241
        ' pads to "20204241" and gives "AB" followed by two spaces.
        str = Right$("20202020" & Hex(cmpnm), 8)

        m = Val("&h" & Mid$(str, 1, 2))
        n = Val("&h" & Mid$(str, 3, 2))
        o = Val("&h" & Mid$(str, 5, 2))
        p = Val("&h" & Mid$(str, 7, 2))
        IToC = Chr(p) & Chr(o) & Chr(n) & Chr(m)

    End Function

    '///////////////////////////
    Function IToJis(ByVal no As Integer, ByVal typ As Integer) As String

        Dim cvt As String
        Dim j, t As Integer

        ' The digit count is clamped to 1 to 3, and digits beyond that count are dropped from the
        ' left. For example, 7 with typ 3 gives "００７", and 1234 with typ 3 gives "２３４".
        If typ < 1 Then
            t = 1
        ElseIf typ > 3 Then
            t = 3
        Else
            t = typ
        End If
        cvt = ""

        For j = 1 To t
            Select Case no Mod 10
                Case 0 : cvt = "０" & cvt
                Case 1 : cvt = "１" & cvt
                Case 2 : cvt = "２" & cvt
                Case 3 : cvt = "３" & cvt
                Case 4 : cvt = "４" & cvt
                Case 5 : cvt = "５" & cvt
                Case 6 : cvt = "６" & cvt
                Case 7 : cvt = "７" & cvt
                Case 8 : cvt = "８" & cvt
                Case 9 : cvt = "９" & cvt
                ' A negative number yields negative remainders, which land here and become a
                ' full-width space.
                Case Else : cvt = "　" & cvt
            End Select
            no = no \ 10
        Next

        IToJis = cvt

    End Function

    '\\\\\\\\ OPENMAP ACCESS FUNCTION
    '=====================================================================

    Function mapdataget(ByRef no As Integer) As Integer

        ' This local named val hides the Val function for the rest of mapdataget, so Val cannot be
        ' called inside it.
        Dim val As Integer


        '//初期設定時MAX 5まで(カメラ数)

        val = OpenMap_GetBin(0, 0)
        ' Only a count of 1 to 5 is accepted. Otherwise the function returns 0 and leaves map_cnt
        ' unchanged, so callers must check the return value before reading map_cnt.
        If val > 0 And val < 6 Then
            map_cnt = OpenMap_GetBin(3, no)
            mapdataget = 1                                                  '//データー有効
        Else
            mapdataget = 0
        End If
    End Function

    '///////////////////////////////////////////////////////////////////
    '//inifileset()    'CONTROL FILE GET SETTING DATA SET          [2005/02]
    ' uno カメラnoを取得する
    ' < 0  番任意 クラス呼び出し
    '  >0  番指定 クラス呼び出し
    '
    '///////////////////////////////////////////////////////////////////
    Function inifileset(ByVal uno As Integer) As Integer

        Dim buf1, ctlfnm As String
        Dim j As Integer
        '新規ﾌｧｲﾙ作成時用追加
        Dim verstr, buf2, buf3 As String
        Dim buf4, buf5, buf6 As String
        Dim buf7, buf8, buf9 As String
        Dim buf10, buf11 As String

        '/////////////////////////////////////////////
        On Error Resume Next

        ' Str$ puts a leading space before a positive number, and Right$ then keeps only the last
        ' digit of 10 plus uno. For example, uno 3 gives " 13" and the name "vbnetctl3.ini", uno
        ' -1 gives "vbnetctl9.ini", and uno 12 gives "vbnetctl2.ini".
        ctlfnm = ctl_fnm & Right$(Str$(10 + (uno)), 1) & ".ini"

        ' Resume Next is still active here, so a failing ChDir is ignored and the relative file
        ' name resolves against whatever directory is current. Errors after the next line jump to
        ' rderr.
        ChDir(Mydir)                    '// C:\PAL\CON1-8
        On Error GoTo rderr

        ' A missing control file returns 0 without creating one, leaving every global unchanged.
        If System.IO.File.Exists(ctlfnm) = False Then
            '新規作成                        2005/02

            inifileset = 0
            Exit Function

        Else

            ' File number 1 is fixed, so every exit after this open, including rderr, closes #1
            ' before returning.
            FileOpen(1, ctlfnm, OpenMode.Input)

            'VER114変更点 (2005/02)
            Input(1, verstr)

            ' The first field must equal capdspver exactly. On any other value, no records are
            ' read, the file is closed and the function still returns 1.
            If (verstr = capdspver) Then

                j = 0
                Dim tmp As Integer
                ' Six records of ten fields are read in fixed order: flag, at_run, at_wrt, colour
                ' mode, brightness, red, green, blue, directory and header text. Reading past the
                ' end of the file raises an error that goes to rderr.
                Do
                    Input(1, buf1)
                    Input(1, buf2)
                    Input(1, buf3)
                    Input(1, buf4)
                    Input(1, buf5)
                    Input(1, buf6)
                    Input(1, buf7)
                    Input(1, buf8)
                    Input(1, buf9)
                    Input(1, buf10)

                    ' Only records whose flag is 1 require their directory to exist. A missing one
                    ' aborts the whole load with 0, after the earlier slots have already been
                    ' overwritten.
                    If Val(buf1) = 1 Then

                        ' FLG=1の場合、ディレクトリ存在チェック
                        tmp = dirchk_sb(buf9)
                        If (tmp = 0) Then

                            'ディレクトリが存在しない場合、Retrun=0
                            inifileset = 0
                            FileClose(1)
                            Exit Function

                        End If

                    End If

                    path(j) = buf9
                    Call path_echk(path(j))                '//PATH NAME FORMAT CHK

                    dbgflg(j) = Val(buf1)
                    at_run(j) = Val(buf2)
                    at_wrt(j) = Val(buf3)

                    ' at_hed and at_hedsv both start with the same header text from the record.
                    at_hed(j) = buf10
                    at_hedsv(j) = buf10

                    colmode(j) = Val(buf4)
                    ' Unlike Val, which returns 0 for non-numeric text, these implicit
                    ' String-to-Integer conversions raise an error on bad text, which ends the
                    ' load through rderr with 0.
                    brtval(j) = buf5
                    redval(j) = buf6
                    greval(j) = buf7
                    breval(j) = buf8

                    j = j + 1

                Loop Until j > 5

                ' Three trailer fields follow the six records: crtmode, autchk and the save
                ' directory, which must exist for the load to succeed.
                Input(1, buf1)
                Input(1, buf2)
                Input(1, buf11)

                crtmode = Val(buf1)
                autchk = Val(buf2)


                '2005/07/19											
                tmp = dirchk_sb(buf11)
                If (tmp = 0) Then

                    'ディレクトリが存在しない場合、Retrun=0
                    inifileset = 0
                    FileClose(1)
                    Exit Function

                End If

                svpath = buf11
                Call path_echk(svpath)                         '//PATH NAME FORMAT CHK

            End If

            FileClose(1)

        End If

        ' A failed read stops the load and returns 0, so 1 means the file was read and every
        ' checked directory was found.
        inifileset = 1
        Exit Function

rderr:
        FileClose(1)
        inifileset = 0

    End Function

    '//  DIRECTORY CHECK ROUTINE                   [1993-08-08]
    Function dirchk_sb(ByVal dnm As String) As Short

        '///////////////////////////////////////////////////
        On Error GoTo sbend

        ' The result is -1 for an existing directory and 0 otherwise, including when an error
        ' occurs, so callers should compare it with 0 rather than with 1.
        If System.IO.Directory.Exists(dnm) = True Then
            dirchk_sb = -1
            Exit Function
        Else
            dirchk_sb = 0
            Exit Function
        End If

sbend:

        dirchk_sb = 0

    End Function

    '//  FILE CHECK ROUTINE                        [1993-08-08]
    Function filechk_sb(ByVal fnm As String) As String

        '///////////////////////////////////////////////////
        On Error GoTo sbend

        ' The result is the name itself when the file exists and "" otherwise, so an empty result
        ' means not found or not checkable.
        If System.IO.File.Exists(fnm) = True Then filechk_sb = fnm Else filechk_sb = ""

        '// NOT EXIST FILE
        Exit Function
sbend:

        filechk_sb = ""

    End Function

    '//PATH NAME CHECK (last char " \ ")
    Public Sub path_echk(ByRef dnm As String)

        ' An empty input becomes "\" because Right of an empty string is never a backslash.
        If Right(dnm, 1) <> "\" Then
            dnm = dnm & "\"
        End If

    End Sub
    '//OPTIONコントロールの状態を返す(X-claimer,movie,audio)
    Function ChkOptFlg(ByRef flgobj As System.Windows.Forms.CheckBox) As String

        '//CHECKED=1，UNCHECKED=0 を返す
        ChkOptFlg = "0"
        ' CheckState is 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so an
        ' indeterminate box also returns "1".
        If flgobj.CheckState > 0 Then ChkOptFlg = "1"

    End Function

    Function getdir(ByVal fnm As String) As String

        Dim len1 As Integer
        Dim ctr As Integer
        Dim flg As Integer
        Dim pos As Integer
        '///////////////////////////////

        len1 = Len(fnm)
        If len1 < 1 Then
            getdir = ""
            Exit Function

        End If
        flg = 0
        pos = 0
        ' The forward scan keeps the position of the last backslash, so a trailing backslash is
        ' kept. "C:\a\b.txt" gives "C:\a\", and "C:\a\" stays "C:\a\", where GetPathnm would give
        ' "C:\".
        For ctr = 1 To len1
            If Mid(fnm, ctr, 1) = "\" Then
                pos = ctr
                flg = 1

            End If
        Next

        ' With no backslash the first character is treated as a drive letter, so "D" and
        ' "Dfile.txt" both give "D:\".
        If flg = 0 Then
            getdir = Left(fnm, 1) & ":\"

        Else
            getdir = Left(fnm, pos)

        End If

    End Function

    '//MEG CONTROL ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private msgcnt As Integer

    Sub msgdisp(ByVal msg As String)

        Dim sdate, stime, msgstr As String

        ' DateString and TimeString give the current date as month-day-year and the time as
        ' hours:minutes:seconds, and they prefix each log line.
        sdate = DateString
        stime = TimeString

        msgcnt = msgcnt + 1
        ' msgcnt is shared across calls. When the count passes 2000, the box is cleared and the
        ' count reset, and the message that caused the clear becomes the first line of the new
        ' text.
        If msgcnt > 2000 Then
            msgcnt = 0
            Form8.DefInstance.Text1.Text = ""
        End If

        msgstr = "[" & sdate & " " & stime & "] " & msg & vbCrLf
        ' Each call rewrites the whole text box contents, so appending costs more as the log grows
        ' toward the clear threshold.
        Form8.DefInstance.Text1.Text = Form8.DefInstance.Text1.Text & msgstr

    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////

    Sub HelpDisp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs, ByVal FName As System.Windows.Forms.Form)
        '/////////////////////////////////////////////////////////////////////
        '// 機能       : HELP DISP 処理
        '// -------------------------------------------------------------------

        Dim helpnm As String


        '//////////////////////////////////////////
        On Error Resume Next

        ' The help file name is appended directly to Mydir, so Mydir must already end with a
        ' backslash. Any error from showing help is ignored by Resume Next.
        helpnm = Mydir & "USBLANV4.chm"

        Call System.Windows.Forms.Help.ShowHelp(FName, helpnm)
    End Sub

End Module
