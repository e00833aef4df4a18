' Builds, checks and deletes a fixed directory tree of one root folder, five numbered unit folders
' and six numbered subfolders in each, and writes five INI files for that tree. datasetrtn copies
' the drive and the three text boxes into path-piece labels. The action buttons copy those labels
' into Module1.snddrv and Module1.snddir before calling dirfund_rtn, dircreat_rtn, dirdelrtn or
' dirchk_rtn, which join the pieces into full paths and colour each label by its result. The
' editsw flag must be 1 before any action runs: loading the form or the setting button sets it,
' and any edit to the drive or text boxes clears it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Single shared instance reached through DefInstance; it is rebuilt by the getter once the
	''' form is disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As Form2
	''' <summary>
	''' True only while the DefInstance getter is constructing the form, so the constructor knows to
	''' register itself as the shared instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' 1 when the path labels match the current drive and text boxes and actions may run; 0 means
	''' the setting button must be pressed first. Edits, the defaults button, the INI save and the
	''' start of a create or delete all reset it to 0.
	''' </summary>
	Dim editsw As Integer
	''' <summary>
	''' Declared here and never read or written in this form.
	''' </summary>
	Dim deltsw As Integer
	''' <summary>
	''' Mirrors Check1.CheckState (0, 1 or 2). Any nonzero value lets create, delete and the INI
	''' save carry on past results that would otherwise stop them.
	''' </summary>
	Dim skipsw As Integer
	
	Public Sub New()
		MyBase.New()
		' A form made directly with New becomes the shared instance only when it is the type
		' holding the assembly's entry point; if the entry point cannot be read, the exception is
		' swallowed and nothing is registered.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	
	Public Shared Property DefInstance() As Form2
		Get
			' Rebuilds the form on demand, so code that reads DefInstance after the form was
			' closed gets a fresh, unloaded form rather than the disposed one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form2()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form2)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		
		' CheckState converts implicitly to its integer value because Option Strict is off:
		' unchecked is 0, checked is 1, indeterminate is 2.
		skipsw = Check1.CheckState
		
	End Sub
	
	
	''' <summary>
	''' Setting button: rebuilds every path label from the current drive and text boxes and marks
	''' them valid.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		On Error Resume Next
		Dim drv As String
		msgdsp_rtn("", defcol)
		' Set before datasetrtn runs; datasetrtn only writes labels, so no TextChanged handler
		' fires to clear the flag again.
		editsw = 1
        drv = Drive1.Drive
		' Drive1.Drive begins with the drive letter, so for "c: [label]" only "c" is passed and
		' Label10 becomes "c:\".
		datasetrtn(VB.Left(drv, 1))
		colset(norcol)
		msgdsp_rtn("", defcol)
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		DefInstance.Close()
	End Sub
	
	
	''' <summary>
	''' Create button: checks that none of the folders exist yet, asks for confirmation, then
	''' creates the whole tree.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim msg As String
		Dim add As Integer
		Dim snddir As String
		Dim er As Integer
		On Error Resume Next

        ' The routines called below read Module1.snddrv and Module1.snddir, so they must be filled
        ' from the labels first. The local snddir declared above shadows the module field, which
        ' is why the field is written with its module name.
        Module1.snddrv = Label10.Text
        Module1.snddir = Label4.Text
		snddir = snddrv & Module1.snddir
		msgdsp_rtn("", defcol)
		If editsw = 0 Then
			msg = "作成デレクトリの設定がされていません" & vbNewLine
			msg = msg & "設定ボタンでデレクトリーを決定してください"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		msg = snddir & "デレクトリを作成しますか？"
		add = MsgBox(msg, MsgBoxStyle.OkCancel)
		If add = MsgBoxResult.Cancel Then
			msg = snddir & "デレクトリの作成はCANCELされました"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		' Cleared while the work runs; every failure exit below leaves it at 0, so after a failure
		' the setting button has to be pressed again before another action.
		editsw = 0
		Command3.Enabled = False
		' Returns 2 when the drive root is missing or an error occurs, 1 when any folder of the
		' tree already exists, and 0 when none do. The value arrives as an Object and is converted
		' to Integer implicitly.
		er = dirfund_rtn(skipsw)
		If er = 2 Then
			msg = "指定されたドライブは使用できません" & vbNewLine
			msgdsp_rtn(msg, chkcol)
			Command3.Enabled = True
			Exit Sub
		End If
		' An existing folder blocks creation only while the ignore-errors box is clear; with it
		' set, creation goes ahead over the existing folders.
		If er <> 0 And skipsw = 0 Then
			msg = "指定されたデレクトリが既に存在します" & vbNewLine
			msg = msg & "削除ボタンかエラー無視ボタンを選択して下さい "
			msgdsp_rtn(msg, chkcol)
			Command3.Enabled = True
			Exit Sub
		End If
		' Returns 1 when any single folder could not be made and 2 when an error interrupts it; a
		' 2 with skipsw nonzero also passes this test.
		er = dircreat_rtn(skipsw)
		If er <> 0 And skipsw = 0 Then
			msg = "指定されたデレクトリを作成できませんでした" & vbNewLine
			msg = msg & "デレクトリが書き込み禁止かデレクトリの作成削除権限があるか確認して下さい"
			msgdsp_rtn(msg, errcol)
			Command3.Enabled = True
			Exit Sub
		End If
		editsw = 1
		Command3.Enabled = True
	End Sub
	
	
	''' <summary>
	''' Delete button: confirms, then removes the subfolders, unit folders and root folder, deepest
	''' first.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim msg As String
		Dim add As Integer
		Dim snddir As String
		Dim er As Integer
		On Error Resume Next
        Module1.snddrv = Label10.Text
        Module1.snddir = Label4.Text
		snddir = snddrv & Module1.snddir
		msgdsp_rtn("", defcol)
		If editsw = 0 Then
			msg = "削除デレクトリの設定がされていません" & vbNewLine
			msg = msg & "設定ボタンでデレクトリーを決定してください"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		msg = snddir & "デレクトリを削除しますか？"
		add = MsgBox(msg, MsgBoxStyle.OkCancel)
		If add = MsgBoxResult.Cancel Then
			msg = snddir & "デレクトリの削除はCANCELされました"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		editsw = 0
		Command4.Enabled = False
		' A return of 2 means the drive root was not found after deletion or an error occurred; 1
		' means a unit folder or the root folder could not be removed.
		er = dirdelrtn(skipsw)
		If er = 2 Then
			msg = "指定されたドライブは使用できません"
			msgdsp_rtn(msg, errcol)
			Command4.Enabled = True
			Exit Sub
		End If
		If er <> 0 And skipsw = 0 Then
			msg = "指定されたデレクトリを削除できませんでしたエラー無視を選択するか" & vbNewLine
			msg = msg & "デレクトリの削除権限があるか確認して下さい "
			msgdsp_rtn(msg, errcol)
			Command4.Enabled = True
			Exit Sub
		End If
		' Also reached when errors were ignored, so this message can follow a partial deletion;
		' the label colours show which folders remain.
		msg = "指定されたデレクトリを削除しました"
		msgdsp_rtn(msg, norcol)
		
		Command4.Enabled = True
	End Sub
	
	
	''' <summary>
	''' Defaults button: restores the drive and text boxes captured in Form2_Load and leaves editsw
	''' at 0, so the setting button is needed before any action.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		
		Dim drv As String
		Dim msg As String
		drv = def_drv
		Drive1.Drive = drv
		' Writing the text boxes fires their TextChanged handlers, which clear editsw and repaint
		' the labels when it was 1; editsw is then forced to 0 anyway.
		Text1.Text = def_dir
		Text2.Text = def_unit
		Text3.Text = def_cap
		editsw = 0
        datasetrtn(VB.Left(drv, 1))
		colset(defcol)
		msg = ""
        msgdsp_rtn(msg, defcol)
	End Sub
	
	
	''' <summary>
	''' Save button: fills the shared path and setting arrays with the built tree and default
	''' values, then asks Module1.capcpput to write one INI file per unit.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim msg As String
		Dim add As Integer
		Dim i, j, dbg As Integer
		Dim dpath As String
		Dim cntl As Integer
		On Error Resume Next

        msgdsp_rtn("", defcol)
		If editsw = 0 Then
			msg = "保存先デレクトリの設定がされていません" & vbNewLine
			msg = msg & "設定ボタンでデレクトリーを決定してください"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		msg = "VBNETCTLn.INIファイルを保存しますか？"
		add = MsgBox(msg, MsgBoxStyle.OkCancel)
		If add = MsgBoxResult.Cancel Then
			msg = "VBNETCTLn.INIファイルの作成はCANCELされました"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		Command6.Enabled = False
        Module1.snddrv = Label10.Text
        Module1.snddir = Label4.Text
		' Returns 2 for a missing drive root or an error, 1 when any folder of the tree is
		' missing, 0 when all exist.
		add = dirchk_rtn()
		If add = 2 Then
			msg = "指定されたドライブは使用できません" & vbNewLine
			msg = msg & "VBNETCTLn.INIの作成はCANCELされました"
			msgdsp_rtn(msg, chkcol)
			Command6.Enabled = True
			Exit Sub
		End If
		' Missing folders cancel the save only while the ignore-errors box is clear; with it set
		' the INI files are written for folders that may not exist.
		If add <> 0 And skipsw = 0 Then
			msg = "指定されたデレクトリが有りません" & vbNewLine
			msg = msg & "VBNETCTLn.INIの作成はCANCELされました"
			msgdsp_rtn(msg, chkcol)
			Command6.Enabled = True
			Exit Sub
		End If
		' Each full path is drive, root, unit piece and subfolder piece joined as they stand,
		' which relies on every label piece already ending in "\".
		dpath = Label10.Text & Label4.Text
		svpath(0) = dpath & Label5.Text
		svpath(1) = dpath & Label6.Text
		svpath(2) = dpath & Label7.Text
		svpath(3) = dpath & Label8.Text
		svpath(4) = dpath & Label9.Text
		For i = 0 To 5
			path(0, i) = svpath(0) & Label11.Item(i).Text
			path(1, i) = svpath(1) & Label12.Item(i).Text
			path(2, i) = svpath(2) & Label14.Item(i).Text
			path(3, i) = svpath(3) & Label15.Item(i).Text
			path(4, i) = svpath(4) & Label16.Item(i).Text
		Next i
		' dbg counts the 30 unit and subfolder pairs from 1, row by row, so each entry gets a
		' distinct number.
		dbg = 0
		For i = 0 To 4
			For j = 0 To 5
				dbg = dbg + 1
				dbgflg(i, j) = 1
				at_run(i, j) = 1
				at_wrt(i, j) = 1
				colmode(i, j) = 1
				brtval(i, j) = 10
				redval(i, j) = 10
				greval(i, j) = 10
				breval(i, j) = 10
                ' The number is padded through 100 and cut to two digits: for dbg 7, Str(107) is "
                ' 107", Right gives "07", and StrConv turns it into full-width digits before the
                ' suffix.
                at_hed(i, j) = StrConv(VB.Right(Str(100 + dbg), 2), VbStrConv.Wide) & "号機"
			Next j
			crtmode(i) = 0
			autchk(i) = 1
		Next i
		msg = ""
		cntl = norcol
		For i = 0 To 4
            ' Unit index i selects the file; a return of 0 counts as failure. Every unit is tried
            ' even after a failure, and the messages build up into one report.
            add = Module1.capcpput(i)
			If add = 0 Then
				' Str(10 + i) is " 10" to " 14", so the last character gives the digits 0 to 4 in
				' the file name.
				msg = msg & "VBNETCTL" & VB.Right(Str(10 + i), 1) & ".INIが作成できませんでした" & vbNewLine
				cntl = chkcol
			Else
				msg = msg & "VBNETCTL" & VB.Right(Str(10 + i), 1) & ".INIを作成しました" & vbNewLine
			End If
		Next i
		' Cleared after saving, so another action needs the setting button again.
		editsw = 0
		msgdsp_rtn(msg, cntl)
		Command6.Enabled = True
	End Sub
	
	
	''' <summary>
	''' Check button: reports whether the drive and every folder of the tree exist, colouring each
	''' label, and changes nothing on disk.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		
        Dim add As Integer
		Dim msg As String
		On Error Resume Next
		
        msgdsp_rtn("", defcol)
		If editsw = 0 Then
			msg = "チェックするデレクトリの設定がされていません" & vbNewLine
			msg = msg & "設定ボタンでデレクトリーを決定してください"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		Command7.Enabled = False
        Module1.snddrv = Label10.Text
        Module1.snddir = Label4.Text
        add = dirchk_rtn()
		If add = 2 Then
			msg = "指定されたドライブは使用できません"
			msgdsp_rtn(msg, chkcol)
			Command7.Enabled = True
			Exit Sub
		End If
		' Unlike create, delete and save, a missing folder here is reported whatever the
		' ignore-errors box holds.
		If add <> 0 Then
			msg = "指定されたデレクトリは存在しません"
			msgdsp_rtn(msg, chkcol)
			Command7.Enabled = True
			Exit Sub
		End If
		
		msg = "指定されたデレクトリは正常です"
		msgdsp_rtn(msg, norcol)
		Command7.Enabled = True
	End Sub
	
	
	''' <summary>
	''' Only the drive label is refreshed here; the other labels keep their pieces, but editsw is
	''' cleared so actions are refused until the setting button rebuilds everything.
	''' </summary>
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
		
		Dim drv As String
		Dim msg As String
		msg = ""
        msgdsp_rtn(msg, defcol)
        drv = Drive1.Drive
		' Keeps the same "X:\" form that datasetrtn writes, because the routines append the root
		' piece directly to it.
		Label10.Text = VB.Left(drv, 1) & ":\"
		
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
		End If
	
    End Sub
    ''' <summary>
    ''' Restores the working folder and drive held in Module1, records the designer values of the
    ''' drive and text boxes as defaults for the defaults button, paints the colour legend, builds
    ''' the labels and centres the form.
    ''' </summary>
    Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ChDir(mydir)
        ChDrive(mydrive)
        def_dir = DefInstance.Text1.Text
        def_unit = DefInstance.Text2.Text
        def_cap = DefInstance.Text3.Text
        def_drv = Drive1.Drive
        Label17.Item(0).Text = ""
        Label17.Item(1).Text = "初期状態"
        Label17.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label17.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label17.Item(0).Visible = True
        Label17.Item(1).Visible = True
        Label18.Item(0).Text = ""
        Label18.Item(1).Text = "エラー"
        Label18.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
        Label18.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label18.Item(0).Visible = True
        Label18.Item(1).Visible = True
        Label19.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
        Label19.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label20.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
        Label20.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label21.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
        Label21.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        Label22.Item(0).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
        Label22.Item(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
        ' Starts with errors not ignored and the labels valid, so the actions can be used on the
        ' defaults at once without pressing the setting button.
        skipsw = 0
        editsw = 1
        datasetrtn(VB.Left(def_drv, 1))
        colset(norcol)
        ' Converting to twips and back leaves a pixel value, so this centres the form
        ' horizontally: a 1920-pixel screen and an 800-pixel form give Left = 560. The next line
        ' does the same vertically.
        DefInstance.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(DefInstance.Width)) / 2)
        DefInstance.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(DefInstance.Height)) / 2)
        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Makes Form1 visible again whenever this form closes.
    ''' </summary>
    Private Sub Form2_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		On Error Resume Next
		
		Form1.DefInstance.Visible = True
	End Sub
	
	
	''' <summary>
	''' Fills the drive label from drv and the folder labels from the text boxes: units numbered 1
	''' to 5, cameras 1 to 6, each piece ending in "\" because the callers join them as they are.
	''' </summary>
	Private Sub datasetrtn(ByVal drv As String)
		Dim i As Integer
		On Error Resume Next
		
		Label10.Text = drv & ":\"
		Label4.Text = Text1.Text & "\"
		Label5.Text = Text2.Text & "1\"
		Label6.Text = Text2.Text & "2\"
		Label7.Text = Text2.Text & "3\"
		Label8.Text = Text2.Text & "4\"
		Label9.Text = Text2.Text & "5\"
		For i = 0 To 5
			Label11.Item(i).Text = Text3.Text & CStr(i + 1) & "\"
			Label12.Item(i).Text = Text3.Text & CStr(i + 1) & "\"
			Label14.Item(i).Text = Text3.Text & CStr(i + 1) & "\"
			Label15.Item(i).Text = Text3.Text & CStr(i + 1) & "\"
			Label16.Item(i).Text = Text3.Text & CStr(i + 1) & "\"
		Next 
	End Sub
	
	''' <summary>
	''' Paints every drive and path-piece label with one OLE colour; defcol marks labels as stale
	''' and norcol marks them as freshly built.
	''' </summary>
	Private Sub colset(ByVal col As Integer)
		Dim i As Integer
		On Error Resume Next
		
		Label10.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label4.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label5.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label7.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label8.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label9.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		For i = 0 To 5
			Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Next 
	End Sub
	
	
	''' <summary>
	''' Probes each folder of the tree, deepest first, and colours a label errcol when that folder
	''' already exists. sksw is not read here; the caller applies the ignore-errors rule.
	''' </summary>
	Private Function dirfund_rtn(ByVal sksw As Integer) As Object
		Dim ers As Integer
		Dim mdir As String
		Dim krdir As String
		Dim kdir As String
		Dim i As Integer
		On Error GoTo ERRHNDL
		
		' Any existing folder raises the result to 1 without stopping the scan, so every label
		' gets coloured.
		dirfund_rtn = 0
		mdir = snddrv & snddir
		krdir = mdir & Label5.Text
		
		
		For i = 0 To 5
			kdir = krdir & Label11.Item(i).Text
			ers = dirchk_sb(kdir)
			' In this routine a -1 from dirchk_sb means the folder exists, which is the
			' conflicting case for a create.
			If ers = -1 Then
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				dirfund_rtn = 1
			Else
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		ers = dirchk_sb(krdir)
		If ers = -1 Then
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		
		
		krdir = mdir & Label6.Text
		For i = 0 To 5
			kdir = krdir & Label12.Item(i).Text
			ers = dirchk_sb(kdir)
			If ers = -1 Then
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				dirfund_rtn = 1
			Else
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		ers = dirchk_sb(krdir)
		If ers = -1 Then
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		
		krdir = mdir & Label7.Text
		For i = 0 To 5
			kdir = krdir & Label14.Item(i).Text
			ers = dirchk_sb(kdir)
			If ers = -1 Then
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				dirfund_rtn = 1
			Else
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		ers = dirchk_sb(krdir)
		If ers = -1 Then
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		
		krdir = mdir & Label8.Text
		For i = 0 To 5
			kdir = krdir & Label15.Item(i).Text
			ers = dirchk_sb(kdir)
			If ers = -1 Then
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				dirfund_rtn = 1
			Else
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		ers = dirchk_sb(krdir)
		If ers = -1 Then
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		
		krdir = mdir & Label9.Text
		For i = 0 To 5
			kdir = krdir & Label16.Item(i).Text
			ers = dirchk_sb(kdir)
			If ers = -1 Then
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				dirfund_rtn = 1
			Else
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		ers = dirchk_sb(krdir)
		If ers = -1 Then
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		

		' mdir itself is the root folder built from the drive and the first text box.
		ers = dirchk_sb(mdir)
		If ers = -1 Then
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 1
		Else
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		
		' The first three characters of mdir are the drive root, such as "C:\". It is probed last,
		' so all folder labels are coloured before a missing drive overrides the result with 2.
		ers = dirchk_sb(VB.Left(mdir, 3))
		If ers = -1 Then
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		Else
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirfund_rtn = 2
			Exit Function
		End If
		Exit Function
		
' Any runtime error from the probes reports 2, which the caller shows as an unusable drive; labels
' not yet reached keep their previous colours.
ERRHNDL: 
		
		dirfund_rtn = 2
	End Function
	
	
	''' <summary>
	''' Creates the root folder, then each unit folder followed by its six subfolders, so every
	''' parent is made before its children.
	''' </summary>
	Private Function dircreat_rtn(ByVal sksw As Integer) As Object
		Dim ers As Integer
		Dim mdir As String
		Dim krdir As String
		Dim kdir As String
		Dim i As Integer
		On Error GoTo ERRHNDL
		Dim col As Integer
		' Failed folders are painted errcol, or norcol when sksw is exactly 1; an indeterminate
		' check box (2) still shows failures in the error colour.
		col = errcol
		If sksw = 1 Then
			col = norcol
		End If
		
		dircreat_rtn = 0
		mdir = snddrv & snddir
		' The drive label is painted as usable without probing the drive; this routine never
		' checks the drive itself.
		Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		' A 0 from makedir_sb counts as failure; the result becomes 1 but creation goes on through
		' the rest of the tree.
		ers = makedir_sb(mdir)
		If ers = 0 Then
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		krdir = mdir & Label5.Text
		ers = makedir_sb(krdir)
		If ers = 0 Then
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		For i = 0 To 5
			kdir = krdir & Label11.Item(i).Text
			ers = makedir_sb(kdir)
			If ers = 0 Then
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
				dircreat_rtn = 1
			Else
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			End If
		Next 
		krdir = mdir & Label6.Text
		ers = makedir_sb(krdir)
		If ers = 0 Then
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		For i = 0 To 5
			kdir = krdir & Label12.Item(i).Text
			ers = makedir_sb(kdir)
			If ers = 0 Then
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
				dircreat_rtn = 1
			Else
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			End If
		Next 
		krdir = mdir & Label7.Text
		ers = makedir_sb(krdir)
		If ers = 0 Then
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		For i = 0 To 5
			kdir = krdir & Label14.Item(i).Text
			ers = makedir_sb(kdir)
			If ers = 0 Then
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
				dircreat_rtn = 1
			Else
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			End If
		Next 
		krdir = mdir & Label8.Text
		ers = makedir_sb(krdir)
		If ers = 0 Then
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		For i = 0 To 5
			kdir = krdir & Label15.Item(i).Text
			ers = makedir_sb(kdir)
			If ers = 0 Then
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
				dircreat_rtn = 1
			Else
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			End If
		Next 
		krdir = mdir & Label9.Text
		ers = makedir_sb(krdir)
		If ers = 0 Then
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dircreat_rtn = 1
		Else
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		For i = 0 To 5
			kdir = krdir & Label16.Item(i).Text
			ers = makedir_sb(kdir)
			If ers = 0 Then
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
				dircreat_rtn = 1
			Else
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			End If
		Next 
		
		Exit Function
ERRHNDL: 
		
		dircreat_rtn = 2
	End Function
	
	''' <summary>
	''' Removes each unit's six subfolders, then that unit folder, and lastly the root folder, so
	''' children always go before their parents.
	''' </summary>
	Private Function dirdelrtn(ByVal sksw As Integer) As Object
		
		dirdelrtn = 0
		On Error GoTo ERRHNDL
		Dim mdir As String
		Dim krdir As String
		Dim kdir As String
		Dim ers As Integer
		Dim i As Integer
		Dim col As Integer
		
		col = errcol
		' Failures show in norcol only when sksw is exactly 1, otherwise in errcol.
		If sksw = 1 Then
			col = norcol
		End If
		
		mdir = snddrv & snddir
		krdir = mdir & Label5.Text
		For i = 0 To 5
			kdir = krdir & Label11.Item(i).Text
			ers = deldir_sb(kdir)
			' A 0 from deldir_sb counts as failure. For subfolders it only colours the label and
			' leaves the result unchanged; the unit and root deletions set it to 1.
			If ers = 0 Then
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Else
                Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
			End If
		Next 
		ers = deldir_sb(krdir)
		If ers = 0 Then
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label5.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If
		krdir = mdir & Label6.Text
		For i = 0 To 5
			kdir = krdir & Label12.Item(i).Text
			ers = deldir_sb(kdir)
			If ers = 0 Then
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Else
                Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
			End If
		Next 
		ers = deldir_sb(krdir)
		If ers = 0 Then
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label6.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If
		krdir = mdir & Label7.Text
		For i = 0 To 5
			kdir = krdir & Label14.Item(i).Text
			ers = deldir_sb(kdir)
			If ers = 0 Then
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Else
                Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
			End If
		Next 
		ers = deldir_sb(krdir)
		If ers = 0 Then
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label7.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If
		krdir = mdir & Label8.Text
		For i = 0 To 5
			kdir = krdir & Label15.Item(i).Text
			ers = deldir_sb(kdir)
			If ers = 0 Then
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Else
                Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
			End If
		Next 
		ers = deldir_sb(krdir)
		If ers = 0 Then
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label8.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If
		krdir = mdir & Label9.Text
		For i = 0 To 5
			kdir = krdir & Label16.Item(i).Text
			ers = deldir_sb(kdir)
			If ers = 0 Then
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
			Else
                Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
			End If
		Next 
		ers = deldir_sb(krdir)
		If ers = 0 Then
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label9.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If

		
		ers = deldir_sb(mdir)
		If ers = 0 Then
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(col)
			dirdelrtn = 1
		Else
            Label4.BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		End If
		
		' After deleting, the drive root such as "C:\" is probed; if it is not found the result
		' becomes 2 whatever happened before.
		ers = dirchk_sb(VB.Left(mdir, 3))
		If ers = -1 Then
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		Else
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirdelrtn = 2
			Exit Function
		End If
		Exit Function
		
ERRHNDL: 
		
		dirdelrtn = 2
	End Function
	
	
	''' <summary>
	''' Shows a message in the Text5 area with the given OLE background colour; an empty message
	''' with defcol clears the area.
	''' </summary>
	Private Sub msgdsp_rtn(ByRef msg As String, ByVal bkcl As Integer)
		On Error Resume Next
		Text5.Text = msg
		Text5.BackColor = System.Drawing.ColorTranslator.FromOle(bkcl)
	End Sub
	
	''' <summary>
	''' Any change to the root name makes the built labels stale: the flag is cleared and the labels
	''' go back to the default colour. The next two handlers do the same for the other text boxes.
	''' </summary>
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
		End If
	End Sub
	
	
	Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
		
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
		End If
	End Sub
	
	
	Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
		End If
	End Sub
	
	''' <summary>
	''' Checks that the root folder, every unit folder and every subfolder exist, then checks the
	''' drive. Missing folders give 1 and a missing drive or an error gives 2.
	''' </summary>
	Private Function dirchk_rtn() As Object
		
		On Error GoTo ERRHNDL
		dirchk_rtn = 0
		Dim mdir As String
		Dim krdir As String
		Dim kdir As String
		Dim i, skp, ers As Integer
		skp = 0
		
		
		mdir = snddrv & snddir
		' Here dirchk_sb returns 0 for a missing folder. When the root is missing, skp stops
		' further probes and every unit and subfolder label is painted as missing without touching
		' the disk.
		ers = dirchk_sb(mdir)
		If ers = 0 Then
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			dirchk_rtn = 1
			skp = 1
		Else
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		krdir = mdir & Label5.Text
		If skp = 0 Then
			ers = dirchk_sb(krdir)
			If ers = -1 Then
				Label5.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			Else
				dirchk_rtn = 1
				Label5.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Else
			Label5.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		For i = 0 To 5
			If skp = 0 Then
				kdir = krdir & Label11.Item(i).Text
				ers = dirchk_sb(kdir)
				If ers = -1 Then
					Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				Else
					dirchk_rtn = 1
					Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
				End If
			Else
				Label11.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		krdir = mdir & Label6.Text
		If skp = 0 Then
			ers = dirchk_sb(krdir)
			If ers = -1 Then
				Label6.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			Else
				dirchk_rtn = 1
				Label6.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Else
			Label6.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		For i = 0 To 5
			If skp = 0 Then
				kdir = krdir & Label12.Item(i).Text
				ers = dirchk_sb(kdir)
				If ers = -1 Then
					Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				Else
					dirchk_rtn = 1
					Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
				End If
			Else
				Label12.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		krdir = mdir & Label7.Text
		If skp = 0 Then
			ers = dirchk_sb(krdir)
			If ers = -1 Then
				Label7.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			Else
				dirchk_rtn = 1
				Label7.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Else
			Label7.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		For i = 0 To 5
			If skp = 0 Then
				kdir = krdir & Label14.Item(i).Text
				ers = dirchk_sb(kdir)
				If ers = -1 Then
					Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				Else
					dirchk_rtn = 1
					Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
				End If
			Else
				Label14.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		krdir = mdir & Label8.Text
		If skp = 0 Then
			ers = dirchk_sb(krdir)
			If ers = -1 Then
				Label8.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			Else
				dirchk_rtn = 1
				Label8.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Else
			Label8.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		For i = 0 To 5
			If skp = 0 Then
				kdir = krdir & Label15.Item(i).Text
				ers = dirchk_sb(kdir)
				If ers = -1 Then
					Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				Else
					dirchk_rtn = 1
					Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
				End If
			Else
				Label15.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		krdir = mdir & Label9.Text
		If skp = 0 Then
			ers = dirchk_sb(krdir)
			If ers = -1 Then
				Label9.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			Else
				dirchk_rtn = 1
				Label9.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Else
			Label9.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		End If
		For i = 0 To 5
			If skp = 0 Then
				kdir = krdir & Label16.Item(i).Text
				ers = dirchk_sb(kdir)
				If ers = -1 Then
					Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				Else
					dirchk_rtn = 1
					Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
				End If
			Else
				Label16.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
			End If
		Next 
		' Probes the drive string such as "C:\" on its own; a miss overrides any earlier result
		' with 2.
		ers = dirchk_sb(snddrv)
		If ers = 0 Then
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			dirchk_rtn = 2
			skp = 1
		Else
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		End If
		Exit Function
		
ERRHNDL: 
		
		dirchk_rtn = 2
		
	End Function
	
    ''' <summary>
    ''' Passes the event and this form to the shared help routine in Module1.
    ''' </summary>
    Private Sub HELPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELPToolStripMenuItem.Click
        Module1.HelpDisp(sender, e, Me)
    End Sub
End Class
