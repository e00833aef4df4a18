' Holds bitmap frames in three slots (0, 1 and a work slot requested as 9), along with the Win32,
' DrawDib and DLL declarations that process them. bmphget and capwhget load BMP files into a
' slot's header and pixel array. videodsp and Get_bmtfile draw a slot through hdrawdibDc, and
' bmpfwrt writes slots 0 and 1 back to cap0.bmp and cap1.bmp in mydir. BmpSend copies those two
' files in turn into a destination folder and records progress in that folder's cap.ctl, while
' cmdst, cmded and getsndcnt maintain the 30-entry destination table. Every file helper uses file
' number 1, so one helper's file must be closed before another opens.
Option Strict Off
Option Explicit On
Module Module1
	
	
	Public Const HELP_QUIT As Integer = &H2
	Public Const HELP_FINDER As Integer = &HB
	Public Const HELP_KEY As Short = &H101s
	''' <summary>
	''' DrawDibOpen yields the handle kept in hdrawdibDc. DrawDibDraw receives a slot's info header
	''' and the first element of its pixel array ByRef, so the native side reads the pixel data from
	''' that address.
	''' </summary>
	Declare Function DrawDibOpen Lib "msvfw32" () As Integer
	Declare Function DrawDibClose Lib "msvfw32" (ByVal hdd As Integer) As Integer
	Declare Function DrawDibDraw Lib "msvfw32" (ByVal hdrawdibDc As Integer, ByVal hdc As Integer, ByVal xdst As Integer, ByVal ydst As Integer, ByVal dxdst As Integer, ByVal dydst As Integer, ByRef vfmt As tagBITMAPINFOHEADER, ByRef lpbits As Byte, ByVal xsrc As Integer, ByVal ysrc As Integer, ByVal dxsrc As Integer, ByVal dysrc As Integer, ByVal flg As Integer) As Integer
	
	Public Const GWL_WNDPROC As Short = (-4)
	Public Const GWL_HINSTANCE As Short = (-6)
	Public Const GWL_HWNDPARENT As Short = (-8)
	Public Const GWL_STYLE As Short = (-16)
	Public Const GWL_EXSTYLE As Short = (-20)
	Public Const GWL_USERDATA As Short = (-21)
	Public Const GWL_ID As Short = (-12)
	
	Declare Function GetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
	Declare Function SetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
	Declare Function GetClientRect Lib "user32" (ByVal hwnd As Integer, ByRef lpRect As tagRECT) As Integer
	Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
	Declare Function WinHelp Lib "user32"  Alias "WinHelpA"(ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
	
	Declare Function GetTempPathA Lib "kernel32" (ByVal bln As Integer, ByRef bf As Byte) As Integer
	
	Declare Function CreateMutexA Lib "kernel32" (ByVal attr As Integer, ByVal owner As Integer, ByVal nm As String) As Integer
	Private Const STANDARD_RIGHTS_REQUIRED As Integer = &HF0000
	Private Const SYNCHRONIZE As Integer = &H100000
	Private Const MUTANT_QUERY_STATE As Short = &H1s
	Public Const MUTEX_ALL_ACCESS As Boolean = True
	
	Declare Function OpenMutexA Lib "kernel32" (ByVal Access As Integer, ByVal Handle As Integer, ByVal lpName As String) As Integer
	Declare Function ReleaseMutex Lib "kernel32" (ByVal hndl As Integer) As Integer
	Declare Function CloseHandle Lib "kernel32" (ByVal hndl As Integer) As Integer
	Declare Function CreateCompatibleBitmap Lib "gdi32" (ByVal hdc As Integer, ByVal nx As Integer, ByVal ny As Integer) As Integer
	''' <summary>
	''' The callers pass 24 as the buffer length, which is the size of tagBITMAP: four Integers (16
	''' bytes), two Shorts (4) and one more Integer (4).
	''' </summary>
	Declare Function GetObjectA Lib "gdi32" (ByVal hgdiobj As Integer, ByVal nblen As Integer, ByRef bmpobj As tagBITMAP) As Integer
	Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer
	Declare Function DeleteDC Lib "gdi32" (ByVal hdc As Integer) As Integer
	Declare Function GetDIBits Lib "gdi32" (ByVal in_hDC As Integer, ByVal in_hbmp As Integer, ByVal st As Integer, ByVal lsu As Integer, ByRef to_hbit As Byte, ByRef bmp As tagBITMAPINFOHEADER, ByVal typ As Integer) As Integer
	Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal obj As Integer) As Integer
	Declare Function CreateCompatibleDC Lib "gdi32" (ByVal hdc As Integer) As Integer
	Declare Function GetMapMode Lib "gdi32" (ByVal hdc As Integer) As Integer
	Declare Function SetMapMode Lib "gdi32" (ByVal hdc As Integer, ByVal mapmode As Integer) As Integer
	Declare Function BitBlt Lib "gdi32" (ByVal hdcDest As Integer, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As Integer, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Integer
	
	Public Const DIB_RGB_COLORS As Short = 0
	Public Const SRCCOPY As Integer = &HCC0020
	
	Declare Function CapVbDll_Start Lib "capvbdll.dll" () As Integer
	Declare Function CapVbDll_End Lib "capvbdll.dll" () As Integer
	
	Declare Function GetDirName Lib "capvbdll.dll" (ByVal inidir As String, ByVal fnm As String, ByVal filter_Renamed As String, ByVal wnd As Integer) As Integer
	Declare Function GetTempPathName Lib "capvbdll.dll" (ByVal wnd As Integer) As Integer
	Declare Function BmptoJpgConvert Lib "capvbdll.dll" (ByVal cwnd As Integer, ByVal ibmp As String, ByVal ojpg As String, ByVal qal As Integer, ByRef tinf As BMPSTSINF) As Integer
	Declare Function BmptoJpgEdit Lib "capvbdll.dll" (ByVal dspwnd As Integer, ByVal cwnd As Integer, ByVal ibmp As String, ByVal ojpg As String, ByVal qal As Integer, ByVal cflg As Integer, ByVal scl As Integer, ByRef tinf As BMPSTSINF) As Integer
	
	''' <summary>
	''' BmpSend calls this with the Picture1 and Text4 window handles, the source and destination
	''' paths, and two values taken from the hscary1 scroll bars.
	''' </summary>
	Declare Function BmpEdit Lib "capvbdll.dll" (ByVal dspwnd As Integer, ByVal cwnd As Integer, ByVal ibmp As String, ByVal ojpg As String, ByVal cflg As Integer, ByVal scl As Integer, ByRef tinf As BMPSTSINF) As Integer
	
	''' <summary>
	''' Passed ByRef to BmptoJpgConvert, BmptoJpgEdit and BmpEdit. BmpSend zeroes all five fields
	''' before its call and does not read them afterwards.
	''' </summary>
	Structure BMPSTSINF
		Dim tm1 As Integer
		Dim tm2 As Integer
		Dim tm3 As Integer
		Dim tm4 As Integer
		Dim tm5 As Integer
	End Structure
	
	''' <summary>
	''' Record stored at the start of cap.ctl in each destination folder. BmpSend uses Wflg as a
	''' progress mark (1 while copying, 7 once done) and Pos as the next slot to send, 0 or 1, plus
	''' 256 after a finished send. UseFlg1/hzk1 and UseFlg2/hzk2 are the in-use flag and time stamp
	''' of each slot. The fixed-length strings keep the record one size, so FilePut rewrites it in
	''' place.
	''' </summary>
	Structure VIDEOCTLF
		Dim Wflg As Short
		Dim Pos As Short
		Dim UseFlg1 As Short
		Dim UseFlg2 As Short
		<VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Dim hzk1 As String
		<VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=20)> Dim hzk2 As String
	End Structure
	
	''' <summary>
	''' Binary-mode FileGet and FilePut move these fields one after another with no padding, so the
	''' structure fills the 14 bytes of a BMP file header (2+4+2+2+4). bfType holds &amp;H4D42, the
	''' letters B and M read as a little-endian Short.
	''' </summary>
	Structure tagBITMAPFILEHEADER
		Dim bfType As Short
		Dim bfSizev As Integer
		Dim bfReserved1 As Short
		Dim bfReserved2 As Short
		Dim bfOffBits As Integer
	End Structure
	
	''' <summary>
	''' Takes 40 bytes on disk, which is why written files set biSize to 40 and bfOffBits to 54 (14
	''' + 40), with no colour table between header and pixels.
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
	
	Structure tagBITMAP
		Dim bmType As Integer
		Dim bmWidth As Integer
		Dim bmHeight As Integer
		Dim bmWidthBytes As Integer
		Dim bmPlanes As Short
		Dim bmBitsPixel As Short
		Dim bmBits As Integer
	End Structure
	
	''' <summary>
	''' GetClientRect always sets left and top to 0, so right and bottom are the client width and
	''' height; Get_bmtfile sizes its bitmap from right and bottom on that basis.
	''' </summary>
	Structure tagRECT
		Dim left_Renamed As Integer
		Dim top As Integer
		Dim right_Renamed As Integer
		Dim bottom As Integer
	End Structure
	
	Declare Function ChgSource Lib "vfwcapdll.dll" () As Integer
	Declare Function ChgVformat Lib "vfwcapdll.dll" () As Integer
	Declare Function ChgCompress Lib "vfwcapdll.dll" () As Integer
	Declare Function PreViewStart Lib "vfwcapdll.dll" () As Integer
	Declare Function PreViewEnd Lib "vfwcapdll.dll" () As Integer
	Declare Function WriteBmp Lib "vfwcapdll.dll" (ByVal fnm As String) As Integer
	Declare Function InitCapture Lib "vfwcapdll.dll" (ByVal no As Integer) As Integer
	Declare Function EndCapture Lib "vfwcapdll.dll" () As Integer
	Declare Function CapGo Lib "vfwcapdll.dll" (ByVal no As Integer) As Integer
	Declare Function CapStop Lib "vfwcapdll.dll" () As Integer
	Declare Function GetCapData Lib "vfwcapdll.dll" () As Integer
	Declare Function VideoLock Lib "vfwcapdll.dll" (ByVal wnd As Integer) As Integer
	Declare Function VideoUnlock Lib "vfwcapdll.dll" () As Integer
	Declare Function VideoDisplay Lib "vfwcapdll.dll" (ByVal wnd As Integer) As Integer
	Declare Function GetBitWidth Lib "vfwcapdll.dll" () As Integer
	Declare Function GetBitHight Lib "vfwcapdll.dll" () As Integer
	'**********************************************************************************
	
	Public Const capdspver As String = "VBNETDSP V4.0"
	Public Const ctl_fnm As String = "vbnetctl"
	Public Const Form1_Title As String = " 【簡単監視WEBカメラ V4.0】"
	Public regstname As String
	Public regstflg As Integer
	Public regstkey As String
	Public Const ser_fnm As String = "capdspvb.def"
	Public Const ser_key As String = "xxxx-xxxxxx"
	Public Const usetime As Short = 600
	
	Public stobj As Object
	Public edobj As Object
	
	Public Const inifnm As String = "vbnettst.ini"
	
	
	Public Const testcapver As String = "VBNETTST V4.0"
	
	Public ocxobj As Integer
	Public captime As Integer
	Public filemode As Integer
	Public sndcnt As Integer
	
	Public capstsw As Integer
	Public form2obj As Object
	''' <summary>
	''' mydir and mydrive are the working folder and drive. Helpers call ChDrive and ChDir with them
	''' before touching files, and mydir is joined directly to file names, so it must end in a
	''' backslash.
	''' </summary>
	Public mydir As String
	
	Public mydrive As String
	Public runct As Integer
	Public time2_sw As Integer
	Public runmode As Integer
	
	Public oldlmp As Integer
	Public oldtxt As Integer
	
	Public stflg(5, 6) As Integer
	Public tmcnt(5, 6) As Integer
	Public snddir(5, 6) As String
	
	''' <summary>
	''' Header, pixel bytes, byte count and loaded flag for each slot. Slots 0 and 1 are filled from
	''' cap0.bmp and cap1.bmp by bmphget; the work slot (requested as 9) is filled by capwhget or
	''' ChgBmpFmt. bmpload and the dspbmp functions act on a slot only when its fsw flag is 1.
	''' capwhget sets capwfsw, while bmphget leaves cap0fsw and cap1fsw unchanged.
	''' </summary>
	Public cap0bfmt As tagBITMAPINFOHEADER
	Public cap1bfmt As tagBITMAPINFOHEADER
	Public capwbfmt As tagBITMAPINFOHEADER
	
	Public cap0bpt() As Byte
	Public cap1bpt() As Byte
	Public capwbpt() As Byte
	
	Public cap0size As Integer
	Public cap1size As Integer
	Public capwsize As Integer
	
	Public cap0fsw As Integer
	Public cap1fsw As Integer
	Public capwfsw As Integer
	
	''' <summary>
	''' DrawDib handle used by every DrawDibDraw call here; it must hold a handle from DrawDibOpen
	''' before videodsp, Get_bmtfile or ChgBmpFmt run.
	''' </summary>
	Public hdrawdibDc As Integer
	
	''' <summary>
	''' bmpload joins this prefix directly to file names, so it needs a trailing backslash.
	''' </summary>
	Public tmpdir As String
	''' <summary>
	''' Scratch pixel buffer shared by Get_bmtfile and ChgBmpFmt. Each call reallocates it, so its
	''' contents last only until the next call.
	''' </summary>
	Public wkbf() As Byte
	
	''' <summary>
	''' Destination table indexed no * 6 + idx for five groups of six, which reaches 0 to 29.
	''' capstflg marks an entry active and capsnddir holds its folder with a trailing backslash.
	''' cmdst and cmded write the table, getsndcnt and getsnddir read it, and index 30 is never
	''' produced by that mapping.
	''' </summary>
	Public capstflg(30) As Integer
	Public caplmpsw(30) As Integer
	Public capsnddir(30) As String
	
	Public mhndl As Integer
	Public timcnt As Integer
	Public autost As Integer
	
	Public cnvfnm As String
	Public qualty As Integer
	Public bmpcnvmode As Integer
	Public bmpangle As Integer
	Public bmpscale As Integer
	
	
	
	''' <summary>
	''' Activates destination (no, idx). The folder is stored through snddir_set before the flag is
	''' raised, so getsnddir never returns a stale folder for an active entry; the entry's label is
	''' then coloured with state 1. Example: no 2, idx 3 gives entry 15.
	''' </summary>
	Public Sub cmdst(ByVal no As Integer, ByVal idx As Integer)
		Dim j As Integer
		
		Call snddir_set(no, idx)
		
		j = no * 6 + idx
		capstflg(j) = 1
		
		Call sndlmp_set(no, idx, 1)
	End Sub
	
	''' <summary>
	''' Clears only the flag. capsnddir keeps the old folder, but getsnddir returns "" for the entry
	''' once its flag is 0, and getsndcnt skips it.
	''' </summary>
	Public Sub cmded(ByVal no As Integer, ByVal idx As Integer)
		Dim j As Integer
		
		j = no * 6 + idx
		capstflg(j) = 0
		
		Call sndlmp_set(no, idx, 0)
	End Sub
	
	''' <summary>
	''' Late-bound because Option Strict is Off: any object with an Enabled property works, and an
	''' object without one fails only at run time.
	''' </summary>
	Public Sub cmdenb(ByVal obj As Object, ByVal dt As Boolean)
		obj.Enabled = dt
	End Sub
	
	''' <summary>
	''' With Option Strict Off, True converts to -1 and False to 0, so callers get -1 when the
	''' folder exists and 0 otherwise. Directory.Exists returns False rather than throwing on an
	''' empty or invalid path.
	''' </summary>
	Public Function dirchk_sb(ByVal dnm As String) As Short
		On Error Resume Next
		
		If System.IO.Directory.Exists(dnm) = True Then
			Return True
		Else
			dirchk_sb = False
		End If
		Exit Function
		
	End Function
	
	''' <summary>
	''' Returns the path itself when the file exists and "" otherwise, so callers compare the result
	''' with "". File.Exists returns False for empty or invalid paths, and the handler also maps any
	''' other failure to "".
	''' </summary>
	Public Function filechk_sb(ByVal fnm As String) As String
		
		On Error GoTo err2_4
		
		If System.IO.File.Exists(fnm) = True Then
			filechk_sb = fnm
		Else
			filechk_sb = ""
		End If
		Exit Function
		
err2_4: 
		filechk_sb = ""
	End Function
	
	''' <summary>
	''' Reads the folder from the text box at row j of group i (txtary6 to txtary10 for groups 0 to
	''' 4) and adds a trailing backslash. It stores the result at the group offset plus j, which
	''' equals i * 6 + j as used by cmdst. Example: i 1, j 4 copies txtary7(4) into capsnddir(10).
	''' For i outside 0..4 no box is read, ix stays 0, and capsnddir(j) receives "\".
	''' </summary>
	Public Sub snddir_set(ByVal i As Integer, ByVal j As Integer)
		Dim sdir As String
		Dim ix As Integer
		
		sdir = ""
		Select Case i
			Case 0
				sdir = Form1.DefInstance.txtary6(j).Text
				ix = 0
			Case 1
				sdir = Form1.DefInstance.txtary7(j).Text
				ix = 6
			Case 2
				sdir = Form1.DefInstance.txtary8(j).Text
				ix = 12
			Case 3
				sdir = Form1.DefInstance.txtary9(j).Text
				ix = 18
			Case 4
				sdir = Form1.DefInstance.txtary10(j).Text
				ix = 24
		End Select
		sdir = patheset(sdir)
		
		ix = ix + j
		capsnddir(ix) = sdir
	End Sub
	
	''' <summary>
	''' Colours the label for destination (i, j): typ 0 light grey, 1 dark cyan, 2 red, 3 bright
	''' cyan. Groups 0 to 4 use lblary1 to lblary5, and any other typ or group leaves the label
	''' unchanged.
	''' </summary>
	Public Sub sndlmp_set(ByVal i As Integer, ByVal j As Integer, ByVal typ As Integer)
		
		Select Case i
			Case 0
				If typ = 0 Then
					Form1.DefInstance.lblary1(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				ElseIf typ = 1 Then 
					Form1.DefInstance.lblary1(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 200))
				ElseIf typ = 2 Then 
					Form1.DefInstance.lblary1(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.lblary1(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				End If
			Case 1
				If typ = 0 Then
					Form1.DefInstance.lblary2(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				ElseIf typ = 1 Then 
					Form1.DefInstance.lblary2(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 200))
				ElseIf typ = 2 Then 
					Form1.DefInstance.lblary2(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.lblary2(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				End If
			Case 2
				If typ = 0 Then
					Form1.DefInstance.lblary3(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				ElseIf typ = 1 Then 
					Form1.DefInstance.lblary3(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 200))
				ElseIf typ = 2 Then 
					Form1.DefInstance.lblary3(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.lblary3(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				End If
			Case 3
				If typ = 0 Then
					Form1.DefInstance.lblary4(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				ElseIf typ = 1 Then 
					Form1.DefInstance.lblary4(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 200))
				ElseIf typ = 2 Then 
					Form1.DefInstance.lblary4(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.lblary4(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				End If
			Case 4
				If typ = 0 Then
					Form1.DefInstance.lblary5(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				ElseIf typ = 1 Then 
					Form1.DefInstance.lblary5(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 200, 200))
				ElseIf typ = 2 Then 
					Form1.DefInstance.lblary5(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.lblary5(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				End If
		End Select
	End Sub
	
	''' <summary>
	''' Applies the same kind of mapping to the folder boxes txtary6 to txtary10: typ 0 white, 1
	''' darker cyan, 2 red, 3 bright cyan, 4 light grey. Any other value changes nothing.
	''' </summary>
	Public Sub snderr_set(ByVal i As Integer, ByVal j As Integer, ByVal typ As Integer)
		Select Case i
			Case 0
				If typ = 0 Then
					Form1.DefInstance.txtary6(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
				ElseIf typ = 1 Then 
					Form1.DefInstance.txtary6(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				ElseIf typ = 2 Then 
					Form1.DefInstance.txtary6(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.txtary6(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				ElseIf typ = 4 Then 
					Form1.DefInstance.txtary6(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				End If
			Case 1
				If typ = 0 Then
					Form1.DefInstance.txtary7(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
				ElseIf typ = 1 Then 
					Form1.DefInstance.txtary7(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				ElseIf typ = 2 Then 
					Form1.DefInstance.txtary7(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.txtary7(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				ElseIf typ = 4 Then 
					Form1.DefInstance.txtary7(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				End If
			Case 2
				If typ = 0 Then
					Form1.DefInstance.txtary8(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
				ElseIf typ = 1 Then 
					Form1.DefInstance.txtary8(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				ElseIf typ = 2 Then 
					Form1.DefInstance.txtary8(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.txtary8(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				ElseIf typ = 4 Then 
					Form1.DefInstance.txtary8(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				End If
			Case 3
				If typ = 0 Then
					Form1.DefInstance.txtary9(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
				ElseIf typ = 1 Then 
					Form1.DefInstance.txtary9(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				ElseIf typ = 2 Then 
					Form1.DefInstance.txtary9(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.txtary9(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				ElseIf typ = 4 Then 
					Form1.DefInstance.txtary9(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				End If
			Case 4
				If typ = 0 Then
					Form1.DefInstance.txtary10(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
				ElseIf typ = 1 Then 
					Form1.DefInstance.txtary10(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 180, 180))
				ElseIf typ = 2 Then 
					Form1.DefInstance.txtary10(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
				ElseIf typ = 3 Then 
					Form1.DefInstance.txtary10(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
				ElseIf typ = 4 Then 
					Form1.DefInstance.txtary10(j).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(220, 220, 220))
				End If
		End Select
	End Sub
	
	''' <summary>
	''' typ 0 locks destination (i, j) by disabling its button and making its folder box read-only;
	''' any nonzero typ unlocks both. Groups 0 to 4 use btnary14 to btnary18 with txtary6 to
	''' txtary10.
	''' </summary>
	Public Sub snddir_enb(ByVal i As Integer, ByVal j As Integer, ByVal typ As Integer)
		Select Case i
			Case 0
				If typ = 0 Then
					Form1.DefInstance.btnary14(j).Enabled = False
					Form1.DefInstance.txtary6(j).ReadOnly = True
				Else
					Form1.DefInstance.btnary14(j).Enabled = True
					Form1.DefInstance.txtary6(j).ReadOnly = False
				End If
			Case 1
				If typ = 0 Then
					Form1.DefInstance.btnary15(j).Enabled = False
					Form1.DefInstance.txtary7(j).ReadOnly = True
				Else
					Form1.DefInstance.btnary15(j).Enabled = True
					Form1.DefInstance.txtary7(j).ReadOnly = False
				End If
			Case 2
				If typ = 0 Then
					Form1.DefInstance.btnary16(j).Enabled = False
					Form1.DefInstance.txtary8(j).ReadOnly = True
				Else
					Form1.DefInstance.btnary16(j).Enabled = True
					Form1.DefInstance.txtary8(j).ReadOnly = False
				End If
			Case 3
				If typ = 0 Then
					Form1.DefInstance.btnary17(j).Enabled = False
					Form1.DefInstance.txtary9(j).ReadOnly = True
				Else
					Form1.DefInstance.btnary17(j).Enabled = True
					Form1.DefInstance.txtary9(j).ReadOnly = False
				End If
			Case 4
				If typ = 0 Then
					Form1.DefInstance.btnary18(j).Enabled = False
					Form1.DefInstance.txtary10(j).ReadOnly = True
				Else
					Form1.DefInstance.btnary18(j).Enabled = True
					Form1.DefInstance.txtary10(j).ReadOnly = False
				End If
		End Select
	End Sub
	
	''' <summary>
	''' Sends the next of the two local frames to snddir, which must end in a backslash because file
	''' names are appended to it directly. Steps: read cap.ctl there, mark it busy, pick the slot
	''' from Pos, check the frame file, then copy or edit it into snddir. Afterwards it marks
	''' cap.ctl done, recreates an empty CAPDIR subfolder and, on the plain-copy path, redraws the
	''' sent frame in Picture1.
	''' </summary>
	Public Function BmpSend(ByVal snddir As String) As Integer
		Dim ct As Integer
		Dim cwfnm, ctlfnm, sdir, cwdir As String
		
		Dim ctlinf As VIDEOCTLF
		Dim jpgcnt As Integer
		Dim tstr1, tstr2, tstr3 As String
		Dim imgsavflg As Integer
		Dim movemd As Short
		Dim txtlmg As Integer
		
		On Error Resume Next
		
		imgsavflg = Form1.DefInstance.Check2.CheckState
		
		Dim tmsec As BMPSTSINF
		tmsec.tm1 = 0
		tmsec.tm2 = 0
		tmsec.tm3 = 0
		tmsec.tm4 = 0
		tmsec.tm5 = 0
		
		ctlinf.Wflg = 0
		ctlinf.Pos = 0
		ctlinf.UseFlg1 = 0
		ctlinf.UseFlg1 = 0
		ctlinf.hzk1 = ""
		ctlinf.hzk2 = ""
		
		' Builds a stamp in the form yyyy/MM/dd, then a space, then TimeString. LSet later pads or
		' cuts it to the 20 characters of hzk1 or hzk2; a HH:mm:ss time gives 10 + 1 + 8 = 19
		' characters before the two added spaces.
		tstr1 = Format(Now, "yyyy-MM-dd")
		tstr2 = TimeString
		
		tstr3 = Mid(tstr1, 1, 4) & "/" & Mid(tstr1, 6, 2) & "/" & Mid(tstr1, 9, 2)
		tstr3 = tstr3 & " " & tstr2
		
		
		' A failed bitmap check returns 0, and so does an error from the control file's first write
		' on, which leaves the send unfinished in cap.ctl.
		BmpSend = 1
		
		' bitmapfchk opens the frame by its bare file name, so the current directory has to be
		' mydir before that call.
		ChDrive(mydrive)
		ChDir(mydir)
		
		' A missing cap.ctl starts from an all-zero record, so slot 0 is sent first; an existing
		' file is read from its first byte.
		ctlfnm = "cap.ctl"
		''フォーマットデータ格納.//
		If Dir(snddir & ctlfnm, FileAttribute.Normal) = "" Then
			ctlinf.Wflg = 0
			ctlinf.Pos = 0
			ctlinf.UseFlg1 = 0
			ctlinf.UseFlg1 = 0
			ctlinf.hzk1 = ""
			ctlinf.hzk2 = ""
		Else
			FileOpen(1, snddir & ctlfnm, OpenMode.Binary)
			FileGet(1, ctlinf)
			FileClose(1)
		End If
		
		Err.Clear()
		' The record goes back to disk with Wflg 1 and the old Pos before the copy starts; it is
		' rewritten with Wflg 7 only after the copy succeeds.
		ctlinf.Wflg = 1
		FileOpen(1, snddir & ctlfnm, OpenMode.Binary)
		FilePut(1, ctlinf)
		FileClose(1)
		
		' Removes the 256 added by the previous finished send to recover the slot number. Example:
		' a stored 257 becomes 1.
		If ctlinf.Pos > 255 Then ctlinf.Pos = ctlinf.Pos - 256
		
		' movemd is the slot sent now, Pos clamped to 0 or 1. Only that slot's in-use flag and
		' stamp are updated.
		movemd = ctlinf.Pos
		If movemd > 1 Then movemd = 1
		If movemd = 0 Then
			ctlinf.UseFlg1 = 1
			ctlinf.hzk1 = LSet(tstr3 & "  ", 20)
		Else
			ctlinf.UseFlg2 = 1
			ctlinf.hzk2 = LSet(tstr3 & "  ", 20)
		End If
		
		' Advances Pos so the next call takes the other slot: 0 becomes 1, and 1 wraps to 0.
		ctlinf.Pos = ctlinf.Pos + 1
		If ctlinf.Pos > 1 Then ctlinf.Pos = 0
		
		' Label10 lights up for slot 0 and Label11 for slot 1, and the other label is greyed.
		If movemd = 0 Then
			Form1.DefInstance.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
			Form1.DefInstance.Label11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 200, 200))
		Else
			Form1.DefInstance.Label11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
			Form1.DefInstance.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(200, 200, 200))
		End If
		
		' Str(100 + movemd) gives " 100" or " 101", and its last character makes the name cap0.bmp
		' or cap1.bmp.
		cwfnm = "cap" & Right(Str(100 + movemd), 1) & ".bmp"
		' An early exit here leaves cap.ctl as written above, with Wflg 1 and the old Pos, so the
		' next call picks the same slot again.
		ct = bitmapfchk(cwfnm)
		
		If ct = 0 Then
			BmpSend = 0
			Exit Function
		End If
		
		Form1.DefInstance.Text11.Text = tstr3
		
		' An unchecked Check2 copies the frame unchanged; any other state hands it to BmpEdit
		' together with the Picture1 and Text4 handles.
		If imgsavflg = System.Windows.Forms.CheckState.Unchecked Then
			
			FileCopy(mydir & cwfnm, snddir & cwfnm)
			
		Else
			txtlmg = Form1.DefInstance.hscary1(0).Value
			' Inverts the second scroll bar (10 - v + 1): a value of 1 gives 10 and a value of 10
			' gives 1.
			jpgcnt = 10 - Form1.DefInstance.hscary1(1).Value + 1
			ct = BmpEdit(Form1.DefInstance.Picture1.Handle.ToInt32, Form1.DefInstance.Text4.Handle.ToInt32, mydir & cwfnm, snddir & cwfnm, jpgcnt, txtlmg, tmsec)
			
		End If
		
		If Err.Number <> 0 Then BmpSend = 0 : Exit Function
		
		
		''フォーマットデータ格納.//
		
		ctlinf.Wflg = 7
		' Together with Wflg 7 this marks the send as done; the next call strips the 256 again.
		' Example: Pos 1 after the advance is stored as 257.
		ctlinf.Pos = ctlinf.Pos + 256
		
		FileOpen(1, snddir & ctlfnm, OpenMode.Binary)
		FilePut(1, ctlinf)
		FileClose(1)
		
		' CAPDIR is emptied of normal files, removed and created again, so each send leaves an
		' empty subfolder. On Error Resume Next hides any step that fails, such as RmDir on a
		' folder that still holds other entries.
		sdir = snddir & "CAPDIR"
		cwdir = Dir(sdir, FileAttribute.Directory)
		If cwdir <> "" Then
			If Dir(sdir & "\*.*", FileAttribute.Normal) <> "" Then
				Kill(sdir & "\*.*")
			End If
			RmDir(sdir)
		End If
		MkDir(sdir)
		
		' Only on the plain-copy path, and only when the slot's loaded flag is 1, the in-memory
		' frame is redrawn. The return value set to 1 at the start is kept.
		If imgsavflg = System.Windows.Forms.CheckState.Unchecked Then
			If movemd = 0 Then
				If cap0fsw = 1 Then ct = videodsp(Form1.DefInstance.Picture1.Handle.ToInt32, 0)
			Else
				If cap1fsw = 1 Then ct = videodsp(Form1.DefInstance.Picture1.Handle.ToInt32, 1)
			End If
		End If
		
		
	End Function
	
	
	''' <summary>
	''' Appends a backslash unless the text already ends in one, so "" becomes "\".
	''' </summary>
	Public Function patheset(ByVal Dir1 As String) As String
		
		If Right(Dir1, 1) <> "\" Then
			patheset = Dir1 & "\"
		Else
			patheset = Dir1
		End If
		
	End Function
	
	''' <summary>
	''' Round-robin search that starts just after cnt and checks all 30 entries once, wrapping from
	''' 29 to 0. It returns the first active entry, or -1 when none is active, and cnt itself is
	''' checked last. Example: cnt 28 with only entry 3 active checks 29, 0, 1, 2, 3 and returns 3;
	''' cnt -1 starts at 0.
	''' </summary>
	Public Function getsndcnt(ByVal cnt As Integer) As Integer
		Dim Dir1 As Integer
		Dim i As Integer
		Dir1 = cnt
		For i = 0 To 29
			Dir1 = Dir1 + 1
			If Dir1 > 29 Then Dir1 = 0
			
			If capstflg(Dir1) = 1 Then
				getsndcnt = Dir1
				Exit Function
			End If
		Next 
		getsndcnt = -1
	End Function
	
	''' <summary>
	''' Returns the folder of an active entry and "" for an inactive one; cnt must lie within 0 to
	''' 30.
	''' </summary>
	Public Function getsnddir(ByVal cnt As Integer) As String
		
		If capstflg(cnt) = 1 Then
			getsnddir = capsnddir(cnt)
		Else
			getsnddir = ""
		End If
		
	End Function
	
	''' <summary>
	''' Returns 1 for a BMP of 160x120, 320x240 or 640x480 and 0 otherwise, writing the reason to
	''' Text11 and turning Label8 and Text11 yellow. Size and image byte count go to Label8 and
	''' Label9 whenever the info header was read. Errors are ignored, so a missing file leaves
	''' bfType at 0 and is reported as not a bitmap.
	''' </summary>
	Public Function bitmapfchk(ByVal fnm As String) As Object
		
		Dim fhd As tagBITMAPFILEHEADER
		Dim fdt As tagBITMAPINFOHEADER
		Dim ct As Integer
		
		On Error Resume Next
		
		ct = 0
		
		FileOpen(1, fnm, OpenMode.Binary, OpenAccess.Read)
		FileGet(1, fhd)
		
		If fhd.bfType <> &H4D42s Then
			ct = 1
		Else
			FileGet(1, fdt)
			' The empty branches accept the three sizes, and any other size sets ct to 2. Height
			' must match exactly, so a top-down file with a negative height is refused.
			If (fdt.biWidth = 160 And fdt.biHeight = 120) Then
			ElseIf (fdt.biWidth = 320 And fdt.biHeight = 240) Then 
			ElseIf (fdt.biWidth = 640 And fdt.biHeight = 480) Then 
				
			Else
				
				ct = 2
			End If
		End If
		
		FileClose(1)
		
		If ct = 1 Then
			bitmapfchk = 0
			Form1.DefInstance.Text11.Text = "BITMAP以外です"
			Form1.DefInstance.Label8.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
			Form1.DefInstance.Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
		ElseIf ct = 2 
			bitmapfchk = 0
			Form1.DefInstance.Text11.Text = "画像形式が違います"
			Form1.DefInstance.Label8.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
			Form1.DefInstance.Text11.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(250, 250, 0))
			Form1.DefInstance.Label8.Text = Str(fdt.biWidth) & "*" & Str(fdt.biHeight)
			Form1.DefInstance.Label9.Text = Str(fdt.biSizeImage) & " Byte"
			
		Else
			Form1.DefInstance.Label8.Text = Str(fdt.biWidth) & "*" & Str(fdt.biHeight)
			Form1.DefInstance.Label9.Text = Str(fdt.biSizeImage) & " Byte"
			bitmapfchk = 1
		End If
		
		
	End Function
	
	''' <summary>
	''' Loads cap0.bmp (no 0) or cap1.bmp (any other no) from mydir into that slot's header, byte
	''' count and pixel array. Returns 1 if the file is missing or lacks the BM mark, else 0. It
	''' reads biSizeImage pixel bytes straight after the 40-byte info header without consulting
	''' bfOffBits, and it leaves the loaded flag unchanged.
	''' </summary>
	Public Function bmphget(ByVal no As Integer) As Integer
		Dim strf As String
		Dim fhd As tagBITMAPFILEHEADER
		Dim wk1 As Integer
		Dim fnm As String
		
		On Error Resume Next
		ChDrive(mydrive)
		ChDir(mydir)
		
		If no = 0 Then
			fnm = mydir & "cap0.bmp"
			strf = filechk_sb(fnm)
			If strf = "" Then
				bmphget = 1
				Exit Function
			End If
			
			FileOpen(1, fnm, OpenMode.Binary, OpenAccess.Read)
			FileGet(1, fhd)
			
			If fhd.bfType <> &H4D42s Then
				bmphget = 1
				FileClose(1)
				Exit Function
			End If
			FileGet(1, cap0bfmt)
			cap0size = cap0bfmt.biSizeImage
			' biSizeImage sets the array length. Example: a 320x240 24-bit frame storing 230400
			' gives indexes 0 to 230399.
			ReDim cap0bpt(0 To cap0size - 1)
			FileGet(1, cap0bpt)
			
			FileClose(1)
			wk1 = cap0bpt(0)
			wk1 = cap0bpt(1)
			wk1 = cap0bpt(2)
		Else
			fnm = mydir & "cap1.bmp"
			strf = filechk_sb(fnm)
			If strf = "" Then
				bmphget = 1
				Exit Function
			End If
			
			FileOpen(1, fnm, OpenMode.Binary, OpenAccess.Read)
			FileGet(1, fhd)
			
			If fhd.bfType <> &H4D42s Then
				bmphget = 1
				FileClose(1)
				Exit Function
			End If
			FileGet(1, cap1bfmt)
			cap1size = cap1bfmt.biSizeImage
			ReDim cap1bpt(0 To cap1size - 1)
			FileGet(1, cap1bpt)
			FileClose(1)
			
		End If
		
		bmphget = 0
		
	End Function
	
	
	''' <summary>
	''' Stretches slot 0 (no 0) or slot 1 (any other no) over the whole client area of wnd through
	''' hdrawdibDc. It returns 1 only for a zero window handle, otherwise 0. The slot's pixel array
	''' must already be allocated, because its first element is passed.
	''' </summary>
	Public Function videodsp(ByVal wnd As Integer, ByVal no As Integer) As Integer
		Dim hdc As Integer
		Dim rect As tagRECT
		Dim ct As Integer
		
		
		If wnd = 0 Then
			videodsp = 1
			Exit Function
		End If
		
		' The DC taken by GetDC below is released by ReleaseDC after the draw on every path.
		ct = GetClientRect(wnd, rect)
		'スクリーン表示
		hdc = GetDC(wnd)
		
		If no = 0 Then
			ct = DrawDibDraw(hdrawdibDc, hdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, cap0bfmt, cap0bpt(0), 0, 0, -1, -1, 0)
		Else
			ct = DrawDibDraw(hdrawdibDc, hdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, cap1bfmt, cap1bpt(0), 0, 0, -1, -1, 0)
		End If
		ct = ReleaseDC(wnd, hdc)
		
		videodsp = 0
	End Function
	
	
	''' <summary>
	''' Shows slot 0, 1 or 9 in wndobj. Get_bmtfile first renders the slot into a temp BMP sized to
	''' a Form4 picture box, and that file is then loaded. Returns 1, leaving wndobj empty, when no
	''' is another value or the slot's flag is not 1.
	''' </summary>
	Public Function bmpload(ByVal wndobj As System.Windows.Forms.PictureBox, ByVal no As Integer) As Integer
		Dim tmpfnm0, tmpfnm1, tmpfnm9 As String
		Dim ct As Integer
		
		' Image.FromFile keeps its file locked until the image is disposed, so the old image is
		' released first; otherwise rewriting the same temp file could fail.
		If Not wndobj.Image Is Nothing Then
			wndobj.Image.Dispose()
		End If
		wndobj.Image = Nothing
		
		tmpfnm0 = tmpdir & "captestwk0.bmp"
		tmpfnm1 = tmpdir & "captestwk1.bmp"
		tmpfnm9 = tmpdir & "captestwk9.bmp"
		
		If no = 0 And cap0fsw = 1 Then
			ct = Get_bmtfile(Form4.DefInstance.Picture2_0.Handle.ToInt32, tmpfnm0, 0)
			wndobj.Image = System.Drawing.Image.FromFile(tmpfnm0) 'loads a file in the software in the pictbox
		ElseIf no = 1 And cap1fsw = 1 
			ct = Get_bmtfile(Form4.DefInstance.Picture2_1.Handle.ToInt32, tmpfnm1, 1)
			wndobj.Image = System.Drawing.Image.FromFile(tmpfnm1) 'loads a file in the software in the pictbox
		ElseIf no = 9 And capwfsw = 1 
			ct = Get_bmtfile(Form4.DefInstance.Picture1.Handle.ToInt32, tmpfnm9, 9)
			wndobj.Image = System.Drawing.Image.FromFile(tmpfnm9) 'loads a file in the software in the pictbox
		Else
			bmpload = 1
			Exit Function
		End If
		bmpload = 0
		
	End Function
	
	''' <summary>
	''' Draws a slot into an off-screen bitmap the size of hwnd's client area, reads it back as
	''' 24-bit bottom-up rows and writes them to tmpfnm as a BMP file. no 0 and 1 pick those slots,
	''' and any other value uses the work slot. Errors are ignored, and 0 is always returned.
	''' </summary>
	Public Function Get_bmtfile(ByVal hwnd As Integer, ByVal tmpfnm As String, ByVal no As Integer) As Integer
		Dim wkhdc, ct, fh, bmpsz As Integer
		Dim rect As tagRECT
		Dim hbmp, wkl, vhbmp As Integer
		Dim bmpobj As tagBITMAP
		Dim fmt As tagBITMAPINFOHEADER
		Dim Dir1 As tagBITMAPFILEHEADER
		Dim savhdc, hn As Integer
		Dim savhbmp, savrt As Integer
		
		On Error Resume Next
		
		wkhdc = GetDC(hwnd)
		ct = GetClientRect(hwnd, rect)
		
		' The bitmap matches the window's DC format so DrawDibDraw can stretch the frame into it;
		' the result has the client size, not the frame's size.
		hbmp = CreateCompatibleBitmap(wkhdc, rect.right_Renamed, rect.bottom)
		
		ct = GetObjectA(hbmp, 24, bmpobj)
		
		savhdc = CreateCompatibleDC(wkhdc)
		hn = GetMapMode(wkhdc)
		vhbmp = SetMapMode(wkhdc, hn)
		savhbmp = SelectObject(savhdc, hbmp)
		If no = 0 Then
			ct = DrawDibDraw(hdrawdibDc, savhdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, cap0bfmt, cap0bpt(0), 0, 0, -1, -1, 0)
		ElseIf no = 1 
			ct = DrawDibDraw(hdrawdibDc, savhdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, cap1bfmt, cap1bpt(0), 0, 0, -1, -1, 0)
		Else
			
			ct = DrawDibDraw(hdrawdibDc, savhdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, capwbfmt, capwbpt(0), 0, 0, -1, -1, 0)
		End If
		' The bitmap is taken back out of the memory DC before GetDIBits, which requires that the
		' bitmap not be selected into a DC.
		savrt = SelectObject(savhdc, savhbmp)
		
		fh = bmpobj.bmWidth
		wkl = bmpobj.bmHeight
		' Example: a 320x240 client gives 320*240*3 = 230400 bytes and a file size of 54 + 230400
		' = 230454.
		bmpsz = bmtsizeset(fh, wkl)
		
		ReDim wkbf(0 To bmpsz)
		
		
		With fmt
			.biSize = 40
			.biWidth = bmpobj.bmWidth
			.biHeight = bmpobj.bmHeight
			.biPlanes = 1
			.biBitCount = 24
			.biCompression = 0
			.biSizeImage = bmpobj.bmWidth * bmpobj.bmHeight * 3
			.biXPelsPerMeter = 0
			.biYPelsPerMeter = 0
			.biClrUsed = 0
			.biClrImportant = 0
		End With
		
		ct = GetDIBits(savhdc, hbmp, 0, bmpobj.bmHeight, wkbf(0), fmt, DIB_RGB_COLORS)
		
		ct = DeleteDC(savhdc)
		ct = DeleteObject(hbmp)
		ct = DeleteObject(savhbmp)
		
		ct = ReleaseDC(hwnd, wkhdc)
		Dir1.bfType = &H4D42s
		Dir1.bfReserved1 = 0
		Dir1.bfReserved2 = 0
		Dir1.bfOffBits = 54
		Dir1.bfSizev = Dir1.bfOffBits + bmpsz
		
		
		FileOpen(1, tmpfnm, OpenMode.Binary)
		Seek(1, 0)
		' Writes the 14-byte file header, then the 40-byte info header, then the pixels, which is
		' why bfOffBits is 54.
		FilePut(1, Dir1)
		FilePut(1, fmt)
		FilePut(1, wkbf)
		FileClose(1)
		
		Get_bmtfile = 0
	End Function
	
	
	''' <summary>
	''' Returns text such as " 320* 240" for a loaded slot 0, 1 or 9 (Str adds a leading space to
	''' positive numbers), and "" when the slot is unknown or not loaded.
	''' </summary>
	Public Function dspbmpfm(ByVal no As Integer) As String
		Dim ctw As String
		ctw = ""
		If no = 0 And cap0fsw = 1 Then
			ctw = Str(cap0bfmt.biWidth) & "*" & Str(cap0bfmt.biHeight)
		ElseIf no = 1 And cap1fsw = 1 
			ctw = Str(cap1bfmt.biWidth) & "*" & Str(cap1bfmt.biHeight)
		ElseIf no = 9 And capwfsw = 1 
			ctw = Str(capwbfmt.biWidth) & "*" & Str(capwbfmt.biHeight)
		End If
		
		dspbmpfm = ctw
	End Function
	
	''' <summary>
	''' Returns the image byte count of a loaded slot, such as " 230400 Byte", and "" when the slot
	''' is unknown or not loaded.
	''' </summary>
	Public Function dspbmpsz(ByVal no As Integer) As String
		Dim ctw As String
		ctw = ""
		If no = 0 And cap0fsw = 1 Then
			ctw = Str(cap0bfmt.biSizeImage) & " Byte"
		ElseIf no = 1 And cap1fsw = 1 
			ctw = Str(cap1bfmt.biSizeImage) & " Byte"
		ElseIf no = 9 And capwfsw = 1 
			ctw = Str(capwbfmt.biSizeImage) & " Byte"
		End If
		
		dspbmpsz = ctw
	End Function
	
	''' <summary>
	''' Returns the compression name of a loaded slot: "RGB" for 0, otherwise the four-character
	''' code from IToC, and "" when the slot is unknown or not loaded.
	''' </summary>
	Public Function dspbmpcmp(ByVal no As Integer) As String
		Dim ctw As String
		ctw = ""
		If no = 0 And cap0fsw = 1 Then
			If cap0bfmt.biCompression = 0 Then
				ctw = "RGB"
			Else
				ctw = IToC(cap0bfmt.biCompression)
			End If
		ElseIf no = 1 And cap1fsw = 1 
			If cap1bfmt.biCompression = 0 Then
				ctw = "RGB"
			Else
				ctw = IToC(cap1bfmt.biCompression)
			End If
		ElseIf no = 9 And capwfsw = 1 
			If capwbfmt.biCompression = 0 Then
				ctw = "RGB"
			Else
				ctw = IToC(capwbfmt.biCompression)
			End If
		End If
		
		dspbmpcmp = ctw
	End Function
	
	''' <summary>
	''' Turns a four-character code stored little-endian in an Integer into text. The hex digits are
	''' padded on the left with "20" pairs, so missing high bytes become spaces; the result is split
	''' into four bytes and emitted lowest byte first. Example: &amp;H414243 pads to "20414243",
	''' giving bytes &amp;H20, &amp;H41, &amp;H42, &amp;H43 and the text "CBA ". 0 gives "RGB24".
	''' </summary>
	Public Function IToC(ByRef cmpnm As Integer) As String
		Dim ar As String
		Dim a1, a2, a3, a4 As Integer
		
		If cmpnm = 0 Then
			IToC = "RGB24"
		Else
			ar = Right("20202020" & Hex(cmpnm), 8)
			a1 = Val("&h" & Mid(ar, 1, 2))
			a2 = Val("&h" & Mid(ar, 3, 2))
			a3 = Val("&h" & Mid(ar, 5, 2))
			a4 = Val("&h" & Mid(ar, 7, 2))
			
			IToC = Chr(a4) & Chr(a3) & Chr(a2) & Chr(a1)
		End If
		
	End Function
	
	''' <summary>
	''' Byte count for 24-bit pixels with the width rounded up to a multiple of 8. A multiple of 8
	''' pixels at 3 bytes each is always a multiple of 4, so each row meets DIB row alignment.
	''' Example: width 321, height 240 gives 328*240*3 = 236160, while width 320 gives 230400.
	''' </summary>
	Public Function bmtsizeset(ByVal x As Integer, ByVal y As Integer) As Integer
		Dim sz As Integer
		Dim ow As Integer
		Dim yyy As Integer
		
		ow = x \ 8
		yyy = x Mod 8
		If yyy <> 0 Then
			sz = (ow + 1) * 8
		Else
			sz = x
		End If
		
		bmtsizeset = sz * y * 3
	End Function
	
	
	''' <summary>
	''' Loads any BMP file into the work slot and sets capwfsw to 1; it returns 1 only when the BM
	''' mark is missing. Like bmphget, it reads biSizeImage bytes directly after the info header.
	''' Errors are ignored, so a missing file leaves bfType at 0 and returns 1 without touching the
	''' slot.
	''' </summary>
	Public Function capwhget(ByVal tfnm As String) As Object
		On Error Resume Next
		Dim fhd As tagBITMAPFILEHEADER
		Dim fdt As tagBITMAPINFOHEADER
		
		FileOpen(1, tfnm, OpenMode.Binary, OpenAccess.Read)
		FileGet(1, fhd)
		
		If fhd.bfType <> &H4D42s Then
			capwhget = 1
			FileClose(1)
			Exit Function
		End If
		
		FileGet(1, capwbfmt)
		capwsize = capwbfmt.biSizeImage
		ReDim capwbpt(0 To capwsize - 1)
		FileGet(1, capwbpt)
		
		FileClose(1)
		
		capwfsw = 1
		capwhget = 0
	End Function
	
	''' <summary>
	''' Rescales the work slot in place: typ 0 gives 640x480, 1 gives 320x240, and any other value
	''' gives 160x120. The frame is stretched into an off-screen bitmap compatible with hwnd's DC
	''' and read back as 24-bit RGB. The result replaces capwbfmt and capwbpt, and capwsize becomes
	''' the rounded count from bmtsizeset; hwnd only supplies the DC, and nothing is drawn on
	''' screen.
	''' </summary>
	Public Function ChgBmpFmt(ByVal hwnd As Integer, ByVal typ As Integer) As Integer
		Dim ct, bmpsz, fh, wkl, vhbmp As Integer
		Dim hbmp As Integer
		Dim rect As tagRECT
		Dim bmpobj As tagBITMAP
		Dim wkhdc, savhdc, hn, savhbmp, savrt As Integer
		Dim fmt As tagBITMAPINFOHEADER
		
		wkhdc = GetDC(hwnd)
		rect.top = 0
		rect.left_Renamed = 0
		If typ = 0 Then
			rect.right_Renamed = 640
			rect.bottom = 480
		ElseIf typ = 1 
			rect.right_Renamed = 320
			rect.bottom = 240
		Else
			rect.right_Renamed = 160
			rect.bottom = 120
		End If
		
		hbmp = CreateCompatibleBitmap(wkhdc, rect.right_Renamed, rect.bottom)
		
		ct = GetObjectA(hbmp, 24, bmpobj)
		
		savhdc = CreateCompatibleDC(wkhdc)
		hn = GetMapMode(wkhdc)
		vhbmp = SetMapMode(wkhdc, hn)
		savhbmp = SelectObject(savhdc, hbmp)
		
		ct = DrawDibDraw(hdrawdibDc, savhdc, rect.left_Renamed, rect.top, rect.right_Renamed - rect.left_Renamed, rect.bottom - rect.top, capwbfmt, capwbpt(0), 0, 0, -1, -1, 0)
		
		savrt = SelectObject(savhdc, savhbmp)
		
		fh = bmpobj.bmWidth
		wkl = bmpobj.bmHeight
		bmpsz = bmtsizeset(fh, wkl)
		
		ReDim wkbf(0 To bmpsz)
		
		
		With fmt
			.biSize = 40
			.biWidth = bmpobj.bmWidth
			.biHeight = bmpobj.bmHeight
			.biPlanes = 1
			.biBitCount = 24
			.biCompression = 0
			.biSizeImage = bmpobj.bmWidth * bmpobj.bmHeight * 3
			.biXPelsPerMeter = 0
			.biYPelsPerMeter = 0
			.biClrUsed = 0
			.biClrImportant = 0
		End With
		
		ct = GetDIBits(savhdc, hbmp, 0, bmpobj.bmHeight, wkbf(0), fmt, DIB_RGB_COLORS)
		
		ct = DeleteDC(savhdc)
		ct = DeleteObject(hbmp)
		ct = DeleteObject(savhbmp)
		
		ct = ReleaseDC(hwnd, wkhdc)
		
		' The work array becomes a copy of wkbf, so a later Get_bmtfile or ChgBmpFmt that reuses
		' wkbf does not alter the slot.
		ReDim capwbpt(0 To bmpsz)
		capwsize = bmpsz
		capwbpt = wkbf.Clone
		capwbfmt = fmt
		
		
		ChgBmpFmt = 0
	End Function
	
	''' <summary>
	''' Writes slot 0 or 1 from memory to cap0.bmp or cap1.bmp in mydir, and returns 1 for any other
	''' no, including 9. The old file is deleted first because binary FileOpen does not truncate, so
	''' a shorter image would otherwise leave trailing bytes. bfSizev is 54 plus the slot's byte
	''' count.
	''' </summary>
	Public Function bmpfwrt(ByVal no As Integer) As Integer
		Dim fn, ct As String
		Dim Dir1 As tagBITMAPFILEHEADER
		On Error Resume Next
		ChDrive(mydrive)
		ChDir(mydir)
		
		Dir1.bfType = &H4D42s
		Dir1.bfReserved1 = 0
		Dir1.bfReserved2 = 0
		Dir1.bfOffBits = 54
		
		If no = 0 Then
			fn = mydir & "cap0.bmp"
			Dir1.bfSizev = Dir1.bfOffBits + cap0size
			ct = filechk_sb(fn)
			If ct <> "" Then
				Kill(fn)
			End If
			''書き込み
			FileOpen(1, fn, OpenMode.Binary)
			FilePut(1, Dir1)
			FilePut(1, cap0bfmt)
			FilePut(1, cap0bpt)
			FileClose(1)
			
		ElseIf no = 1 
			fn = mydir & "cap1.bmp"
			Dir1.bfSizev = Dir1.bfOffBits + cap1size
			ct = filechk_sb(fn)
			If ct <> "" Then
				Kill(fn)
			End If
			
			''書き込み
			FileOpen(1, fn, OpenMode.Binary)
			FilePut(1, Dir1)
			FilePut(1, cap1bfmt)
			FilePut(1, cap1bpt)
			FileClose(1)
			
		Else
			bmpfwrt = 1
			Exit Function
		End If
		
		bmpfwrt = 0
	End Function
	
	''' <summary>
	''' Returns 0 when slot 0, 1 or 9 holds a 640x480, 320x240 or 160x120 header, and 1 for any
	''' other size or slot number. Only the stored header is checked; the loaded flag is not
	''' consulted.
	''' </summary>
	Public Function bmpfmtchk(ByVal no As Integer) As Integer
		
		If no = 0 Then
			If (cap0bfmt.biWidth = 640 And cap0bfmt.biHeight = 480) Then
			ElseIf (cap0bfmt.biWidth = 320 And cap0bfmt.biHeight = 240) Then 
				''OK
			ElseIf (cap0bfmt.biWidth = 160 And cap0bfmt.biHeight = 120) Then 
				''OK
			Else
				bmpfmtchk = 1
				Exit Function
			End If
		ElseIf no = 1 
			''パラメータチェック
			If (cap1bfmt.biWidth = 640 And cap1bfmt.biHeight = 480) Then
			ElseIf (cap1bfmt.biWidth = 320 And cap1bfmt.biHeight = 240) Then 
				''OK
			ElseIf (cap1bfmt.biWidth = 160 And cap1bfmt.biHeight = 120) Then 
				''OK
			Else
				bmpfmtchk = 1
				Exit Function
			End If
		ElseIf no = 9 
			''パラメータチェック
			If (capwbfmt.biWidth = 640 And capwbfmt.biHeight = 480) Then
			ElseIf (capwbfmt.biWidth = 320 And capwbfmt.biHeight = 240) Then 
				''OK
			ElseIf (capwbfmt.biWidth = 160 And capwbfmt.biHeight = 120) Then 
				''OK
			Else
				bmpfmtchk = 1
				Exit Function
			End If
		Else
			
			bmpfmtchk = 1
			Exit Function
		End If
		
		bmpfmtchk = 0
	End Function
	
	''' <summary>
	''' Returns fnm up to and including its last backslash, so "D:\img\a.bmp" gives "D:\img\". With
	''' no backslash it returns the first character plus ":\", so "cap.bmp" gives "c:\"; an empty
	''' name gives "".
	''' </summary>
	Public Function getdir(ByVal fnm As String) As String
		Dim lnn As Integer
		Dim i, c, k As Integer
		
		lnn = Len(fnm)
		If lnn < 1 Then
			getdir = ""
			Exit Function
		End If
		
		k = 0
		c = 0
		For i = 1 To lnn
			If Mid(fnm, i, 1) = "\" Then
				c = i
				k = 1
			End If
		Next i
		
		If k = 0 Then
			getdir = Left(fnm, 1) & ":\"
		Else
			getdir = Left(fnm, c)
		End If
		
	End Function
	
	''' <summary>
	''' Opens the .chm help file in mydir for the given form, and any error from ShowHelp is
	''' ignored.
	''' </summary>
	Public Sub HelpDisp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs, ByVal FName As System.Windows.Forms.Form)
		Dim fnm As String
		
		On Error Resume Next
		
		fnm = mydir & "USBLANV4.chm"
		
		Help.ShowHelp(FName, fnm)
	End Sub
	
End Module
