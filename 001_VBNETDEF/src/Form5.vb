' Settings form that chooses a drive, a base folder and six numbered capture folders, checks
' whether they exist, and creates or deletes them before saving them to vbnetdsp.ini. Form5_Load
' reads the saved paths into row 5 of path and svpath and shows them in Label10, Label4 and
' Label11. Editing the drive or text boxes clears the labels' validated state until the apply
' button rebuilds them. Clicking a folder label selects it and stores its full path in creatdir
' for the create and delete buttons. The flags editsw and deltsw decide which of these actions are
' allowed.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Form5
	Inherits System.Windows.Forms.Form
#Region "アップグレード ウィザードのサポート コード"
	Private Shared m_vb6FormDefInstance As Form5
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Form5
		Get
			' The shared instance is created again once the previous one has been disposed, so
			' closing this form and opening it later always gives a live form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form5()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form5)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	'---------------------------------------------------------------------------
	'   機能      :環境設定フォームのロード処理
	'   引数      :なし
	'   備考      :
	'---------------------------------------------------------------------------
	Private editsw As Integer
	''' <summary>
	''' deltsw gates the label click handlers: at 0 they do nothing. editsw, just above, is 1 only
	''' while the labels match the drive and text boxes; any edit to those controls clears both
	''' flags.
	''' </summary>
	Private deltsw As Integer
	Private fastsw As Integer
	Private chksw As Integer
	''' <summary>
	''' Full path of the label clicked last, used by the create (Command4) and delete (Command7)
	''' buttons.
	''' </summary>
	Private creatdir As String
	Private svpatcl(5) As Integer
	Private svlblcl(5, 6) As Integer
	Private svrotcl As Integer
	''' <summary>
	''' Selection flags: slots 0 to 5 match Label11(0) to Label11(5), and slot 6 is the base folder
	''' Label4. Label11_Click and Label4_Click keep at most one slot set.
	''' </summary>
	Private selno(6) As Integer

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim drvs As String
		Dim msg As String
        Command1.Enabled = False
        drvs = Drive1.Drive
        ' Only the drive letter is passed, and dataedtrtn adds ":\" itself.
        dataedtrtn(Microsoft.VisualBasic.Left(drvs, 1))
        ' Both flags are set so the check button and the folder labels work again.
        editsw = 1
        deltsw = 1
        chksw = 0
        colset(norcol)
        seltbclr()

        msg = ""

        msgdsp_rtn(msg, defcol)
        Command1.Enabled = True
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        DefInstance.Close()
    End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim drvs As String
        Dim chk As Integer
        Dim msg As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        On Error Resume Next
        msg = ""
        msgdsp_rtn(msg, defcol)
        ' Without a successful apply, the labels may not match what the user typed.
        If editsw = 0 Then
            msg = "保存先デレクトリの設定がされていません"
            msgdsp_rtn(msg, chkcol)
            Exit Sub
        End If

        deltsw = 1
        Call seltbclr()

        drvs = Microsoft.VisualBasic.Left(Drive1.Drive, 3)
        chk = inpchkrtn(drvs)
        ' 2 means the drive itself is missing, so every action stays locked. 1 means some folder
        ' is missing, but deltsw stays 1 so the user can click it and create it.
        If chk = 2 Then
            msg = "ドライブ番号の設定にエラーが有ります"
            msgdsp_rtn(msg, errcol)
            editsw = 0
            chksw = 0
            deltsw = 0
        ElseIf chk = 1 Then
            chksw = 0
            deltsw = 1
            msg = "デレクトリの設定にエラーが有ります"
            msgdsp_rtn(msg, errcol)
        Else
            chksw = 1
            deltsw = 1
            msg = "デレクトリの設定は正常でした"
            msgdsp_rtn(msg, norcol)
        End If
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim chk As Integer
		Dim msg As String

		On Error GoTo ERROR_Renamed
        Command4.Enabled = False
        chk = MsgBox((creatdir & "を作成しますか"), MsgBoxStyle.OkCancel)
		' On Cancel the button stays disabled until a folder label is clicked again.
		If chk = MsgBoxResult.Cancel Then Exit Sub
		chk = makedir_sb(creatdir)
		' chk is an Integer, so it is compared against True converted to a number; any other
		' result from makedir_sb counts as failure.
		If chk = True Then
			msg = creatdir & "を作成しました"
			msgdsp_rtn(msg, norcol)
			' Repaints the selected label in the normal colour and clears the selection, so the
			' same folder must be clicked again before another action.
			Call selcolset(norcol)
			editsw = 1
		Else
			msg = creatdir & "は作成出来ませんでした"
			msgdsp_rtn(msg, errcol)
		End If
		Exit Sub
ERROR_Renamed: 
		msg = creatdir & "は作成出来ませんでした"
		msgdsp_rtn(msg, errcol)
	End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Dim drvs As String
		Dim msg As String
		
		On Error Resume Next
        Command5.Enabled = False
        ' Assigning the drive and text boxes fires their change handlers, which zero editsw and
        ' deltsw. The flags are therefore set again below, after the assignments.
        Drive1.Drive = def_drv
        Text1.Text = def_dir
        Text3.Text = def_cap
        drvs = Drive1.Drive
        dataedtrtn(Microsoft.VisualBasic.Left(drvs, 1))

        editsw = 1
        deltsw = 1
        chksw = 0
        colset(defcol)
        seltbclr()

        msg = ""
        msgdsp_rtn(msg, defcol)
        Command5.Enabled = True
    End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim chk As Integer
		Dim drvs As String
		Dim msg As String
		Dim j As Integer
		
		On Error Resume Next
		
		msg = ""
		msgdsp_rtn(msg, defcol)
		
		chk = MsgBox("VBNETDSP.iniを更新しますか？", MsgBoxStyle.OkCancel)
		If chk = MsgBoxResult.Cancel Then Exit Sub
		' Saving needs labels that were rebuilt from the current input.
		If editsw = 0 Then
			msg = "保存先デレクトリの設定がされていません"
			msgdsp_rtn(msg, chkcol)
			Exit Sub
		End If
		drvs = Microsoft.VisualBasic.Left(Drive1.Drive, 3)
		chk = inpchkrtn(drvs)
		' Any missing drive or folder gives a nonzero result, but the user may still choose to
		' save.
		If chk <> 0 Then
			chk = MsgBox("デレクトリにエラーが有りますが続行しますか？", MsgBoxStyle.OkCancel)
			If chk = MsgBoxResult.Cancel Then Exit Sub
		End If
		' The file is written from row 5, so the folders shown on screen go there first.
		svpath(5) = Label10.Text & Label4.Text
		For j = 0 To 5
			path(5, j) = svpath(5) & Label11(j).Text
		Next 
		' capdirput is called on each of the five passes with the same file name, and every pass
		' that returns 0 shows the failure message.
		For j = 0 To 4
			chk = capdirput("vbnetdsp.ini")
			If chk = 0 Then
				msg = "VBNETDSP.iniが作成できませんでした"
				msgdsp_rtn(msg, chkcol)
			End If
		Next 
		' Clearing deltsw locks the folder labels until apply or check is pressed again.
		chksw = 0
		deltsw = 0
	End Sub
	
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Dim chk As Integer
		Dim msg As String
		
		Command7.Enabled = False
		chk = MsgBox((creatdir & "を削除しますか"), MsgBoxStyle.OkCancel)
		If chk = MsgBoxResult.Cancel Then Exit Sub
		' The error handler is only installed after the prompt, so an error in MsgBox itself is
		' not caught here.
		On Error GoTo ERROR_Renamed
		chk = deldir_sb(creatdir)
		' Any nonzero result from deldir_sb is taken as success. The selected label is then
		' painted in the delete colour and deselected.
		If chk <> 0 Then
			msg = creatdir & "を削除しました"
			msgdsp_rtn(msg, norcol)
			selcolset(delcol)
		Else
			msg = creatdir & "は削除出来ませんでした"
			msgdsp_rtn(msg, errcol)
		End If
		Exit Sub
ERROR_Renamed: 
		msg = creatdir & "は削除出来ませんでした"
		msgdsp_rtn(msg, errcol)
	End Sub

	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged

		' Colours and selection are reset only once per edit. deltsw is cleared on every change.
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
			seltbclr()
		End If
		deltsw = 0
	End Sub
	
	Private Sub Form5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim chk As Integer
		Dim msg As String
		Dim i As Integer
		
		On Error Resume Next
		
		fastsw = 0
		' The working directory and drive are switched back to the program's own location before
		' the relative ini name is read.
		ChDir(mydir)
		ChDrive(mydrive)
		def_drv = Drive1.Drive
		def_dir = "USBCAP"
		def_cap = "WK"
		editsw = 0
		
		' Each numbered legend pair shows one status colour next to the default colour.
		Label17(0).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label17(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label18(0).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
		Label18(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label19(0).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
		Label19(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label20(0).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
		Label20(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label21(0).BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
		Label21(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
		Label22(0).BackColor = System.Drawing.ColorTranslator.FromOle(delcol)
		Label22(1).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)

		For i = 0 To 6
			selno(i) = 0
		Next 
		
		chk = capdirget("vbnetdsp.ini")
		' If the ini cannot be read, row 5 gets six default folders WK1 to WK6 under C:\USBCAP\.
		If chk = 0 Then
			msg = "VBNETDSP.iniが読み込めせん"
			MsgBox(msg)
			
			path(5, 0) = "C:\USBCAP\WK1\"
			path(5, 1) = "C:\USBCAP\WK2\"
			path(5, 2) = "C:\USBCAP\WK3\"
			path(5, 3) = "C:\USBCAP\WK4\"
			path(5, 4) = "C:\USBCAP\WK5\"
			path(5, 5) = "C:\USBCAP\WK6\"
			crtmode(5) = 1
			svpath(5) = "C:\USBCAP\"
		End If
		
		Call datasetrtn()
		' Filling the drive and text boxes fires their change handlers, so editsw and deltsw are
		' set again only after these assignments.
		Drive1.Drive = Microsoft.VisualBasic.Left(Label10.Text, 1)
		Text1.Text = pathedel(Label4.Text)
		Text3.Text = enddel(pathedel(Label11(0).Text))
		editsw = 1
		fastsw = 1
		
		chksw = 0
		deltsw = 1
		Call seltbclr()

		Dim drvs As String

        drvs = Microsoft.VisualBasic.Left(Drive1.Drive, 3)
        ' The stored paths in svpath and path are checked here, not the label text. The result
        ' codes are the same as those from inpchkrtn.
        chk = datachkrtn(drvs)
        If chk = 2 Then
            msg = "ドライブ番号の設定にエラーが有ります"
            msgdsp_rtn(msg, errcol)
            editsw = 0
        Else
            If chk = 1 Then
                chksw = 0
                msg = "デレクトリの設定にエラーが有ります"
                msgdsp_rtn(msg, errcol)
            Else
                colset(okcol)
                chksw = 1
                msg = "デレクトリの設定は正常でした"
                msgdsp_rtn(msg, norcol)
            End If
        End If
        ' Create and delete stay disabled until a folder label is clicked and its existence is
        ' known.
        Command4.Enabled = False
        Command7.Enabled = False

        ' The form is centred on the primary screen. For a 1920-pixel-wide screen and a
        ' 600-pixel-wide form, Left becomes (1920 - 600) / 2 = 660. The twip conversions cancel
        ' out.
        DefInstance.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(DefInstance.Width)) / 2)
        DefInstance.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(DefInstance.Height)) / 2)
        Me.Show()
    End Sub

    Private Sub Form5_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        On Error Resume Next
        ' Closing this form brings Form1 back into view.
        Form1.DefInstance.Visible = True
    End Sub
    Private Sub datasetrtn()
		Dim cnt As Integer
		
		On Error Resume Next
		
		' The first three characters of the first folder path, such as "C:\", give the drive
		' label. The rest of the path after the drive goes through getpath.
		Label10.Text = Microsoft.VisualBasic.Left(path(5, 0), 3)
		Label4.Text = getpath(Mid(path(5, 0), 4), 1)
		
		For cnt = 0 To 5
			Label11(cnt).Text = getpath(Mid(path(5, cnt), 4), 2)
		Next 
		Call colset(defcol)
	End Sub
	
	''' <summary>
	''' Fills the drive label from drv and the folder labels from the text boxes, cameras numbered
	''' 1 to 6 as Form5_Load reads them back.
	''' </summary>
	Private Sub dataedtrtn(ByVal drv As String)
		Dim cnt As Integer
		
		On Error Resume Next
		
		' With drive "C", Text1 "USBCAP" and Text3 "WK", the labels become "C:\", "USBCAP\" and
		' "WK1\" to "WK6\", and Label11 index 2 shows "WK3\".
		Label10.Text = drv & ":\"
		Label4.Text = Text1.Text & "\"
		For cnt = 0 To 5
			Label11(cnt).Text = Text3.Text & CStr(cnt + 1) & "\"
		Next 
	End Sub
	
	Private Sub colset(ByVal col As Integer)
		Dim i As Integer
		
		On Error Resume Next
		' Paints the drive, base and six folder labels in one colour. The selection flags are left
		' unchanged.
		Label10.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Label4.BackColor = System.Drawing.ColorTranslator.FromOle(col)
		
		For i = 0 To 5
			Label11(i).BackColor = System.Drawing.ColorTranslator.FromOle(col)
		Next 
	End Sub

    Private Sub Label11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label11.Click
        Dim Index As Short = Label11.GetIndex(eventSender)
        Dim createpath As String
        Dim chk As Integer
        Dim msg As String

        On Error Resume Next

        If deltsw = 0 Then

        Else

            ' Clears every other selection first, so at most one label stays selected.
            Call selcolclr(Index)

            ' Clicking a selected label deselects it, but creatdir and the buttons are still
            ' updated for it below.
            If selno(Index) = 1 Then
                selno(Index) = 0
                Label11(Index).BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
            Else
                selno(Index) = 1
                Label11(Index).BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
            End If

            ' The path is the drive, base and folder labels joined together, such as "C:\" &
            ' "USBCAP\" & "WK3\" for index 2.
            createpath = Label10.Text
            createpath = createpath & Label4.Text
            createpath = createpath & Label11(Index).Text
            creatdir = createpath

            ' A missing folder enables create only, and an existing folder enables delete only.
            chk = dirchk_sb(createpath)
            If chk = False Then
                msg = createpath & "は存在しません" + vbCrLf + "作成する場合は作成ボタンを押してください"
                Call msgdsp_rtn(msg, chkcol)
                Command4.Enabled = True
                Command7.Enabled = False
            Else
                msg = createpath & "は正常です" + vbCrLf + "削除する場合は削除ボタンを押してください"
                Call msgdsp_rtn(msg, norcol)
                Command4.Enabled = False
                Command7.Enabled = True
            End If

        End If


    End Sub
	
	Private Sub Label4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.Click
		Dim createpath As String
		Dim chk As Integer
		Dim msg As String
		
		On Error Resume Next
		
        If deltsw = 0 Then

        Else

            ' Slot 6 of selno stands for the base folder label.
            Call selcolclr(6)

            If selno(6) = 1 Then
                selno(6) = 0
                Label4.BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
            Else
                selno(6) = 1
                Label4.BackColor = System.Drawing.ColorTranslator.FromOle(chkcol)
            End If

            ' Only the drive and base folder are joined, so create and delete act on the base
            ' folder itself.
            createpath = Label10.Text
            createpath = createpath & Label4.Text
            creatdir = createpath

            chk = dirchk_sb(createpath)
            If chk = False Then
                msg = createpath & "は存在しません" + vbCrLf + "作成する場合は作成ボタンを押してください"
                Call msgdsp_rtn(msg, chkcol)
                Command4.Enabled = True
                Command7.Enabled = False
            Else
                msg = createpath & "は正常です" + vbCrLf + "削除する場合は削除ボタンを押してください"
                Call msgdsp_rtn(msg, norcol)
                Command4.Enabled = False
                Command7.Enabled = True
            End If

        End If
    End Sub
	
	Private Sub msgdsp_rtn(ByRef msg As String, ByVal bkcl As Integer)

        On Error Resume Next
        ' Shows the status text in Text5 and tints its background with the given colour. An empty
        ' message with defcol clears the display.
        Text5.Text = msg
        Text5.BackColor = System.Drawing.ColorTranslator.FromOle(bkcl)

    End Sub
	
	Private Function datachkrtn(ByVal drv As String) As Integer
		Dim chk As Integer
		Dim rtn As Integer
		Dim cnt As Integer
		
		' False starts the result at 0, which is the "all present" code.
		rtn = False
		chk = dirchk_sb(drv)
		
		' A missing drive returns 2 at once, and the folder labels are reset to the default colour
		' because they were not checked.
		If chk = False Then
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
			For cnt = 0 To 5
				Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
			Next 
			rtn = 2
		Else
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			chk = dirchk_sb(svpath(5))
			If chk = False Then
				Label4.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				For cnt = 0 To 5
					Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
				Next 
				rtn = 1
			Else
				Label4.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				' The loop does not stop at the first missing folder. Every folder label gets its
				' own OK or error colour, and the result is 1 if any one is missing.
				For cnt = 0 To 5
					chk = dirchk_sb(path(5, cnt))
					If chk = False Then
						Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
						rtn = 1
					Else
						Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
					End If
				Next 
			End If
		End If
		datachkrtn = rtn
	End Function
	
	''' <summary>
	''' Works like datachkrtn but builds paths from the on-screen labels, so it checks what the user
	''' has applied rather than what is saved.
	''' </summary>
	Private Function inpchkrtn(ByVal drv As String) As Integer
		Dim chk As Integer
		Dim rtn As Integer
		Dim drvpath As String
		Dim cnt As Integer
		
		rtn = False
		chk = dirchk_sb(drv)
		
		If chk = False Then
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
			Label4.BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
			For cnt = 0 To 5
				Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
			Next 
			rtn = 2
		Else
			Label10.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
			drvpath = Label10.Text
			drvpath = drvpath & Label4.Text
			chk = dirchk_sb(drvpath)
			If chk = False Then
				Label4.BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
				For cnt = 0 To 5
					Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(defcol)
				Next 
				rtn = 1
			Else
				Label4.BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
				For cnt = 0 To 5
					Dim createpath As String
					createpath = drvpath & Label11(cnt).Text
					chk = dirchk_sb(createpath)
					If chk = False Then
						Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(errcol)
						rtn = 1
					Else
						Label11(cnt).BackColor = System.Drawing.ColorTranslator.FromOle(okcol)
					End If
				Next 
			End If
		End If
		inpchkrtn = rtn
	End Function
	
	Private Sub selcolclr(ByVal no As Integer)
		Dim i As Integer
		
		For i = 0 To 6
			If i <> no Then
				If selno(i) = 1 Then
					' Index 6 is the only value above 5, so it maps to Label4 and not to Label11.
					If i > 5 Then
						Label4.BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
					Else
						Label11(i).BackColor = System.Drawing.ColorTranslator.FromOle(norcol)
					End If
					selno(i) = 0
				End If
			End If
		Next 
	End Sub
	
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		
		' Typing in a text box makes the labels out of date, so the validated colours and the
		' selection are dropped.
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
			seltbclr()
		End If
		deltsw = 0
	End Sub
	
	Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
		
		' Same reset as for Text1 and the drive list, here for the capture folder prefix.
		If editsw = 1 Then
			editsw = 0
			colset(defcol)
			seltbclr()
		End If
		deltsw = 0
	End Sub
	
	''' <summary>
	''' Paints every selected label in clrno and then clears its flag, ending the selection after a
	''' create or delete.
	''' </summary>
	Private Sub selcolset(ByVal clrno As Integer)
		Dim i As Integer
		
		For i = 0 To 6
			If selno(i) = 1 Then
				If i > 5 Then
					Label4.BackColor = System.Drawing.ColorTranslator.FromOle(clrno)
				Else
					Label11(i).BackColor = System.Drawing.ColorTranslator.FromOle(clrno)
				End If
				selno(i) = 0
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Clears all seven selection flags but does not repaint, so callers set colours themselves.
	''' </summary>
	Private Sub seltbclr()
		Dim i As Integer
		
		For i = 0 To 6
			selno(i) = 0
		Next 
	End Sub

	Private Sub HELPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HELPToolStripMenuItem.Click
        ' Passes this form to the shared help routine along with the menu event arguments.
        Call HelpDisp(sender, e, Me)

    End Sub

End Class
