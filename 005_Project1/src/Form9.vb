' Shows a centered about dialog. Load appends a suffix to the title, shows the form, then fills
' Label1 with the heading and Label2 with the registered name and key when regstflg is 1, or an
' unregistered notice otherwise. Closing the form re-enables form9obj.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class Form9
	Inherits System.Windows.Forms.Form
Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Form9.DefInstance.Close()
	End Sub
	
	Private Sub Form9_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim sv As String
        ' Centers the form horizontally in twips: a 1920-pixel screen and a 400-pixel form give
        ' (28800 - 6000) / 2 = 11400 twips, or 760 pixels.
        Form9.DefInstance.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Form9.DefInstance.Width)) / 2)
        Form9.DefInstance.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Form9.DefInstance.Height)) / 2)
		
		
		' 表示項目を設定
        Form9.DefInstance.Text = Form9.DefInstance.Text & " 【WEBカメラ編集画面　Ver 4.0】"

		Show()
		sv = ""
		sv = sv & " 【WEBカメラ編集画面　Ver 4.0】" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
		sv = sv & "CopyRight 2004 Talralio" & Chr(13) & Chr(10)
		Label1.Text = sv
		sv = ""
		sv = sv & Chr(13) & Chr(10)
		sv = sv & "登録ユーザ" & Chr(13) & Chr(10)
		
		' 登録者が存在する場合
		If regstflg = 1 Then
			sv = sv & regstname & Chr(13) & Chr(10) & Chr(13) & Chr(10)
			sv = sv & "シリアル番号" & Chr(13) & Chr(10)
			sv = sv & regstkey & Chr(13) & Chr(10)
		Else
			sv = sv & "未登録" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
			
			sv = sv & " 【御購入を御願い致します】"
			
		End If
		Label2.Text = sv
	End Sub
	
	Private Sub Form9_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' フォーム９が閉じられた場合
		' フォーム１を使用可能にする
        form9obj.Enabled = True
	End Sub
End Class
