Partial Friend Class Form1
#Region "Windows フォーム デザイナによって生成されたコード "
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' A background thread must not touch the form's controls directly. Windows Forms requires such
	''' calls to be passed to the UI thread with Invoke or BeginInvoke.
	''' </summary>
	Dim DirChkTread As System.Threading.Thread
	''' <summary>
	''' These arrays are declared without bounds and stay Nothing until filled. Indexing one before
	''' that throws NullReferenceException. Each control exists six times, suffixed _0 to _5, so an
	''' array holding one of each uses indices 0 to 5.
	''' </summary>
	Dim Commnd1arry() As System.Windows.Forms.Button
	Dim Commnd2arry() As System.Windows.Forms.Button
	Dim Commnd3arry() As System.Windows.Forms.Button
	Dim check1arry() As System.Windows.Forms.CheckBox
	Dim check2arry() As System.Windows.Forms.CheckBox
	Dim lbl1arry() As System.Windows.Forms.Label
	Dim lbl2arry() As System.Windows.Forms.Label
	Dim lbl3arry() As System.Windows.Forms.Label
	Dim lbl4arry() As System.Windows.Forms.Label
	Dim lbl5arry() As System.Windows.Forms.Label
	Dim lbl6arry() As System.Windows.Forms.Label
	Dim lbl7arry() As System.Windows.Forms.Label
	Dim lbl8arry() As System.Windows.Forms.Label
	Dim lbl9arry() As System.Windows.Forms.Label
	Dim txt1arry() As System.Windows.Forms.TextBox
	Dim txt2arry() As System.Windows.Forms.TextBox
	Dim txt3arry() As System.Windows.Forms.TextBox
	Dim vscr1arry() As System.Windows.Forms.VScrollBar
	Dim hscr1arry() As System.Windows.Forms.HScrollBar
	Dim hscr2arry() As System.Windows.Forms.HScrollBar
	Dim hscr3arry() As System.Windows.Forms.HScrollBar
	Dim frm1arry() As System.Windows.Forms.GroupBox
	Dim picarry() As System.Windows.Forms.Panel
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public MainMenu1 As System.Windows.Forms.MainMenu
	'システムで使用されるインスタンスのみを生成するために使用するコード
	Private Shared m_vb6FormDefInstance As Form1
	''' <summary>
	''' Being Shared, this flag is one value for the whole process, seen by every Form1 instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
#End Region

#Region "フォームコード証明"
		'変数説明///////////////////////////////////////////////////////
		'exeflg   : 初期化用  
		'fmwsv    : 表示幅退避   
		'fmhsv    : 表示高退避
		'fmxsv    : 表示x座標退避
		'fmysv    : 表示y座標退避
		'fmzom    : 表示ズーム率
		'swredbtn : 赤表示ボタンオンオフ
		'swgrebtn : 緑表示ボタンオンオフ
		'swblebtn : 青表示ボタンオンオフ
		'swvpsubtn  : 電圧上昇表示ボタンオンオフ
		'swvpslbtn  : 電圧下降表示ボタンオンオフ
		'frmxy(17,4)    : ウィンドウ座標
		'txtbksv(4)     : テキストボックス背景色退避
		'txtvisw(4)     : テキストボックス色表示制御
		'txtwsv(4)      : テキストボックス幅退避
		'redbckclr(17)  : 赤背景色
		'grebckclr(17)  : 緑背景色
		'blebckclr(17)  : 青背景色
		'vpsbckclr(17)  : 電圧上下降判定背景色
		'restbckclr(4)  : 0,オフ 1,黄色,2,赤 残留背景色
		'redbckclrsv(17): 赤背景色格納
		'grebckclrsv(17): 緑背景色格納
		'blebckclrsv(17): 青背景色格納
		'vpsubckclrsv(17): 電圧上昇判定背景色格納
		'vpslbckclrsv(17): 電圧下降判定背景色格納
		'restbckclrsv(17)  : 残留背景色格納
		'restswon(17)    : 残留ルーチン入りを示すフラグ 
		'////////////////////////////////////////////////////////////////////
		Dim tm2cnt As Integer
		''' <summary>
		''' An Integer field starts at 0 on each new Form1, so 0 is the state before initialization
		''' has run.
		''' </summary>
		Dim exeflg As Integer
		Dim fmwsv As Integer
		Dim fmhsv As Integer
		Dim fmxsv As Integer
		Dim fmysv As Integer
		''' <summary>
		''' The zoom rate is an Integer, so any fractional ratio stored here is truncated, e.g. 1.5
		''' becomes 2 under CInt and 1 under Fix.
		''' </summary>
		Dim fmzom As Integer
		'---------------------------------------------
		'Form1----------------------------------------
		'---------------------------------------------
		'Form2-----------------------------------------
		'---------------------------------------------
#End Region
End Class
