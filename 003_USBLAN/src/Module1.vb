' Declares the native entry points of two capture and conversion DLLs, the structures passed to
' them or used as bitmap headers, and the global settings shared between forms. It also has small
' helpers for directory checks, path endings and finding a combo box entry. Several globals are
' written in one form and read in another: Form5 sets captime in milliseconds, and Form5_Load
' reads it back to show it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module1

    ''' <summary>
    ''' The two strings are fixed at 20 characters and marshalled inline, so the structure keeps a
    ''' fixed size when passed out of managed code.
    ''' </summary>
    Public Structure VIDEOCTLF
        Dim Wflg As Short
        Dim Pos As Short
        Dim UseFlg1 As Short
        Dim UseFlg2 As Short

        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=20)> Dim hzk1 As String
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=20)> Dim hzk2 As String
    End Structure

    ''' <summary>
    ''' Follows the field order of the standard bitmap file header, with the two-character type
    ''' marked as a 2-character fixed string.
    ''' </summary>
    Public Structure tagBITMAPFILEHEADER
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=2)> Public bfType As String

        Public bfSizev As Integer
        Public bfReserved1 As Short
        Public bfReserved2 As Short
        Public bfOffBits As Integer
    End Structure

    Public Structure tagBITMAPINFOHEADER
        Public biSize As Integer
        Public biWidth As Integer
        Public biHeight As Integer
        Public biPlanes As Short
        Public biBitCount As Short
        Public biCompression As Integer
        Public biSizeImage As Integer
        Public biXPelsPerMeter As Integer
        Public biYPelsPerMeter As Integer
        Public biClrUsed As Integer
        Public biClrImportant As Integer
    End Structure


    ''' <summary>
    ''' Entry points in capvbdll.dll cover start and end, directory and temp path queries, and BMP
    ''' editing or JPEG conversion; the rest come from vfwcapdll.dll.
    ''' </summary>
    Public Declare Function CapVbDll_Start Lib "capvbdll.dll" Alias "CapVbDll_Start" () As Integer
    Public Declare Function CapVbDll_End Lib "capvbdll.dll" Alias "CapVbDll_End" () As Integer

    Public Declare Function GetDirName Lib "capvbdll.dll" Alias "GetDirName" (ByRef inidir As String, ByRef fnm As String, ByRef filter_Renamed As String, ByVal wnd As Integer) As Integer
    Public Declare Function GetTempPathName Lib "capvbdll.dll" Alias "GetTempPathName" (ByVal wnd As Integer) As Integer

    ''' <summary>
    ''' tinf is passed ByRef, so the DLL can write its results into the caller's BMPSTSINF.
    ''' </summary>
    Public Declare Function BmptoJpgConvert Lib "capvbdll.dll" Alias "BmptoJpgConvert" (ByVal cwnd As Integer, ByRef ibmp As String, ByRef ojpg As String, ByVal qal As Integer, ByRef tinf As BMPSTSINF) As Integer
    Public Declare Function BmptoJpgEdit Lib "capvbdll.dll" Alias "BmptoJpgEdit" (ByVal dspwnd As Integer, ByVal cwnd As Integer, ByRef ibmp As String, ByRef ojpg As String, ByVal qal As Integer, ByVal cflg As Integer, ByVal scl As Integer, ByRef tinf As BMPSTSINF) As Integer
    Public Declare Function BmpEdit Lib "capvbdll.dll" Alias "BmpEdit" (ByVal dspwnd As Integer, ByVal cwnd As Integer, ByRef ibmp As String, ByRef ojpg As String, ByVal cflg As Integer, ByVal scl As Integer, ByRef tinf As BMPSTSINF) As Integer

    Public Declare Function SetCapDevice Lib "vfwcapdll.dll" Alias "SetCapDevice" (ByVal no As Integer) As Integer
    Public Declare Function GetCapDevice Lib "vfwcapdll.dll" Alias "GetCapDevice" () As Integer
    Public Declare Function InitCapture Lib "vfwcapdll.dll" Alias "InitCapture" (ByVal no As Integer) As Integer
    Public Declare Function EndCapture Lib "vfwcapdll.dll" Alias "EndCapture" () As Integer
    Public Declare Function PreViewStart Lib "vfwcapdll.dll" Alias "PreViewStart" () As Integer
    Public Declare Function PreViewEnd Lib "vfwcapdll.dll" Alias "PreViewEnd" () As Integer
    Public Declare Function ChgSource Lib "vfwcapdll.dll" Alias "ChgSource" () As Integer
    Public Declare Function ChgVformat Lib "vfwcapdll.dll" Alias "ChgVformat" () As Integer
    Public Declare Function ChgCompress Lib "vfwcapdll.dll" Alias "ChgCompress" () As Integer
    ''' <summary>
    ''' bf is a Byte array passed to the DLL as a buffer.
    ''' </summary>
    Public Declare Function CapDriver Lib "vfwcapdll.dll" Alias "CapDriver" (ByVal no As Integer, ByVal bf As Byte()) As Integer
    Public Declare Function CapGo Lib "vfwcapdll.dll" Alias "CapGo" (ByVal no As Integer) As Integer
    Public Declare Function CapStop Lib "vfwcapdll.dll" Alias "CapStop" () As Integer
    Public Declare Function GetCapData Lib "vfwcapdll.dll" Alias "GetCapData" () As Integer
    Public Declare Function VideoLock Lib "vfwcapdll.dll" Alias "VideoLock" (ByVal wnd As Integer) As Integer
    Public Declare Function VideoUnlock Lib "vfwcapdll.dll" Alias "VideoUnlock" () As Integer
    Public Declare Function VideoDisplay Lib "vfwcapdll.dll" Alias "VideoDisplay" (ByVal wnd As Integer) As Integer
    Public Declare Function GetBitWidth Lib "vfwcapdll.dll" Alias "GetBitWidth" () As Integer
    Public Declare Function GetBitHight Lib "vfwcapdll.dll" Alias "GetBitHight" () As Integer
    Public Declare Function WriteBmp Lib "vfwcapdll.dll" Alias "WriteBmp" (ByRef fnm As String) As Integer

    ' INIファイルのファイル名を定義
    Public Const cap_fnm As String = "VBNETCAP.INI"
    ''' <summary>
    ''' Version text kept beside the INI file name above.
    ''' </summary>
    Public Const cap_ver As String = "VBNETCAP V4.0"

    Public vfmt As tagBITMAPINFOHEADER
    ''' <summary>
    ''' In VB.NET one As clause covers every name in the list, so mydrive and mydir are both String,
    ''' and the next line makes three Integers.
    ''' </summary>
    Public mydrive, mydir As String
    Public ocxobj, helpsw, initsw As Integer
    ''' <summary>
    ''' Interval in milliseconds; Form5 only writes values from 1000 to 60000.
    ''' </summary>
    Public captime As Integer

    Public autostart As Integer
    Public cnvmode As Integer
    Public cnvfnm As String
    Public qualty As Integer
    Public bmpcnvmode As Integer
    Public bmpangle As Integer
    Public bmpscale As Integer

    ''' <summary>
    ''' Passed ByRef as tinf to BmptoJpgConvert, BmptoJpgEdit and BmpEdit.
    ''' </summary>
    Public Structure BMPSTSINF
        Public tm1 As Integer
        Public tm2 As Integer
        Public tm3 As Integer
        Public tm4 As Integer
        Public tm5 As Integer
    End Structure

    ''' <summary>
    ''' Returns -1 (VB True) when Dir finds a match for dnm with the Directory attribute, otherwise
    ''' 0. Any error raised by Dir, such as a malformed path, jumps to L0 and also yields 0, so
    ''' callers get only these two values.
    ''' </summary>
    Function dirchk_sb(ByVal dnm As String) As Short
        On Error GoTo L0

        Dim wtxt As String

        wtxt = Dir(dnm, FileAttribute.Directory)
        If wtxt = "" Then
            dirchk_sb = 0
        Else
            dirchk_sb = -1
        End If
        Exit Function

L0:
        dirchk_sb = 0
    End Function

    ' パス設定
    Function patheset(ByVal Dir1 As String) As String

        ' Adds a trailing backslash only when missing, so "C:\cap" and "C:\cap\" both become
        ' "C:\cap\".
        If Right(Dir1, 1) <> "\" Then
            patheset = Dir1 & "\"
        Else
            patheset = Dir1
        End If

    End Function

    ' コンボボックスの設定されているインデックスを求める
    Function combget(ByRef cmb As Object, ByRef mkn As Integer, ByRef txt As String) As Integer
        Dim i As Integer

        ' Returns a 1-based position, with 0 meaning no match or an empty list; for entries
        ' "A","B","C" and txt "B", the loop matches at i = 1 and returns 2. The first match wins
        ' when entries repeat, and cmb is late-bound, so it must expose a List property indexed
        ' from 0.
        combget = 0
        If mkn = 0 Then Exit Function

        For i = 0 To mkn - 1
            If cmb.List(i) = txt Then
                combget = i + 1
                Exit Function
            End If
        Next i

    End Function

End Module
