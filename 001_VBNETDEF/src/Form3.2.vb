Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form3
	Inherits System.Windows.Forms.Form

	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		' Runs once per edit: editsw drops to 0 here, so later changes skip the reset. TextChanged
		' also fires when Text is assigned in code, not only on typing.
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

    Private Sub Text1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

		' ターゲットフォルダテキストボックスのクリックでコマンドボタンを禁止にする。
        Command4.Enabled = False
        Command7.Enabled = False
    End Sub

	Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

	Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
		If editsw = 1 Then
			editsw = 0
			Call colset(defcol)
			Call seltbclr()
		End If
		deltsw = 0
	End Sub

	''' <summary>
	''' Checks in order: drive, database folder, then each of the five groups and its six folders. A
	''' missing level gets errcol and everything under it is reset to defcol, since a child of a
	''' missing folder cannot be present. Groups are checked independently, so one missing group
	''' still lets the others be coloured. Returns 0, 1 or 2 as listed below.
	''' </summary>
	Private Function datachkrtn(ByVal drv As String) As Integer
		' ディレクトリの存在チェックプログラム
		' 戻り値＝　０：正常
		'   　　　　１：存在しないデータフォルダが有る
		'           ２：存在しないディレクトリが有る。
		Dim stat As Integer
		' no starts at 0 and is only ever raised, so one missing folder anywhere makes the result
		' 1 even if later checks pass.
		Dim no, i As Integer

		' dirchk_sb returning 0 is treated as missing; any other value counts as present.
		stat = dirchk_sb(drv)
		If stat = 0 Then
			' errcol, okcol, defcol and norcol are read as OLE colours (0x00BBGGRR), so
			' FromOle(&HFF) gives red.
			Label10.BackColor = ColorTranslator.FromOle(errcol)
			Label4.BackColor = ColorTranslator.FromOle(defcol)
			Label5.BackColor = ColorTranslator.FromOle(defcol)
			Label6.BackColor = ColorTranslator.FromOle(defcol)
			Label7.BackColor = ColorTranslator.FromOle(defcol)
			Label8.BackColor = ColorTranslator.FromOle(defcol)
			Label9.BackColor = ColorTranslator.FromOle(defcol)
			For i = 0 To 5
				Label11(i).BackColor = ColorTranslator.FromOle(defcol)
				Label12(i).BackColor = ColorTranslator.FromOle(defcol)
				Label14(i).BackColor = ColorTranslator.FromOle(defcol)
				Label15(i).BackColor = ColorTranslator.FromOle(defcol)
				Label16(i).BackColor = ColorTranslator.FromOle(defcol)
			Next 
			no = 2
		Else
			Label10.BackColor = ColorTranslator.FromOle(okcol)
			Dim dbdrv, drvi As String
			' The database folder path is the two getpath parts of svpath(0) joined with no
			' separator added.
			dbdrv = getpath(svpath(0), 1)
			drvi = getpath(svpath(0), 2)
			dbdrv = dbdrv & drvi
			
			stat = dirchk_sb(dbdrv)
			If stat = 0 Then
				Label4.BackColor = ColorTranslator.FromOle(errcol)
				Label5.BackColor = ColorTranslator.FromOle(defcol)
				Label6.BackColor = ColorTranslator.FromOle(defcol)
				Label7.BackColor = ColorTranslator.FromOle(defcol)
				Label8.BackColor = ColorTranslator.FromOle(defcol)
				Label9.BackColor = ColorTranslator.FromOle(defcol)
				For i = 0 To 5
					Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Label16(i).BackColor = ColorTranslator.FromOle(defcol)
				Next 
				no = 1
			Else
				Label4.BackColor = ColorTranslator.FromOle(okcol)

				stat = dirchk_sb(svpath(0))
				If stat = 0 Then
					Label5.BackColor = ColorTranslator.FromOle(errcol)
					' A group's six folders are not checked while the group folder itself is
					' missing.
					For i = 0 To 5
						Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label5.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(0, i))
						If stat = 0 Then
							Label11(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label11(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(1))
				If stat = 0 Then
					Label6.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label6.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(1, i))
						If stat = 0 Then
							Label12(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label12(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(2))
				If stat = 0 Then
					Label7.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label7.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(2, i))
						If stat = 0 Then
							Label14(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label14(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(3))
				If stat = 0 Then
					Label8.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label8.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(3, i))
						If stat = 0 Then
							Label15(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label15(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				stat = dirchk_sb(svpath(4))
				If stat = 0 Then
					Label9.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label16(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label9.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						stat = dirchk_sb(path(4, i))
						If stat = 0 Then
							Label16(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label16(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If
			End If
		End If

		datachkrtn = no
	End Function

	''' <summary>
	''' Same checks and colours as datachkrtn, but each path is plain concatenation of label texts
	''' with no separator added, so each label text must carry its own. Example: Label10 "D:\" and
	''' Label4 "DB\" give "D:\DB\", and Label5 "G0\" then gives "D:\DB\G0\". Returns 0 when all
	''' exist, 1 when any folder below the drive is missing, 2 when drv itself is missing.
	''' </summary>
	Private Function inpchkrtn(ByVal drv As String) As Integer
		' ディレクトリの存在チェックプログラム
		' 戻り値＝　０：正常
		'   　　　　１：存在しないデータフォルダが有る
		'           ２：存在しないディレクトリが有る。
		Dim stat As Integer
		Dim no, i As Integer

		stat = dirchk_sb(drv)
		If stat = 0 Then
			Label10.BackColor = ColorTranslator.FromOle(errcol)
			Label4.BackColor = ColorTranslator.FromOle(defcol)
			Label5.BackColor = ColorTranslator.FromOle(defcol)
			Label6.BackColor = ColorTranslator.FromOle(defcol)
			Label7.BackColor = ColorTranslator.FromOle(defcol)
			Label8.BackColor = ColorTranslator.FromOle(defcol)
			Label9.BackColor = ColorTranslator.FromOle(defcol)
			For i = 0 To 5
				Label11(i).BackColor = ColorTranslator.FromOle(defcol)
				Label12(i).BackColor = ColorTranslator.FromOle(defcol)
				Label14(i).BackColor = ColorTranslator.FromOle(defcol)
				Label15(i).BackColor = ColorTranslator.FromOle(defcol)
				Label16(i).BackColor = ColorTranslator.FromOle(defcol)
			Next 
			no = 2
		Else
			Label10.BackColor = ColorTranslator.FromOle(okcol)
			Dim dbdrv, path0 As String
			' From here on the drive part comes from Label10.Text; drv is used only for the first
			' check.
			dbdrv = Label10.Text
			path0 = Label4.Text
			dbdrv = dbdrv & path0
			
			stat = dirchk_sb(dbdrv)
			If stat = 0 Then
				Label4.BackColor = ColorTranslator.FromOle(errcol)
				Label5.BackColor = ColorTranslator.FromOle(defcol)
				Label6.BackColor = ColorTranslator.FromOle(defcol)
				Label7.BackColor = ColorTranslator.FromOle(defcol)
				Label8.BackColor = ColorTranslator.FromOle(defcol)
				Label9.BackColor = ColorTranslator.FromOle(defcol)
				For i = 0 To 5
					Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Label16(i).BackColor = ColorTranslator.FromOle(defcol)
				Next 
				no = 1
			Else
				Label4.BackColor = ColorTranslator.FromOle(okcol)

				Dim path1, path2 As String
				path1 = dbdrv & Label5.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label5.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label11(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label5.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label11(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label11(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label11(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label6.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label6.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label12(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label6.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label12(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label12(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label12(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label7.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label7.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label14(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label7.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label14(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label14(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label14(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label8.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label8.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label15(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label8.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label15(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label15(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label15(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If

				path1 = dbdrv & Label9.Text
				stat = dirchk_sb(path1)
				If stat = 0 Then
					Label9.BackColor = ColorTranslator.FromOle(errcol)
					For i = 0 To 5
						Label16(i).BackColor = ColorTranslator.FromOle(defcol)
					Next 
					no = 1
				Else
					Label9.BackColor = ColorTranslator.FromOle(okcol)
					For i = 0 To 5
						path2 = path1 & Label16(i).Text
						stat = dirchk_sb(path2)
						If stat = 0 Then
							Label16(i).BackColor = ColorTranslator.FromOle(errcol)
							no = 1
						Else
							Label16(i).BackColor = ColorTranslator.FromOle(okcol)
						End If
					Next 
				End If
			End If
		End If

		inpchkrtn = no
	End Function

	''' <summary>
	''' Resets to norcol every marked cell except (ut, no), which stays selected. In rows 0 to 4,
	''' columns 0 to 5 are that group's folder labels and column 6 is the group label. Passing ut
	''' above 4 clears every group row.
	''' </summary>
	Private Sub selcolclr(ByVal ut As Integer, ByVal no As Integer)
		Dim i As Integer
		' ユーザーテーブル行選択decolor処理
		For i = 0 To 6
			If ut = 0 And i = no Then GoTo NEXTU1

            If selno(0, i) = 1 Then
                If i <= 5 Then
                    Label11(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label5.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(0, i) = 0
            End If
NEXTU1:
		Next 
		For i = 0 To 6
			If ut = 1 And i = no Then GoTo NEXTU2

            If selno(1, i) = 1 Then

                If i <= 5 Then
                    Label12(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label6.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(1, i) = 0
            End If
NEXTU2:
		Next 
		For i = 0 To 6
            If ut = 2 And i = no Then GoTo NEXTU3

            If selno(2, i) = 1 Then

                If i <= 5 Then
                    Label14(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label7.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(2, i) = 0
            End If
NEXTU3:
		Next 
		For i = 0 To 6
            If ut = 3 And i = no Then GoTo NEXTU4
            If selno(3, i) = 1 Then

                If i <= 5 Then
                    Label15(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label8.BackColor = ColorTranslator.FromOle(norcol)
                End If

                selno(3, i) = 0
            End If
NEXTU4:
		Next 
		For i = 0 To 6
            If ut = 4 And i = no Then GoTo NEXTU5

            If selno(4, i) = 1 Then
                If i <= 5 Then
                    Label16(i).BackColor = ColorTranslator.FromOle(norcol)
                Else
                    Label9.BackColor = ColorTranslator.FromOle(norcol)
                End If
                selno(4, i) = 0
            End If
NEXTU5:
		Next 
		' Unlike rows 0 to 4, row 5 (Label4) is cleared only when (5, 0) itself is passed, never
		' skipped.
		If ut = 5 And no = 0 Then
			If selno(5, 0) = 1 Then
				Label4.BackColor = ColorTranslator.FromOle(norcol)
				selno(5, 0) = 0
			End If
		End If
	End Sub

	''' <summary>
	''' Only zeroes the marks; no label colour changes here, so a highlighted label keeps its colour
	''' until it is recoloured elsewhere.
	''' </summary>
	Private Sub seltbclr()
		Dim i, j As Integer
		' 選択カラーテーブルクリア
		For i = 0 To 5
			For j = 0 To 6
				selno(i, j) = 0
			Next 
		Next 
	End Sub

    Private Sub HELPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELPToolStripMenuItem.Click
        HelpDisp(sender, e, Me)
    End Sub

    Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
End Class
