' Checks each monitoring machine's control file at startup and holds the native-library
' declarations, constants and shared arrays that the rest of the program uses. Main records the
' executable's folder in Mydir and then calls IniFilechk once for each machine 0..4. IniFilechk
' and inidirchk read the same control-file layout: a version line, ten fields per camera for six
' cameras, then three trailing fields. IniFilechk reports every problem in a message box, while
' inidirchk stops at the first problem and returns a numeric code. Both use filechk_sb and
' dirchk_sb, which turn filesystem errors into "not found" results.
Option Strict Off
Option Explicit On
Module Module1
	''' <summary>
	''' Ansi marshals the String arguments of these declarations as single-byte ANSI text.
	''' GetUserName fills a buffer the caller has already sized, with the length passed ByRef.
	''' </summary>
	Declare Ansi Function WinExec Lib "kernel32"  (ByVal cmd As String, ByVal show As Integer) As Integer
	Declare Ansi Function WinHelp Lib "user32"  Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
	Declare Ansi Function GetUserName Lib "advapi32.dll"  Alias "GetUserNameA" (ByVal usrnm As String, ByRef usrln As Integer) As Integer
	Declare Ansi Function Creat_Mapview_Opn Lib "capdpctdll.dll" (ByVal version As Integer, ByVal revisin As Integer) As Integer
	Declare Ansi Function Creat_Mapview_Cls Lib "capdpctdll.dll" () As Integer
	Declare Ansi Function Mapview_SetBin Lib "capdpctdll.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal dt As Integer) As Integer
	Declare Ansi Function Mapview_GetBin Lib "capdpctdll.dll" (ByVal typ As Integer, ByVal no As Integer) As Integer
	Declare Ansi Function Mapview_WrtChr Lib "capdpctdll.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal dt As String) As Integer
	Declare Ansi Function Mapview_GetChr Lib "capdpctdll.dll" (ByVal typ As Integer, ByVal no As Integer, ByVal ownd As Integer) As Integer
	Declare Ansi Function Mapview_Send Lib "capdpctdll.dll" (ByVal no As Integer, ByVal dt As Integer) As Integer
	Declare Ansi Function Mapview_Recv Lib "capdpctdll.dll" (ByVal no As Integer) As Integer
	Declare Ansi Function Mapview_HelsSend Lib "capdpctdll.dll" (ByVal no As Integer, ByVal dt As Integer) As Integer
	Declare Ansi Function Mapview_HelsRecv Lib "capdpctdll.dll" (ByVal no As Integer) As Integer
	Declare Ansi Function StartExec_Set Lib "capdpctdll.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer
	Declare Ansi Function EndExec_Set Lib "capdpctdll.dll" () As Integer
	Declare Ansi Function Get_Exec_Mode Lib "capdpctdll.dll" (ByVal version As Integer, ByVal revsion As Integer) As Integer
	Declare Ansi Function ProcExec Lib "capdpctdll.dll" (ByVal fnm As String) As Integer
	Declare Ansi Function Date_Init Lib "capdpctdll"  () As Integer
	Declare Ansi Function Date_Start Lib "capdpctdll"  (ByVal no As Integer, ByVal dwnd As Integer) As Integer
	Declare Ansi Function Date_Now Lib "capdpctdll"  (ByVal no As Integer, ByVal dwnd As Integer) As Integer
	Declare Ansi Function CntlHelsGo Lib "capdpctdll.dll" () As Integer
	Declare Ansi Function CntlHelsEnd Lib "capdpctdll.dll" () As Integer
	Declare Ansi Function GetDirName Lib "capdpctdll.dll" (ByVal inidir As String, ByVal fnm As String, ByVal filter_Renamed As String, ByVal wnd As Integer) As Integer
	
	
	''' <summary>
	''' HELP_* are WinHelp command codes, GWL_* are GetWindowLong/SetWindowLong indices, and
	''' CB_SETCURSEL is the combo-box message that combset sends.
	''' </summary>
	Public Const HELP_QUIT As Integer = 2
	Public Const HELP_FINDER As Integer = 11
	Public Const HELP_KEY As Short = &H101s
	
	Public Const GWL_WNDPROC As Short = (-4)
	Public Const GWL_HINSTANCE As Short = (-6)
	Public Const GWL_HWNDPARENT As Short = (-8)
	Public Const GWL_STYLE As Short = (-16)
	Public Const GWL_EXSTYLE As Short = (-20)
	Public Const GWL_USERDATA As Short = (-21)
	Public Const GWL_ID As Short = (-12)
	Public Const CB_SETCURSEL As Short = &H14Es
	
	
	Public Declare Ansi Function GetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
	Public Declare Ansi Function SetWindowLongA Lib "user32" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	Public Declare Ansi Function SendMessageA Lib "user32" (ByVal hwnd As Integer, ByVal msg As Integer, ByVal wpara As Integer, ByVal lpara As Integer) As Integer
	
	''' <summary>
	''' Each of these shared arrays has seven elements, indices 0..6.
	''' </summary>
	Public timego(6) As Integer
	Public dspvb(6) As Integer
	Public ermode(6) As Integer
	Public helstm(6) As Integer
	Public helssw(6) As Integer
	Public exerun(6) As Integer
	
	Public prgmode As Integer
	Public prgno As Integer
	Public regstflg As Integer
	Public regstname As String
	Public regstkey As String
	''' <summary>
	''' Base name of the per-machine control files; IniFilechk and inidirchk append one digit and
	''' ".ini".
	''' </summary>
	Public Const ctl_fnm As String = "vbnetctl"
	
	Public Const Form1_Title As String = " 【簡単監視WEBカメラ V4.0】"
	
	Public Const ser_fnm As String = "vbnetdsp.def"
	
	Public Const version_no As Short = 4
	Public Const revsion_no As Short = 0
	Public Const myver_no As Short = 0
	Public Const myrev_no As Short = 3
	
	Public Mydir As String
    Public Mydrv As String
	
	Public Const ser_key As String = "xxxx-xxxxxx"
	
	''' <summary>
	''' The first line of a control file must equal this text exactly, or both readers reject the
	''' file as the wrong version.
	''' </summary>
	Public Const capdspver As String = "VBNETDSP V4.0"
	
	Public msgret As Integer
	
	Public Const ctit1 As String = "カメラ"
	Public Const ctit2 As String = "号機"
	
	Public form2ret As Integer
	
	
	
	
	
	''' <summary>
	''' Builds the rightmost ztyp digits of no as full-width characters, working from the lowest
	''' digit up with Mod 10 and integer division. Examples: (7, 2) gives "０７" and (123, 2) gives
	''' "２３". A typ outside 1..3 is clamped into that range, and a digit outside 0..9, which
	''' negative input produces, becomes a full-width space.
	''' </summary>
	Public Function IToJis(ByVal no As Integer, ByVal typ As Integer) As String
		Dim lp, mkj, m As Integer
		Dim ztyp As Integer
		
		ztyp = typ
		If ztyp < 1 Then
			ztyp = 1
		ElseIf ztyp > 3 Then 
			ztyp = 3
		End If
		
		IToJis = ""
		m = no
		For lp = 1 To ztyp
			mkj = m Mod 10
			Select Case mkj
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
				Case Else
					IToJis = "　" & IToJis
			End Select
			m = m \ 10
		Next lp
		
	End Function
	
	''' <summary>
	''' Returns 1 when machine n's control file exists, has the right version and names every needed
	''' directory, and returns 0 otherwise. Unlike inidirchk, it keeps checking after a missing
	''' directory, so the user sees every problem.
	''' </summary>
	Function IniFilechk(ByVal n As Integer) As Integer
		Dim fnm As String
		Dim msg1 As String
		Dim crt_ver As String
		Dim capfil(6), infil(6) As String
		Dim clipmod(6), clcpsw(6) As String
		Dim clpcx(6), clpcy(6) As String
		Dim clpx(6), clpy(6) As String
		Dim cmode(6) As String
		Dim cchkk(6) As String
		Dim infndisk As String
		Dim indisk As String
		Dim indrsw As String
		Dim wk_oya As String
		Dim pn, non As Integer
		Dim lp, dsw As Integer
		
		ChDir(Mydir)
		' Str puts a leading sign space, so for n = 2, Str(12) is " 12" and the last character
		' gives "vbnetctl2.ini". The result is only distinct for n 0..9, because n = 10 also gives
		' digit 0.
		fnm = ctl_fnm & Right(Str(10 + n), 1) & ".ini"
		
		On Error GoTo ini_err1
		pn = 1
		wk_oya = filechk_sb(fnm)
		' filechk_sb returns the name unchanged when the file exists and "" otherwise. This
		' comparison is case-sensitive, while inidirchk compares ignoring case.
		If wk_oya <> fnm Then
			msg1 = fnm & "が見つかりません"
			MsgBox(msg1)
			IniFilechk = 0
			Exit Function
		End If
		' Closes file number 1 first, so a handle left open elsewhere cannot make FileOpen fail.
		FileClose(1)
		FileOpen(1, fnm, OpenMode.Input)
		' From here on, a short or unreadable file jumps to ini_err2 and is reported as corrupt
		' rather than missing.
		On Error GoTo ini_err2
		Input(1, crt_ver)
		If crt_ver <> capdspver Then
			FileClose(1)
			msg1 = fnm & "はVERSIONが違います"
			MsgBox(msg1)
			IniFilechk = 0
			Exit Function
		End If
		
		' Reads six camera records in fixed field order; a change to the file layout must also be
		' made in inidirchk's matching loop.
		For lp = 0 To 5
			non = n * 6 + lp + 1
			Input(1, clipmod(lp))
			Input(1, clcpsw(lp))
			Input(1, clpcx(lp))
			Input(1, clpcy(lp))
			Input(1, clpx(lp))
			Input(1, clpy(lp))
			Input(1, cmode(lp))
			Input(1, cchkk(lp))
			Input(1, capfil(lp))
			Input(1, infil(lp))
		Next lp
		Input(1, infndisk)
		Input(1, indrsw)
		Input(1, indisk)
		FileClose(1)
		
		' After the file is closed, errors are no longer trapped here and pass to the caller.
		On Error GoTo 0
		pn = 1
		' Directories are checked only when the flag field is exactly "1". Within that check, a
		' camera's capture directory is checked only when its first field has the value 1.
		If indrsw = "1" Then
			For lp = 0 To 5
				non = n * 6 + lp + 1
				' Cameras are numbered across machines, so machine 1, slot 0 is camera 7, shown as
				' "０７号機".
				msg1 = IToJis(non, 2) & ctit2
				If Val(clipmod(lp)) = 1 Then
					dsw = dirchk_sb(capfil(lp))
					If dsw = 0 Then
						pn = 0
						MsgBox(msg1 & "キャプチャー用デレクトリが有りません")
					End If
				End If
			Next lp
			dsw = dirchk_sb(indisk)
			If dsw = 0 Then
				pn = 0
				msg1 = "監視マシン" & IToJis(n + 1, 1) & "号機の"
				MsgBox(msg1 & "保存用デレクトリが有りません")
			End If
		End If
		IniFilechk = pn
		Exit Function
		
ini_err1: 
		' FileClose with no arguments closes every file the program has open, not only number 1.
		FileClose()
		msg1 = fnm & "が有りません"
		MsgBox(msg1)
		IniFilechk = 0
		Exit Function
		
ini_err2: 
		FileClose()
		msg1 = fnm & "が壊れてます"
		MsgBox(msg1)
		IniFilechk = 0
		Exit Function
	End Function
	
	
	''' <summary>
	''' Returns -1 (VB True) when the directory exists and 0 when it does not or the check throws.
	''' Callers only test for 0.
	''' </summary>
	Public Function dirchk_sb(ByVal dnm As String) As Short
		On Error GoTo ini_err
		
		dirchk_sb = 0
		If System.IO.Directory.Exists(dnm) Then
			dirchk_sb = - 1
		End If
		Exit Function
		
ini_err: 
		dirchk_sb = 0
	End Function
	
	
	Public Function filechk_sb(ByVal fnm As String) As String
		On Error GoTo ini_err
		
		filechk_sb = ""
		
		If System.IO.File.Exists(fnm) Then
			filechk_sb = fnm
		End If
		Exit Function
		
ini_err: 
		filechk_sb = ""
		Exit Function
		
	End Function
	
	
	''' <summary>
	''' Returns fnm up to and including its last backslash; for example, "C:\a\b.txt" gives "C:\a\".
	''' A name with no backslash gives its first letter plus ":\", so "data.ini" gives "d:\". Empty
	''' input gives "".
	''' </summary>
	Public Function getdir(ByVal fnm As String) As String
		Dim ln, nn As Integer
		Dim cn, i As Integer
		On Error Resume Next
		
		ln = Len(fnm)
		
		
		If ln < 1 Then
			getdir = ""
		Else
			cn = 0
			nn = 0
			For i = 1 To ln
				If Mid(fnm, i, 1) = "\" Then
					nn = i
					cn = 1
				End If
			Next i
			If cn = 0 Then
				getdir = Left(fnm, 1) & ":\"
			Else
				getdir = Left(fnm, nn)
			End If
		End If
		
	End Function
	
	''' <summary>
	''' Silent form of IniFilechk that returns the first problem found. 0 means OK, 1 no file, 2
	''' wrong version, 3 a capture directory missing, 4 the save directory missing, 5 open failed, 6
	''' read failed.
	''' </summary>
	Function inidirchk(ByVal n As Integer) As Integer
		Dim fnm As String
		Dim msg0 As Integer
		Dim crt_ver As String
		Dim capfil(6), infil(6) As String
		Dim clipmod(6), clcpsw(6) As String
		Dim clpcx(6), clpcy(6) As String
		Dim clpx(6), clpy(6) As String
		Dim cmode(6) As String
		Dim cchkk(6) As String
		Dim infndisk As String
		Dim indisk As String
		Dim thiDir As String
		Dim dcd As String
		Dim indrsw As String
		Dim ch As Integer
		Dim pn As Integer
		
		ChDrive(Mydrv)
		ChDir(Mydir)
		fnm = ctl_fnm & Right(Str(10 + n), 1) & ".ini"
		dcd = filechk_sb(fnm)
		' filechk_sb returns "" for a missing file, so any mismatch here means the file is absent.
		If String.Compare(dcd, fnm, StringComparison.OrdinalIgnoreCase) <> 0 Then
			inidirchk = 1
			Exit Function
		End If
		
		On Error GoTo ini_err
		FileClose(1)
		FileOpen(1, fnm, OpenMode.Input)
		
		On Error GoTo ini_err2
		Input(1, crt_ver)
		
		If crt_ver <> capdspver Then
			inidirchk = 2
			FileClose(1)
			Exit Function
		End If

        For pn = 0 To 5
            ch = n * 6 + pn + 1
            Input(1, clipmod(pn))
            Input(1, clcpsw(pn))
            Input(1, clpcx(pn))
            Input(1, clpcy(pn))
            Input(1, clpx(pn))
            Input(1, clpy(pn))
            Input(1, cmode(pn))
            Input(1, cchkk(pn))
            Input(1, capfil(pn))
            Input(1, infil(pn))
            ch = ch * 1
        Next pn
        Input(1, infndisk)
        Input(1, indrsw)
        Input(1, indisk)
        FileClose(1)
        On Error GoTo 0
        ' Returns at the first missing directory, so later directories are not checked in that
        ' call.
        If indrsw = "1" Then
            For pn = 0 To 5
                If Val(clipmod(pn)) = 1 Then
                    msg0 = dirchk_sb(capfil(pn))
                    If msg0 = 0 Then
                        inidirchk = 3
                        Exit Function
                    End If
                End If
            Next pn
            msg0 = dirchk_sb(indisk)
            If msg0 = 0 Then
                inidirchk = 4
                Exit Function
            End If
        End If

        inidirchk = 0
        Exit Function

ini_err:
		inidirchk = 5
		FileClose()
		Exit Function
ini_err2: 
		inidirchk = 6
		FileClose()
		Exit Function
	End Function
	
	''' <summary>
	''' cmb is late-bound, so it must offer List and hwnd at run time. Selects the first of the
	''' first mkn entries that equals txt, using its zero-based index, or the last entry when none
	''' match. With mkn = 0 the selection is left unchanged. On Error Resume Next makes any failed
	''' call a silent no-op.
	''' </summary>
	Sub combset(ByRef cmb As Object, ByRef mkn As Integer, ByRef txt As String)
		Dim lp_n As Integer
		Dim tmp_sw As Integer
		
		On Error Resume Next
		If mkn = 0 Then
			Exit Sub
		End If
		
		For lp_n = 0 To mkn - 1
			If cmb.List(lp_n) = txt Then
				tmp_sw = SendMessageA(cmb.hwnd, CB_SETCURSEL, lp_n, 0)
				Exit Sub
			End If
		Next lp_n
		tmp_sw = SendMessageA(cmb.hwnd, CB_SETCURSEL, mkn - 1, 0)
	End Sub
	
	''' <summary>
	''' Returns the one-based position of txt among the first mkn entries, so a match at index 2
	''' returns 3. It returns 0 when there is no match or mkn is 0, which keeps 0 free to mean "not
	''' found".
	''' </summary>
	Function combget(ByRef cmb As Object, ByRef mkn As Integer, ByRef txt As String) As Integer
		Dim lp_n As Integer
		
		On Error Resume Next
		If mkn = 0 Then
			combget = 0
			Exit Function
		End If
		
		For lp_n = 0 To mkn - 1
			If cmb.List(lp_n) = txt Then
				combget = lp_n + 1
				Exit Function
			End If
		Next lp_n
		combget = 0
		Exit Function
	End Function
	
	Public Sub HelpDisp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs, ByVal FName As Form)
		Dim fn As String
		
		On Error Resume Next
		' Mydir already ends in a separator, so plain concatenation gives a full path to the help
		' file beside the executable.
		fn = Module1.Mydir & "USBLANV4.chm"
		Call Help.ShowHelp(FName, fn)
	End Sub
	' The start: checks the control files of the five monitoring machines 0..4, each problem in its own message.
	Public Sub Main()
		' The trailing separator lets later code build paths by simple concatenation.
		Mydir = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
		Mydrv = ""
		For n As Integer = 0 To 4
			' The result is discarded; a failing machine only produces its message boxes, and
			' startup continues.
			IniFilechk(n)
		Next n
	End Sub
End Module
