' Shared declarations and helpers for a capture-file viewer and editor: Win32 constants, interop
' structures, Declare entry points into CAPDPCTDLL.dll and the user32, kernel32, gdi32 and msvfw32
' libraries, and module-wide state. Settings flow from inifilefet, which seeds default directories
' and then overwrites them from the ini file, to inifset, which writes the same fields back in the
' same order. filedsp and libdsp probe the disk for capture and library files of one date and
' record hits in the srcno/srcfnm and libno/libfnm tables. Both ini routines switch to mydrv and
' mydir first, so those must be set before either runs.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module Module1
    ''' <summary>
    ''' Indices for GetSystemMetrics; each selects one screen or window measurement, and the Short
    ''' values widen to its Integer nIndex parameter.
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
    ''' <summary>
    ''' Negative offsets for GetWindowLongA and SetWindowLongA; they fit in Short and sign-extend
    ''' unchanged to the Integer nIndex parameter.
    ''' </summary>
    Public Const GWL_WNDPROC As Short = (-4)
    Public Const GWL_HINSTANCE As Short = (-6)
    Public Const GWL_HWNDPARENT As Short = (-8)
    Public Const GWL_STYLE As Short = (-16)
    Public Const GWL_EXSTYLE As Short = (-20)
    Public Const GWL_USERDATA As Short = (-21)
    Public Const GWL_ID As Short = (-12)
    ''' <summary>
    ''' DIB_RGB_COLORS is the colour-use argument for GetDIBits and SetDIBitsToDevice, and SRCCOPY
    ''' is the raster operation for BitBlt.
    ''' </summary>
    Public Const DIB_RGB_COLORS As Short = 0 ' color table in RGBs
    Public Const SRCCOPY As Integer = &HCC0020 ' dest = source
    ''' <summary>
    ''' Command codes for the wCommand parameter of WinHelp.
    ''' </summary>
    Public Const HELP_QUIT As Integer = &H2
    Public Const HELP_FINDER As Integer = &HB
    Public Const HELP_KEY As Short = &H101
    ''' <summary>
    ''' Combo-box message for SendMessageA that selects the item whose index is passed in wpara.
    ''' </summary>
    Public Const CB_SETCURSEL As Short = &H14E
    Const STANDARD_RIGHTS_REQUIRED As Integer = &HFF0000
    Const SYNCHRONIZE As Integer = &H100000
    Const MUTANT_QUERY_STATE As Short = &H1
    ''' <summary>
    ''' Combined access mask for OpenMutexA: &amp;HFF0000 Or &amp;H100000 Or &amp;H1 gives
    ''' &amp;H1F0001. The three parts stay private, so only the combined value is exposed.
    ''' </summary>
    Public Const MUTEX_ALL_ACCESS As Integer = STANDARD_RIGHTS_REQUIRED Or SYNCHRONIZE Or MUTANT_QUERY_STATE
    Public hdrawdibDc As Integer
    ''' <summary>
    ''' Filled ByRef by DspLibInf and DspJpgInf. Structure fields are laid out sequentially in
    ''' declared order, and fnm is an inline fixed-size buffer, so changing the order or SizeConst
    ''' breaks the native layout.
    ''' </summary>
    Public Structure JPEGLIB_INF
        Dim fken As Integer
        Dim dken As Integer
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public fnm As String '64Byte
    End Structure
    ''' <summary>
    ''' Filled per record by CapEditGetRecInf. The native side depends on this exact order and these
    ''' sizes: two Integers followed by six Shorts.
    ''' </summary>
    Public Structure CAPEDITRECINF
        Dim recno As Integer
        Dim jpgsize As Integer
        Dim yy As Short
        Dim mm As Short
        Dim dd As Short
        Dim h As Short
        Dim m As Short
        Dim d As Short
    End Structure
    Public Const Form1_Title = " 【WEBカメラ編集画面　Ver 4.0】"
    Public regstname As String
    Public regstkey As String
    Public Const ser_fnm As String = "capdspvb.def"
    Public Const ser_key As String = "xxxx-xxxxxx"
    Public regstflg As Integer
    Public tempdir As String
    ''' <summary>
    ''' mydir and mydrv are the working location that inifset and inifilefet switch to and that
    ''' HelpDisp prefixes onto the help file name; mydir must end with a backslash.
    ''' </summary>
    Public mydir As String
    Public mydrv As String
    Public Const myver_no As Short = 0
    Public Const myrev_no As Short = 2
    Public Const testcapver As String = "VBNETEDT V4.0"
    Public Const inifilnm As String = "vbnetedt.ini"
    Public Const caplibname As String = "CAPLIB"
    Public mhndl As Integer
    Public cyyyy As String
    Public cmm As String
    Public cdd As String
    Public selno As Integer
    Public flkn As Integer
    Public caplib As String
    Public caplibfnm As String
    Public form3obj As Object
    Public form3ret As Object
    Public capldir As String
    Public avicnvkn As Integer
    Public avistart As Integer
    Public avistatus As Integer
    Public avicnt As Integer
    Public avidir As String
    ''' <summary>
    ''' Colours and on/off switches persisted by inifset and restored by inifilefet.
    ''' </summary>
    Public backcol As Integer
    Public backcolsw As Integer
    Public formcol As Integer
    Public formcolsw As Integer
    Public form7ret As Integer
    Public backcoldef As Integer
    Public formcoldef As Integer
    Public avidayset As Integer
    Public avidayno As Integer
    Structure VIDEOCTLF
        Dim Wflg As Short
        Dim Pos As Short
        Dim UseFlg1 As Short
        Dim UseFlg2 As Short
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Public hzk1 As String
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Public hzk2 As String
    End Structure


    ''' <summary>
    ''' Receives the output of GetObjectA; the nblen argument must be the byte size of this
    ''' structure.
    ''' </summary>
    Structure tagBITMAP
        Dim bmType As Integer
        Dim bmWidth As Integer
        Dim bmHeight As Integer
        Dim bmWidthBytes As Integer
        Dim bmPlanes As Short
        Dim bmBitsPixel As Short
        Dim bmBits As Integer
    End Structure

    Structure tagBITMAPFILEHEADER
        Dim bfType As Short
        Dim bfSizev As Integer
        Dim bfReserved1 As Short
        Dim bfReserved2 As Short
        Dim bfOffBits As Integer
    End Structure

    ''' <summary>
    ''' Passed ByRef to GetDIBits, SetDIBitsToDevice and DrawDibDraw as the header describing the
    ''' pixel buffer; biSize must hold the structure's size before those calls.
    ''' </summary>
    Structure tagBITMAPINFOHEADER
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
    Structure JPEGDATA_INF
        Dim dsize As Integer
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public data As String
    End Structure
    Public form9obj As Object
    ''' <summary>
    ''' Filled by GetClientRect in left, top, right, bottom order.
    ''' </summary>
    Structure tagRECT
        Dim left_Renamed As Integer
        Dim top As Integer
        Dim right_Renamed As Integer
        Dim bottom As Integer
    End Structure
    ''' <summary>
    ''' Per-hour hit table filled by filedsp. Element a (0 to 23) is 1 with the file name in srcfnm
    ''' when a capture file for that hour exists, otherwise 0 with an empty name; filedsp does not
    ''' touch element 24.
    ''' </summary>
    Public srcno(24) As Byte
    Public srcfnm(24) As String
    Public srcpkn(24) As Integer
    ''' <summary>
    ''' Capture directories saved and restored by the ini routines, which write and read only
    ''' elements 0 to 4.
    ''' </summary>
    Public capjdir(6) As String
    Public totsrcno(31, 24) As Byte
    Public totsrcfnm(31, 24) As String
    Public tdidx(800) As Byte
    Public thidx(800) As Byte
    ''' <summary>
    ''' Library hit table filled by libdsp, indexed by day (0 to 31) and sl (0 to 5). An entry holds
    ''' 1, with the file name in libfnm, when that library file exists.
    ''' </summary>
    Public libno(31, 5) As Byte
    Public libfnm(31, 5) As String
    Public avifnm(800) As String
    ''' <summary>
    ''' A Declare with no charset modifier marshals String arguments as ANSI, which matches the
    ''' A-suffixed Win32 entry points below.
    ''' </summary>
    Public Declare Function Dll_Start_Rtn Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function Dll_End_Rtn Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function BitDispInit Lib "CAPDPCTDLL.dll" (ByVal hwnd As Integer) As Integer
    Public Declare Function BitDispEnd Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function BitDispWindSet Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal hwnd As Integer) As Integer
    Public Declare Function BitMapDisplay Lib "CAPDPCTDLL.dll" (ByVal no As Integer, ByVal Fname As String) As Integer
    Public Declare Function BitDispWindReset Lib "CAPDPCTDLL.dll" (ByVal no As Integer) As Integer
    Public Declare Function BitMapCopy Lib "CAPDPCTDLL.dll" (ByVal inno As Integer, ByVal otno As Integer) As Integer
    Public Declare Function JpgWrtLib Lib "CAPDPCTDLL.dll" (ByVal jpgdir As String, ByVal libno As Integer, ByVal ascdate As String) As Integer
    Public Declare Function JpgDispInit Lib "CAPDPCTDLL.dll" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer) As Integer
    Public Declare Function JpgDispEnd Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function DspLibInf Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal libno As Integer, ByRef inf As JPEGLIB_INF) As Integer
    Public Declare Function DspJpgInf Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal libnm As String, ByRef inf As JPEGLIB_INF) As Integer
    Public Declare Function DspJpgLib Lib "CAPDPCTDLL.dll" (ByVal typ As Integer, ByVal jpgdir As String, ByVal jpglib As String, ByVal frame As Integer, ByVal OtWnd As Integer) As Integer
    Public Declare Function JpgDispCopy Lib "CAPDPCTDLL.dll" (ByVal typ As Integer) As Integer
    Public Declare Function CaplibCreat Lib "CAPDPCTDLL.dll" (ByVal capfnm As String) As Integer
    Public Declare Function CapLibAdd Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal ifnm As String, ByVal capdir As String, ByVal ofnm As String) As Integer
    Public Declare Function CapEditOpen Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal fnm As String) As Integer
    Public Declare Function CapEditClose Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function CapEditBmpDsp Lib "CAPDPCTDLL.dll" (ByVal recno As Integer, ByVal dspwnd As Integer) As Integer
    Public Declare Function CapEditGetInf Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function CapEditGetRecInf Lib "CAPDPCTDLL.dll" (ByVal recno As Integer, ByRef pcrinf As CAPEDITRECINF) As Integer
    Public Declare Function CapEditSetDateInf Lib "CAPDPCTDLL.dll" (ByVal recno As Integer, ByVal hzk As String) As Integer
    Public Declare Function CapEditSetJpgRec Lib "CAPDPCTDLL.dll" (ByVal recno As Integer, ByVal bfnm As String) As Integer
    Public Declare Function CapEditAddJpgRec Lib "CAPDPCTDLL.dll" (ByVal recno As Integer, ByVal bfnm As String, ByVal flg As Integer) As Integer
    Public Declare Function CapEditDelJpgRec Lib "CAPDPCTDLL.dll" (ByVal recno As Integer) As Integer
    Public Declare Function CapEditSave Lib "CAPDPCTDLL.dll" (ByVal libdir As String, ByVal fnm As String) As Integer
    Public Declare Function BitFileDisp Lib "CAPDPCTDLL.dll" (ByVal hwnd As Integer, ByVal fnm As String) As Integer
    Public Declare Function GetDirName Lib "CAPDPCTDLL.dll" (ByVal inidir As String, ByVal fnm As String, ByVal filter_Renamed As String, ByVal wnd As Integer) As Integer
    Public Declare Function CapBitDateDisp Lib "CAPDPCTDLL.dll" (ByVal hdc As Integer, ByVal width As Integer, ByVal high As Integer, ByVal dsw As Integer, ByVal dtxt As String) As Integer
    Public Declare Function StartExec_Set Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer
    Public Declare Function EndExec_Set Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function Get_Exec_Mode Lib "CAPDPCTDLL.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer
    Public Declare Function FindWindowA Lib "user32" (ByVal clsnm As String, ByVal winnm As String) As Integer
    Public Declare Function GetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Declare Function SetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    ''' <summary>
    ''' bf is the first element of a Byte array passed ByRef, so the call writes into that array,
    ''' and bln must not exceed the array length. The same idiom passes pixel buffers to GetDIBits,
    ''' SetDIBitsToDevice and DrawDibDraw.
    ''' </summary>
    Public Declare Function GetTempPathA Lib "kernel32" (ByVal bln As Integer, ByRef bf As Byte) As Integer
    Public Declare Function CreateMutexA Lib "kernel32" (ByVal attr As Integer, ByVal owner As Integer, ByVal nm As String) As Integer
    Public Declare Function OpenMutexA Lib "kernel32" (ByVal Access As Integer, ByVal Handle As Integer, ByVal lpName As String) As Integer
    Public Declare Function ReleaseMutex Lib "kernel32" (ByVal hndl As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hndl As Integer) As Integer
    Public Declare Function InvalidateRect Lib "user32" (ByVal hwnd As Integer, ByRef rect As System.Drawing.Rectangle, ByVal flg As Integer) As Integer
    Public Declare Function SendMessageA Lib "user32" (ByVal hwnd As Integer, ByVal msg As Integer, ByVal wpara As Integer, ByVal lpara As Integer) As Integer
    Public Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function GetClientRect Lib "user32" (ByVal hwnd As Integer, ByRef lpRect As tagRECT) As Integer
    Public Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    Public Declare Function CreateCompatibleBitmap Lib "gdi32" (ByVal hdc As Integer, ByVal nx As Integer, ByVal ny As Integer) As Integer
    Public Declare Function GetObjectA Lib "gdi32" (ByVal hgdiobj As Integer, ByVal nblen As Integer, ByRef bmpobj As tagBITMAP) As Integer
    Public Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer
    Public Declare Function DeleteDC Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function GetDIBits Lib "gdi32" (ByVal in_hDC As Integer, ByVal in_hbmp As Integer, ByVal st As Integer, ByVal lsu As Integer, ByRef to_hbit As Byte, ByRef bmp As tagBITMAPINFOHEADER, ByVal typ As Integer) As Integer
    Public Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal obj As Integer) As Integer
    Public Declare Function CreateCompatibleDC Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function GetMapMode Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function SetMapMode Lib "gdi32" (ByVal hdc As Integer, ByVal mapmode As Integer) As Integer
    Public Declare Function BitBlt Lib "gdi32" (ByVal hdcDest As Integer, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As Integer, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Integer
    Public Declare Function SetDIBitsToDevice Lib "gdi32" (ByVal hdc As Integer, ByVal XDest As Integer, ByVal YDest As Integer, ByVal dwWidth As Integer, ByVal dwHeight As Integer, ByVal XSrc As Integer, ByVal YSrc As Integer, ByVal uStartScan As Integer, ByVal cScanLines As Integer, ByRef lpvBits As Byte, ByRef lpbmi As tagBITMAPINFOHEADER, ByVal fuColorUse As Integer) As Integer
    Public Declare Function DrawDibOpen Lib "msvfw32" () As Integer
    Public Declare Function DrawDibClose Lib "msvfw32" (ByVal hdd As Integer) As Integer
    Public Declare Function DrawDibDraw Lib "msvfw32" (ByVal hdrawdibDc As Integer, ByVal hdc As Integer, ByVal xdst As Integer, ByVal ydst As Integer, ByVal dxdst As Integer, ByVal dydst As Integer, ByRef vfmt As tagBITMAPINFOHEADER, ByRef lpbits As Byte, ByVal XSrc As Integer, ByVal YSrc As Integer, ByVal dxsrc As Integer, ByVal dysrc As Integer, ByVal flg As Integer) As Integer
    Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
    Public Declare Function CapToAviConv Lib "CAPDPCTDLL.dll" (ByVal wnd As Integer, ByVal capfnm As String, ByVal avifnm As String, ByVal dwnd As Integer, ByVal typ As Integer, ByVal frm As Integer, ByVal day_Renamed As Integer) As Integer
    Public Declare Function CapAviInit Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function CapAviEnd Lib "CAPDPCTDLL.dll" () As Integer
    Public Declare Function Disk_Inf_Disp Lib "CAPDPCTDLL.dll" (ByVal dwnd As Integer) As Integer
    Public Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' Returns Dir1 with a trailing backslash. For example, C:\CAP becomes C:\CAP\, C:\CAP\ is
    ''' returned unchanged, and an empty string becomes \. filedsp and libdsp concatenate file names
    ''' directly onto fdir, so they need a directory in this form.
    ''' </summary>
    Function patheset(ByVal Dir1 As String) As String
        If Not Right(Dir1, 1) = "\" Then patheset = Dir1 & "\" : Exit Function
        patheset = Dir1
    End Function
    ' Function:cmb combo box set
    ' Argument: cmb(in/out) Combo Box
    ' mkn(in) combo box most max cnt
    ' txt(in) string
    Public Sub combset(ByRef cmb As System.Windows.Forms.ComboBox, ByRef mkn As Integer, ByRef txt As String)
        Dim a As Integer, ua As Integer
        ' Only the first mkn items are searched, so mkn must not exceed Items.Count or Items.Item
        ' raises an error. An mkn of zero leaves the combo box untouched.
        If mkn = 0 Then Exit Sub
        For a = 0 To mkn - 1
            If cmb.GetItemText(cmb.Items.Item(a)) = txt Then
                cmb.Text = txt
                Exit Sub
            End If
        Next a
        ' With no match, the last searched item is chosen; for items A, B, C with mkn 3 and txt X,
        ' Text becomes C.
        cmb.Text = cmb.GetItemText(cmb.Items.Item(mkn - 1))
    End Sub
    ''' <summary>
    ''' Returns the 1-based position of txt among the first mkn items, so B in A, B, C gives 2. A
    ''' result of 0 means no match or an mkn of 0.
    ''' </summary>
    Public Function combget(ByRef cmb As System.Windows.Forms.ComboBox, ByRef mkn As Integer, ByRef txt As String) As Integer
        Dim a As Integer
        If mkn = 0 Then combget = 0 : Exit Function
        For a = 0 To mkn - 1
            If cmb.GetItemText(cmb.Items.Item(a)) = txt Then combget = a + 1 : Exit Function
        Next a
        combget = 0
    End Function
    ''' <summary>
    ''' Returns -1, the numeric value of True, when dnm is an existing directory; a missing
    ''' directory or any raised error falls through the label to 0.
    ''' </summary>
    Function dirchk_sb(ByVal dnm As String) As Short
        On Error GoTo dirchk_sbend
        If System.IO.Directory.Exists(dnm) Then
            dirchk_sb = -1
            Exit Function
        End If
dirchk_sbend:
        dirchk_sb = 0
    End Function
    ''' <summary>
    ''' Returns the first name Dir finds for fnm, which may contain wildcards. The name comes back
    ''' bare, without its directory; no match or an error gives an empty string.
    ''' </summary>
    Function filechk_sb(ByVal fnm As String) As String
        Dim fn As String
        On Error GoTo filechk_sbend
        fn = Dir(fnm, FileAttribute.Normal)
        If fn = "" Then filechk_sb = "" : Exit Function
        filechk_sb = fn
        Exit Function
filechk_sbend:
        filechk_sb = ""
    End Function
    ''' <summary>
    ''' For number no and the date Y-m-d, probes fdir once per hour (0 to 23) for a matching capture
    ''' file and records the result in srcno and srcfnm.
    ''' </summary>
    Sub filedsp(ByVal no As Integer, ByVal fdir As String, ByVal Y As Integer, ByVal m As Integer, ByVal d As Integer)
        Dim a As Integer
        Dim bf1, bf2, bf3, macc, mcnt, fn As String
        On Error Resume Next
        ' Str puts a leading space before positive numbers, so adding 10000 or 100 and keeping the
        ' right-hand digits gives zero-padded fields. For example, Y 2023, m 5, d 7 give 2023, 05
        ' and 07, making bf1 20230507.
        bf1 = Right(Str(10000 + Y), 4) & Right(Str(100 + m), 2) & Right(Str(100 + d), 2)
        ' Only the last digit of no is kept: no 3 gives " 13" and so 3, while no 12 gives 2. fdir
        ' is concatenated as is and must end with a backslash.
        bf2 = fdir & "CAPSAV" & Right(Str(10 + no), 1) & "_" & bf1 & "_"
        bf3 = "??.cap"
        For a = 0 To 23
            ' Two-digit hour, so a 7 gives 07 and the pattern becomes fdir followed by
            ' CAPSAV3_20230507_07??.cap; each ? matches any one character.
            mcnt = Right("00" & Str(100 + a), 2)
            macc = bf2 & mcnt & bf3
            ' Dir returns only the first match, so further files for the same hour are not
            ' recorded.
            fn = Dir(macc, FileAttribute.Normal)
            If fn = "" Then
                srcno(a) = 0 : srcfnm(a) = ""
            Else
                srcno(a) = 1 : srcfnm(a) = fn
            End If
        Next a
    End Sub
    ''' <summary>
    ''' Checks whether the library file for sl and the date Y-m-day_Renamed exists in fdir, and
    ''' records the result in libno and libfnm at [day_Renamed, sl].
    ''' </summary>
    Sub libdsp(ByVal fdir As String, ByVal sl As Integer, ByVal Y As Integer, ByVal m As Integer, ByVal day_Renamed As Integer)
        Dim bf1, bf2, fn As String
        On Error Resume Next
        ' Same zero-padding technique as in filedsp: 2023, 5, 7 give 20230507.
        bf1 = Right(Str(10000 + Y), 4) & Right(Str(100 + m), 2) & Right(Str(100 + day_Renamed), 2)
        ' Right(..., 1) keeps the last digit of sl, so sl 2 with 2023-05-07 gives
        ' CAPLIB2_20230507.CAP. The name has no wildcard, so Dir only confirms that exact file.
        bf2 = caplibname & Right("00" & Str(100 + sl), 1) & "_" & bf1 & ".CAP"
        fn = fdir & bf2
        bf2 = Dir(fn, FileAttribute.Normal)
        ' An index outside 0 to 31 or 0 to 5 raises an error that On Error Resume Next skips, so
        ' nothing is recorded for it.
        If bf2 = "" Then
            libno(day_Renamed, sl) = 0 : libfnm(day_Renamed, sl) = ""
        Else
            libno(day_Renamed, sl) = 1 : libfnm(day_Renamed, sl) = bf2
        End If
    End Sub
    ''' <summary>
    ''' Formats no as exactly typ full-width digits, with typ clamped to 1 to 3, building from the
    ''' least significant digit leftward. For example, no 45 with typ 3 gives ０４５, and no 1234 with
    ''' typ 3 drops the high digit and gives ２３４.
    ''' </summary>
    Function IToJis(ByVal no As Integer, ByVal typ As Integer) As String
        Dim a, ccnt, dt, sd As Integer
        ccnt = typ
        If ccnt < 1 Then ccnt = 1
        If ccnt > 3 Then ccnt = 3
        IToJis = ""
        sd = no
        For a = 1 To ccnt
            dt = sd Mod 10
            Select Case dt
                Case 0
                    IToJis = "０" & IToJis
                Case 1
                    IToJis = "１" & IToJis
                Case 2
                    IToJis = "２" & IToJis
                Case 3
                    IToJis = "３" & IToJis
                Case 4
                    IToJis = "４" & IToJis
                Case 5
                    IToJis = "５" & IToJis
                Case 6
                    IToJis = "６" & IToJis
                Case 7
                    IToJis = "７" & IToJis
                Case 8
                    IToJis = "８" & IToJis
                Case 9
                    IToJis = "９" & IToJis
                ' Reached only for a negative no, where Mod yields a negative remainder. For
                ' example, -5 with typ 2 gives ０ followed by a full-width space.
                Case Else
                    IToJis = "　" & IToJis
            End Select
            ' Fix truncates toward zero after floating-point division, so 45 becomes 4 and -5
            ' becomes 0.
            sd = Fix(sd / 10)
        Next a
    End Function
    ''' <summary>
    ''' After an OK/Cancel confirmation, writes the settings that inifilefet reads back; the field
    ''' order and line grouping must stay identical in both routines.
    ''' </summary>
    Sub inifset()
        Dim ret As Integer
        ' ************ メインルーチン  ************
        On Error Resume Next
        ret = MsgBox(inifilnm & "を保存しますか", MsgBoxStyle.OkCancel)
        If ret = MsgBoxResult.Cancel Then Exit Sub
        ' Changes the process's current drive and directory, and the change persists after this
        ' Sub returns.
        ChDrive(mydrv)
        ChDir(mydir)
        Dim bf1 As String
        Dim a As Integer
        bf1 = mydir & inifilnm
        ' File number 1 is fixed, so it must not already be open elsewhere. If the open fails, On
        ' Error Resume Next lets each later write fail silently as well.
        FileOpen(1, bf1, OpenMode.Output)
        ' The version tag goes first; inifilefet ignores the file unless this line equals
        ' testcapver.
        WriteLine(1, testcapver)
        For a = 0 To 4
            WriteLine(1, capjdir(a))
        Next a
        WriteLine(1, capldir)
        WriteLine(1, avidir)
        ' WriteLine puts both values on one comma-separated line; Str adds a leading space, which
        ' Val ignores when the file is read back.
        WriteLine(1, Str(backcolsw), Str(formcolsw))
        WriteLine(1, Str(formcol), Str(backcol))
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Loads capjdir, capldir, avidir and the colour settings, falling back to the defaults set
    ''' first when the file is absent or carries a different version tag.
    ''' </summary>
    Sub inifilefet()
        Dim bf1, bf2, bf3, bf4, ud As String
        Dim a As Integer
        On Error Resume Next
        ChDrive(mydrv)
        ChDir(mydir)
        ' Defaults are set before the file is checked, so every early exit leaves them in place.
        ' formcol and backcol get no default here and keep whatever they held.
        capjdir(0) = "C:\CAP\CAP1\"
        capjdir(1) = "C:\CAP\CAP1\"
        capjdir(2) = "C:\CAP\CAP1\"
        capjdir(3) = "C:\CAP\CAP1\"
        capjdir(4) = "C:\CAP\CAP1\"
        capldir = "C:\CAP\"
        avidir = "C:\CAP\AVI\"
        backcolsw = 0 : formcolsw = 0
        ' Dir looks in the current directory set above, and loading proceeds only when the name it
        ' returns equals inifilnm exactly.
        ud = Dir$(inifilnm, FileAttribute.Normal)
        If Not ud = inifilnm Then Exit Sub
        FileOpen(1, inifilnm, OpenMode.Input)
        ' Input reads one comma- or line-delimited field at a time, in the order inifset wrote
        ' them.
        Input(1, bf1)
        If Not bf1 = testcapver Then FileClose(1) : Exit Sub
        For a = 0 To 4
            Input(1, bf2)
            capjdir(a) = bf2
        Next a
        Input(1, bf2)
        capldir = bf2
        Input(1, bf2)
        avidir = bf2
        ' Two fields from one line, backcolsw then formcolsw, matching the order inifset writes
        ' them.
        Input(1, bf2)
        Input(1, bf3)
        backcolsw = Val(bf2)
        formcolsw = Val(bf3)
        ' formcol is read before backcol, the same order in which inifset writes them.
        Input(1, bf2)
        Input(1, bf3)
        formcol = Val(bf2)
        backcol = Val(bf3)
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Byte count of a 24-bit X by Y image with the width rounded up to a multiple of 8, which also
    ''' makes each row a multiple of 4 bytes, as DIB scan lines require. For example, with X 641 and
    ''' Y 480, Fix(80.125) is 80 with remainder 1, so the width becomes 648 and 648 × 480 × 3 =
    ''' 933120; X 640 gives 921600.
    ''' </summary>
    Public Function bmtsizeset(ByVal X As Integer, ByVal Y As Integer) As Integer
        Dim bmpsiz1, i1, wkno As Integer
        bmpsiz1 = Fix(X / 8)
        i1 = X Mod 8
        If i1 <> 0 Then
            wkno = (bmpsiz1 + 1) * 8
        Else
            wkno = X
        End If
        bmtsizeset = wkno * Y * 3
    End Function
    ''' <summary>
    ''' Returns fnm up to and including its last backslash, so C:\CAP\a.cap gives C:\CAP\; an empty
    ''' input gives an empty string.
    ''' </summary>
    Function getdir(ByVal fnm As String) As String
        Dim ret, a, adrs, p1 As Integer
        ret = Len(fnm)
        If ret < 1 Then getdir = "" : Exit Function
        adrs = 0 : p1 = 0
        For a = 1 To ret
            If Mid(fnm, a, 1) = "\" Then adrs = a : p1 = 1
        Next a
        ' With no backslash, the first character is treated as a drive letter, so D gives D:\.
        If p1 = 0 Then getdir = Left(fnm, 1) & ":\" : Exit Function
        getdir = Left(fnm, adrs)
    End Function
    ''' <summary>
    ''' Opens the help file in mydir through Help.ShowHelp with FName as the parent; mydir must end
    ''' with a backslash, and any error is ignored.
    ''' </summary>
    Public Sub HelpDisp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs, ByVal FName As System.Windows.Forms.Form)
        Dim bf As String
        On Error Resume Next
        bf = mydir + "USBLANV4.chm"
        System.Windows.Forms.Help.ShowHelp(FName, bf)
    End Sub
End Module
