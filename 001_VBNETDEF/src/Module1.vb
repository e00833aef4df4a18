' Shared settings and file helpers for a camera display program. Module-level arrays hold
' per-program, per-camera options, and paired load/save routines move them to and from text
' control files in the folder held in mydir. capcpget and capcpput read and write row prgno in a
' file named by the last digit of prgno, while capdirget and capdirput use row 5 with a file name
' the caller supplies. Each routine changes the current directory to mydir and closes, then
' reuses, file number 1, so any other code holding file 1 open loses it. Small helpers add or
' remove trailing backslashes, test or create folders and split a path into segments.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module1
	
	''        V2.0対応ファイル
	''                             Module1.bas
	''
	'''*********************************
	'''*    表示     プログラム         *
	'''*        Module1.bas            *
	'''*                      '02.05.16*
	'' --------------------------------------
	
	''*変更箇所　プロジェクト名の変更
	'''   ''*変更箇所　パスの決定方法に不備（ドライブ名のみの場合)
	''
	''    ファイル存在チェック関数
	''
	'   CheckExistsFile
	Declare Function GetFileAttributesA Lib "kernel32" (ByVal dir_Renamed As String) As Integer
	''
	'    Directory 削除関数
	''
	Public Declare Function RemoveDirectoryA Lib "kernel32" (ByVal deldir As String) As Integer
	''
	'    Directory 作成関数
	''
	Public Declare Function CreateDirectoryA Lib "kernel32" (ByVal credir As String, ByVal flg As Integer) As Integer
	
	''' <summary>
	''' Bit values of the Win32 file attribute and file flag constants.
	''' </summary>
	Public Const FILE_ATTRIBUTE_READONLY As Short = &H1s
	Public Const FILE_ATTRIBUTE_HIDDEN As Short = &H2s
	Public Const FILE_ATTRIBUTE_SYSTEM As Short = &H4s
	Public Const FILE_ATTRIBUTE_DIRECTORY As Short = &H10s
	Public Const FILE_ATTRIBUTE_ARCHIVE As Short = &H20s
	Public Const FILE_ATTRIBUTE_NORMAL As Short = &H80s
	Public Const FILE_ATTRIBUTE_TEMPORARY As Short = &H100s '一時的
	
	Public Const FILE_FLAG_WRITE_THROUGH As Integer = &H80000000
	Public Const FILE_FLAG_RANDOM_ACCESS As Integer = &H10000000 'ランダムアクセス
	
	''' <summary>
	''' Every load/save routine changes to this folder. capdirput and HelpDisp append file names to
	''' it directly, so it is expected to end with a backslash.
	''' </summary>
	Public mydir As String
	Public mydrive As String
	Public snddrv As String
	Public snddir As String
	
	Public Const inifiled As String = "VBNETDSP.ini"
	Public Const inifile0 As String = "BNETCTL0.ini"
	Public Const inifile1 As String = "BNETCTL1.ini"
	Public Const inifile2 As String = "BNETCTL2.ini"
	Public Const inifile3 As String = "BNETCTL3.ini"
	
	Public Const capdspver As String = "VBNETDSP V4.0"
	
	Public defcol As Integer
	Public errcol As Integer
	Public okcol As Integer
	Public chkcol As Integer
    Public norcol As Integer
    Public delcol As Integer


	Public Const ctit1 As String = "カメラ"
	Public Const ctit2 As String = "号機"
	
	Public def_drv As String
	Public def_dir As String
	Public def_unit As String
	Public def_cap As String

    Public Const ctl_fnm = "vbnetctl"					'Control.ini File
	
	''' <summary>
	''' Settings tables are indexed (program, camera). capcpget and capcpput use row prgno, while
	''' capdirget and capdirput always use row 5. Their loops cover cameras 0 to 5 only.
	''' </summary>
	Public dbgflg(5, 6) As Integer
	Public at_run(5, 6) As Integer
	Public at_hed(5, 6) As String
	Public at_wrt(5, 6) As Integer
	
	Public colmode(5, 6) As Integer
	Public brtval(5, 6) As Integer
	Public redval(5, 6) As Integer
	Public greval(5, 6) As Integer
	Public breval(5, 6) As Integer
	
	''' <summary>
	''' Per-program values share the row number used by the settings tables. crtmode and autchk are
	''' stored in the trailer record of each control file.
	''' </summary>
	Public crtmode(5) As Integer
	Public autchk(5) As Integer
	Public inigetsw(5) As Integer
	
	Public path(5, 6) As String
	Public svpath(5) As String
	
	
	' 2012.12.9
	' -- SaveAt Options Control
	
	Public Function patheset(ByVal dir1 As String) As String
		On Error Resume Next
		
		Dim dirx As String
		dirx = ""
		' A backslash is added only if none ends the string: "C:\img" becomes "C:\img\", "C:\img\"
		' is returned as is, and "" becomes "\".
		If VB.Right(dir1, 1) <> "\" Then dirx = dir1 & "\" Else dirx = dir1
		
		patheset = dirx
		Exit Function
		
	End Function
	
	Public Function pathedel(ByVal dir1 As String) As String
		On Error Resume Next
		
		Dim dirx As String
		Dim pthlen As Integer
		dirx = ""
		
		pthlen = Len(dir1)
		If pthlen > 0 Then
			' Mid starting at the last position returns just the final character, so only one
			' trailing backslash is removed: "C:\img\\" becomes "C:\img\".
			If Mid(dir1, pthlen, pthlen) = "\" Then
				dirx = Mid(dir1, 1, pthlen - 1)
			Else
				dirx = dir1
			End If
		Else
			dirx = ""
		End If
		
		pathedel = dirx
		Exit Function
		
	End Function
	
	
	Public Function enddel(ByVal dir1 As String) As String
		On Error Resume Next
		
		Dim dirx As String
		dirx = ""
		
		Dim pthlen As Integer
		pthlen = Len(dir1)
		' The last character is dropped whatever it is. A one-character or empty string yields "".
		If pthlen > 1 Then
			dirx = Mid(dir1, 1, pthlen - 1)
		Else
			dirx = ""
		End If
		enddel = dirx
		Exit Function
		
	End Function
	
	Public Function dirchk_sb(ByVal dnm As String) As Short
		
		On Error GoTo RecoverStatementBlock
		
		Dim dirwk As String
		
		dirwk = pathedel(dnm)
		' The result is a Short, so True is stored as -1 and False as 0. Callers test the result
		' against 0.
		If System.IO.Directory.Exists(dirwk) = True Then
			dirchk_sb = True
		Else
			dirchk_sb = False
		End If
		Exit Function
		
RecoverStatementBlock: 
		dirchk_sb = False
		Exit Function
	End Function
	
	Public Function makedir_sb(ByVal dnm As String) As Short
		
		On Error GoTo RecoverStatementBlock
		
        Dim dirwk As String
		
		dirwk = pathedel(dnm)
		
        ' A zero security argument passes a null pointer, so the folder gets default security. A
        ' nonzero return means the folder was created; a folder that already exists makes the call
        ' return 0.
        Dim rc As Integer = CreateDirectoryA(dirwk, 0)
        If rc <> 0 Then
            makedir_sb = True
        Else
            makedir_sb = False
        End If
        Exit Function

RecoverStatementBlock: 
        makedir_sb = False
        Exit Function
    End Function
	
	Public Function deldir_sb(ByVal dnm As String) As Short
		
		On Error Resume Next
		
        Dim dirwk As String
        Dim wildcard As String
		
		dirwk = pathedel(dnm)
		wildcard = dirwk & "\*.*"
		
		' Files are deleted first because RemoveDirectoryA only removes an empty folder. Errors
		' here, such as no matching files, are ignored by Resume Next. Subfolders are not removed,
		' and if any exist the removal below returns 0.
		Kill(wildcard)
		On Error GoTo RecoverStatementBlock
        Dim rc As Integer = RemoveDirectoryA(dnm)
        If rc <> 0 Then
            deldir_sb = True
        Else
            deldir_sb = False
        End If
        Exit Function

RecoverStatementBlock: 
        deldir_sb = False
        Exit Function
    End Function
	
	'    ファイル存在チェック関数
	'宣言は Module1.bas参照
	
	
	Public Function filechk_sb(ByVal fnm As String) As String
		
		On Error GoTo RecoverStatementBlock
		
		Dim dirwk As String
		Dim filelen As Integer
		
		' The trailing backslash is stripped before the test. On success the stripped name is
		' returned, so callers can compare it with the name they passed; "" means the file was not
		' found or an error occurred.
		dirwk = pathedel(fnm)
		If System.IO.File.Exists(dirwk) = True Then
			filechk_sb = dirwk
		Else
			filechk_sb = ""
		End If
		Exit Function
		
RecoverStatementBlock: 
		filechk_sb = ""
		Exit Function
	End Function
	
	' ControlFile[n].ini File のオープン（Read）ルーチン
	
	Public Function capcpget(ByVal prgno As Integer)  ' 02.04.26 異常時
        On Error GoTo RecoverStatementBlock

        capcpget = True
        Dim fnm As String
        ' Only the last digit of prgno names the file. For example, prgno 3 gives Str(13) = " 13",
        ' whose rightmost character "3" yields vbnetctl3.ini.
        fnm = ctl_fnm & VB.Right(Str(10 + prgno), 1) & ".ini"
		
		Dim at_ver As String
		Dim sno0 As String
		Dim sno1 As String
		Dim sno2 As String
		Dim sno3 As String
		Dim sno4 As String
		Dim sno5 As String
		Dim sno6 As String
		Dim sno7 As String
		Dim sno8 As String
		Dim sno9 As String
		Dim sno10 As String
		Dim sno11 As String
		Dim dirwk As String
		Dim filelen As Integer
		
		' Relative file names below resolve against mydir.
		ChDir(mydir)
		
		dirwk = filechk_sb(fnm)
		' This matches only when the file exists, because filechk_sb returns "" otherwise.
		If dirwk = fnm Then
			' File number 1 is closed first in case it was left open, so the open below does not
			' fail on a number already in use.
			FileClose(1)
			FileOpen(1, fnm, OpenMode.Input)
			Input(1, at_ver)
			' A version line other than capdspver leaves all arrays untouched and returns False.
			If at_ver = capdspver Then
				' Each of the six records has ten fields in the order capcpput writes them. The
				' first field is the folder-exists flag written by capcpput, and it is stored in
				' dbgflg.
				For i As Integer = 0 To 5
					Input(1, sno0)
					Input(1, sno1)
					Input(1, sno2)
                    Input(1, sno3)
                    Input(1, sno5)
                    Input(1, sno6)
                    Input(1, sno7)
                    Input(1, sno8)
                    Input(1, sno9)
                    Input(1, sno10)
					dbgflg(prgno, i) = Val(sno0)
					at_run(prgno, i) = Val(sno1)
					at_wrt(prgno, i) = Val(sno2)
					colmode(prgno, i) = Val(sno3)
					brtval(prgno, i) = Val(sno5)
					redval(prgno, i) = Val(sno6)
					greval(prgno, i) = Val(sno7)
					breval(prgno, i) = Val(sno8)
					' patheset restores the trailing backslash so later code can append file
					' names.
					path(prgno, i) = patheset(sno9)
					at_hed(prgno, i) = sno10
				Next 
				' The trailer record holds crtmode, autchk and the save path.
				Input(1, sno11)
				Input(1, sno4)
				Input(1, sno9)
				crtmode(prgno) = Val(sno11)
				autchk(prgno) = Val(sno4)
				svpath(prgno) = patheset(sno9)
			Else
				capcpget = False ' 02.07.30
			End If
			FileClose(1)
		Else
			capcpget = False
		End If
		
		Exit Function
		
' A read error, such as a file that ends early, leaves the rows already read in place and returns
' False.
RecoverStatementBlock: 
		FileClose(1)
		capcpget = False
		Exit Function
	End Function
	
	' ControlFile[n].ini File のセーブ（write）ルーチン
	Public Function capcpput(ByVal prgno As Integer)
		
        On Error GoTo RecoverStatementBlock

		capcpput = True
        Dim fnm As String
        fnm = ctl_fnm & VB.Right(Str(10 + prgno), 1) & ".ini"

		Dim at_run0 As String
		Dim at_run1 As String
		Dim at_run2 As String
		Dim at_run3 As String
		Dim at_run4 As String
		
		Dim udir As String
		Dim dno0 As String
		Dim udir2 As String
		Dim fcrt As String
		Dim fcrt2 As String
		
		Dim dno1 As String
		Dim dirwk As String
		Dim filelen As Integer
		
        ChDir(mydir)	' DirectoryをＯｐセーブする前に、メインディレクトリイつける。
		
		dirwk = filechk_sb(fnm)
		If fnm = fnm Then
			FileClose(1)
			FileOpen(1, fnm, OpenMode.Output)
			
			WriteLine(1, capdspver)
			
			Dim j As Integer
			For j = 0 To 5
				' Numbers are written as fixed-width digits by adding 100 and keeping the
				' rightmost characters. brtval 5 gives " 105", stored as "05", while 123 gives "
				' 223", stored as "23". So only 0 to 9 survive the one-digit fields and 0 to 99
				' the two-digit fields.
				at_run1 = VB.Right(Str(100 + at_run(prgno, j)), 1)
				at_run2 = VB.Right(Str(100 + at_wrt(prgno, j)), 1)
				at_run3 = VB.Right(Str(100 + colmode(prgno, j)), 1)
				at_run4 = VB.Right(Str(100 + brtval(prgno, j)), 2)
				dno0 = VB.Right(Str(100 + redval(prgno, j)), 2)
				dno1 = VB.Right(Str(100 + greval(prgno, j)), 2)
				udir = VB.Right(Str(100 + breval(prgno, j)), 2)
				udir2 = path(prgno, j)
				fcrt2 = at_hed(prgno, j)
				
				' The first field records whether the camera's folder exists at save time, not the
				' stored dbgflg value.
				If dirchk_sb(udir2) = 0 Then
					at_run0 = "0"
				Else
                    at_run0 = "1"
				End If
				WriteLine(1, at_run0, at_run1, at_run2, at_run3, at_run4, dno0, dno1, udir, udir2, fcrt2)
			Next 
			
			fcrt = VB.Right(Str(10 + crtmode(prgno)), 1)
			udir = VB.Right(Str(10 + autchk(prgno)), 1)
			udir2 = svpath(prgno)
			' autchk is saved as 0 when the save folder does not exist.
			If dirchk_sb(udir2) = 0 Then udir = "0"
			WriteLine(1, fcrt, udir, udir2)
			FileClose(1)
		Else
			capcpput = False
		End If
		
		Exit Function
		
RecoverStatementBlock: 
		' Closing on error frees file number 1, and the partly written file remains on disk.
		FileClose(1)
		capcpput = False
		Exit Function
	End Function
	
	Public Function capdirget(ByVal fnm As String) As Integer
		On Error GoTo RecoverStatementBlock
		
		Dim at_ver As String
		Dim at_run0 As String
		Dim at_run1 As String
		Dim at_run2 As String
		Dim at_run3 As String
		Dim at_run4 As String
		Dim at_run5 As String
		Dim at_run6 As String
		
		Dim udir As String
		Dim dno0 As String
		Dim udir2 As String
		Dim fcrt As String
		Dim fcrt2 As String
		
		Dim dno1 As String
		Dim dirwk As String
		Dim filelen As Integer
		
		' -1 (True) means read; 0 means the file is missing, of another version or an error
		' occurred.
		capdirget = -1
		ChDir(mydir)
		
		' After the ChDir, a relative fnm is looked up in mydir.
		If System.IO.File.Exists(fnm) = True Then
			FileClose(1)
			FileOpen(1, fnm, OpenMode.Input)
			Input(1, at_ver)
			If at_ver = capdspver Then
				' Each record has nine fields, matching capdirput. Unlike the control files there
				' is no header field, and the trailer has no autchk.
				For j As Integer = 0 To 5
					Input(1, at_run0)
					Input(1, at_run1)
					Input(1, at_run2)
                    Input(1, at_run3)
                    Input(1, at_run4)
                    Input(1, at_run5)
                    Input(1, at_run6)
                    Input(1, udir)
                    Input(1, dno0)
					dbgflg(5, j) = Val(at_run0)
					at_run(5, j) = Val(at_run1)
					at_wrt(5, j) = Val(at_run2)
					colmode(5, j) = Val(at_run3)
					brtval(5, j) = Val(at_run4)
					redval(5, j) = Val(at_run5)
					greval(5, j) = Val(at_run6)
					breval(5, j) = Val(udir)
					path(5, j) = patheset(dno0)
				Next 
				Input(1, fcrt)
				Input(1, udir2)
				crtmode(5) = Val(fcrt)
				svpath(5) = patheset(udir2)
			Else
				capdirget = 0
			End If
			FileClose(1)
		Else
			capdirget = 0
			Exit Function
		End If
		
		Exit Function
		
RecoverStatementBlock: 
		FileClose(1)
		capdirget = 0
		Exit Function
	End Function
	
	
	Public Function capdirput(ByVal fnm As String)
		On Error GoTo RecoverStatementBlock
		
		Dim at_run0 As String
		Dim at_run1 As String
		Dim at_run2 As String
		Dim at_run3 As String
		Dim at_run4 As String
		Dim at_run5 As String
		Dim at_run6 As String
		
		Dim udir As String
		Dim dno0 As String
		Dim udir2 As String
		Dim fcrt As String
		Dim fcrt2 As String
		
		Dim dno1 As String
		Dim dirwk As String
		Dim filelen As Integer
		
		capdirput = True
		ChDir(mydir)
		
		FileClose(1)
		' The name is appended to mydir directly, whereas capdirget relies on the current
		' directory.
		FileOpen(1, mydir & fnm, OpenMode.Output)
		WriteLine(1, capdspver)
		For j As Integer = 0 To 5
            ' The digit encoding is the same as in capcpput, but 10 is added for one-digit fields;
            ' the last digit is the same either way.
            at_run1 = VB.Right(Str(10 + at_run(5, j)), 1)
            at_run2 = VB.Right(Str(10 + at_wrt(5, j)), 1)
            at_run3 = VB.Right(Str(10 + colmode(5, j)), 1)
			at_run4 = VB.Right(Str(100 + brtval(5, j)), 2)
            dno0 = VB.Right(Str(100 + redval(5, j)), 2)
            dno1 = VB.Right(Str(100 + greval(5, j)), 2)
            udir = VB.Right(Str(100 + breval(5, j)), 2)
            udir2 = path(5, j)
            If dirchk_sb(udir2) = 0 Then
                at_run0 = "0"
            Else
                at_run0 = "1"
            End If
			WriteLine(1, at_run0, at_run1, at_run2, at_run3, at_run4, dno0, dno1, udir, udir2)
		Next 
		
        ' Adding 100 here instead of 10 still keeps only the last digit.
        fcrt = VB.Right(Str(100 + crtmode(5)), 1)
		udir2 = svpath(5)
		WriteLine(1, fcrt, udir2)
		FileClose(1)
		
		Exit Function
		
RecoverStatementBlock: 
		FileClose(1)
		capdirput = False
		Exit Function
	End Function
	
	
	Public Function getpath(ByVal nm As String, ByVal typ As Integer) As String
		
		Dim drv As String
		Dim udir As String
		Dim uvnm As String
		Dim spc As String
		Dim fpos As Integer
		Dim i As Integer
		Dim fnum As Short
		
		drv = ""
		udir = ""
		uvnm = ""
		spc = ""
		
		fpos = 1
		' Each loop finds the next backslash and takes the text up to and including it. So
		' "C:\data\cam1\a.bmp" gives "C:\", "data\" and "cam1\", and a segment with no following
		' backslash stays "".
		For i = fpos To Len(nm)
			If Mid(nm, i, 1) = "\" Then
				drv = Mid(nm, fpos, i - fpos + 1)
				fpos = i + 1
				Exit For
			End If
		Next 
		For i = fpos To Len(nm)
			If Mid(nm, i, 1) = "\" Then
				udir = Mid(nm, fpos, i - fpos + 1)
				fpos = i + 1
				Exit For
			End If
		Next 
		
		fnum = CShort(fpos)
		For i = fnum To Len(nm)
			If Mid(nm, i, 1) = "\" Then
				uvnm = Mid(nm, fpos, i - fpos + 1)
				fpos = i + 1
				Exit For
			End If
		Next 
		
        ' typ 1 returns the first segment, 2 the second, and any other value the third.
        If typ = 1 Then
            getpath = drv
        ElseIf typ = 2 Then
            getpath = udir
        Else
            getpath = uvnm
        End If
        Exit Function

    End Function

    Sub HelpDisp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs, ByVal FName As System.Windows.Forms.Form)

        On Error Resume Next
        ' The help file is expected in mydir and is shown with the given form as its parent.
        ' Errors from ShowHelp are ignored.
        Dim hlpfnm As String = mydir + "USBLANV4.chm"

        System.Windows.Forms.Help.ShowHelp(FName, hlpfnm)

    End Sub

End Module
