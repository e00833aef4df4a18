' Positions and sizes a window that shows a captured image. Load pins Picture1 to the top-left
' corner, converts screen metrics into twips and stores the caption height in hln. Each Picture1
' resize then moves this window onto Form6 and fits it to the picture plus hln, so hln is still
' zero if a resize fires before Load.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class Form8
	Inherits System.Windows.Forms.Form
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'【システムモジュール名】　コルドモニタ対応モジュール
	'
	'【処理名】　　　　　　　　キャプチャー画像データ表示処理
	'
	'【機能概要】　　　　　　　キャプチャーした画像データを表示する
	'           
	' 日付  : 2003-12-15
	' Ver.  : 1.0
	'
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private cy As Integer
	Private cx As Integer
	Private scy As Integer
	Private scx As Integer
	Private picy As Integer
	Private picx As Integer
	Private mln As Integer
	Private hln As Integer
	
	Private Sub Form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any failing statement is skipped and the rest of Load still runs.
        On Error Resume Next
        Form8.DefInstance.Text = Form8.DefInstance.Text & " 【WEBカメラ編集画面　Ver 4.0】"
		
		' 最大サイズまで広げる
		Picture1.Top = 0
		Picture1.Left = 0
		' 画面解像度の取得
		cy = GetSystemMetrics(SM_CYSCREEN)
		cx = GetSystemMetrics(SM_CXSCREEN)
		' Twips per pixel, rounded to Integer; at 96 DPI a 1080-pixel screen gives 16200 / 1080 =
		' 15.
		picy = VB6.PixelsToTwipsY(Windows.Forms.Screen.PrimaryScreen.Bounds.Height) / cy
		picx = VB6.PixelsToTwipsX(Windows.Forms.Screen.PrimaryScreen.Bounds.Width) / cx
		' スクロールバーの幅を取得
		mln = GetSystemMetrics(SM_CYMENU) * picy
		' キャプション/ステータスバーの高さ取得
		hln = GetSystemMetrics(SM_CYCAPTION) * picy
		scy = VB6.PixelsToTwipsY(Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - (hln)
		scx = VB6.PixelsToTwipsX(Windows.Forms.Screen.PrimaryScreen.Bounds.Width)
	End Sub
	
	Private Sub Picture1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Picture1.Resize
        On Error Resume Next
        Form8.DefInstance.Left = Form6.DefInstance.Left
		
		
        Form8.DefInstance.Top = Form6.DefInstance.Top
		' ウィンドウの幅をピクチャーボックスに合わせる
        Form8.DefInstance.Width = Picture1.Width
		' ウィンドウの高さをピクチャーボックスに合わせる
        Form8.DefInstance.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Picture1.Height) + (hln))
	End Sub
End Class
