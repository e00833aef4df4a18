Friend Partial Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents HScroll3_5 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll2_5 As System.Windows.Forms.HScrollBar
	Public WithEvents VScroll1_5 As System.Windows.Forms.VScrollBar
	Public WithEvents HScroll1_5 As System.Windows.Forms.HScrollBar
	Public WithEvents Check2_5 As System.Windows.Forms.CheckBox
	Public WithEvents Timer1_5 As System.Windows.Forms.Timer
	Public WithEvents Picture1_5 As System.Windows.Forms.Panel
	Public WithEvents Text3_5 As System.Windows.Forms.TextBox
	Public WithEvents Text2_5 As System.Windows.Forms.TextBox
	Public WithEvents Command3_5 As System.Windows.Forms.Button
	Public WithEvents Command2_5 As System.Windows.Forms.Button
	Public WithEvents Command1_5 As System.Windows.Forms.Button
	Public WithEvents Check1_5 As System.Windows.Forms.CheckBox
	Public WithEvents Text1_5 As System.Windows.Forms.TextBox
	Public WithEvents Label9_5 As System.Windows.Forms.Label
	Public WithEvents Label8_5 As System.Windows.Forms.Label
	Public WithEvents label7_5 As System.Windows.Forms.Label
	Public WithEvents Label6_5 As System.Windows.Forms.Label
	Public WithEvents Label5_5 As System.Windows.Forms.Label
	Public WithEvents Label4_5 As System.Windows.Forms.Label
	Public WithEvents Label3_5 As System.Windows.Forms.Label
	Public WithEvents Label2_5 As System.Windows.Forms.Label
	Public WithEvents Label1_5 As System.Windows.Forms.Label
	Public WithEvents Frame1_5 As System.Windows.Forms.GroupBox
	Public WithEvents HScroll3_4 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll2_4 As System.Windows.Forms.HScrollBar
	Public WithEvents VScroll1_4 As System.Windows.Forms.VScrollBar
	Public WithEvents HScroll1_4 As System.Windows.Forms.HScrollBar
	Public WithEvents Check2_4 As System.Windows.Forms.CheckBox
	Public WithEvents Timer1_4 As System.Windows.Forms.Timer
	Public WithEvents Picture1_4 As System.Windows.Forms.Panel
	Public WithEvents Text3_4 As System.Windows.Forms.TextBox
	Public WithEvents Text2_4 As System.Windows.Forms.TextBox
	Public WithEvents Command3_4 As System.Windows.Forms.Button
	Public WithEvents Command2_4 As System.Windows.Forms.Button
	Public WithEvents Command1_4 As System.Windows.Forms.Button
	Public WithEvents Check1_4 As System.Windows.Forms.CheckBox
	Public WithEvents Text1_4 As System.Windows.Forms.TextBox
	Public WithEvents Label9_4 As System.Windows.Forms.Label
	Public WithEvents Label8_4 As System.Windows.Forms.Label
	Public WithEvents Label7_4 As System.Windows.Forms.Label
	Public WithEvents Label6_4 As System.Windows.Forms.Label
	Public WithEvents Label5_4 As System.Windows.Forms.Label
	Public WithEvents Label4_4 As System.Windows.Forms.Label
	Public WithEvents Label3_4 As System.Windows.Forms.Label
	Public WithEvents Label2_4 As System.Windows.Forms.Label
	Public WithEvents Label1_4 As System.Windows.Forms.Label
	Public WithEvents Frame1_4 As System.Windows.Forms.GroupBox
	Public WithEvents HScroll3_3 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll2_3 As System.Windows.Forms.HScrollBar
	Public WithEvents VScroll1_3 As System.Windows.Forms.VScrollBar
	Public WithEvents HScroll1_3 As System.Windows.Forms.HScrollBar
	Public WithEvents Check2_3 As System.Windows.Forms.CheckBox
	Public WithEvents Timer1_3 As System.Windows.Forms.Timer
	Public WithEvents Picture1_3 As System.Windows.Forms.Panel
	Public WithEvents Text3_3 As System.Windows.Forms.TextBox
	Public WithEvents Text2_3 As System.Windows.Forms.TextBox
	Public WithEvents Text1_3 As System.Windows.Forms.TextBox
	Public WithEvents Check1_3 As System.Windows.Forms.CheckBox
	Public WithEvents Command1_3 As System.Windows.Forms.Button
	Public WithEvents Command2_3 As System.Windows.Forms.Button
	Public WithEvents Command3_3 As System.Windows.Forms.Button
	Public WithEvents Label9_3 As System.Windows.Forms.Label
	Public WithEvents Label8_3 As System.Windows.Forms.Label
	Public WithEvents Label7_3 As System.Windows.Forms.Label
	Public WithEvents Label6_3 As System.Windows.Forms.Label
	Public WithEvents Label5_3 As System.Windows.Forms.Label
	Public WithEvents Label4_3 As System.Windows.Forms.Label
	Public WithEvents Label1_3 As System.Windows.Forms.Label
	Public WithEvents Label2_3 As System.Windows.Forms.Label
	Public WithEvents Label3_3 As System.Windows.Forms.Label
	Public WithEvents Frame1_3 As System.Windows.Forms.GroupBox
	Public WithEvents HScroll3_2 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll2_2 As System.Windows.Forms.HScrollBar
	Public WithEvents VScroll1_2 As System.Windows.Forms.VScrollBar
	Public WithEvents HScroll1_2 As System.Windows.Forms.HScrollBar
	Public WithEvents Check2_2 As System.Windows.Forms.CheckBox
#End Region 
	Dim tim1arry(6) As System.Windows.Forms.Timer
	Dim frmxy(6, 4) As Integer
	Dim txtbksv(6) As Integer
	Dim txtvisw(6) As Integer
	Dim txtwsv(6) As Integer
	Dim picxy(4) As Integer
	Dim lblsvdt(4) As Integer
	Dim txtsvdt(4) As Integer
	Dim redbckclr(6) As Integer
	Dim grebckclr(6) As Integer
	Dim blebckclr(6) As Integer
	Dim vpsbckclr(6) As Integer
	Dim swredbtn(6) As Integer
	Dim swgrebtn(6) As Integer
	Dim swblebtn(6) As Integer
	Dim swvpsubtn(6) As Integer
	Dim swvpslbtn(6) As Integer
	Dim redbckclrsv(6) As Integer
	Dim grebckclrsv(6) As Integer
	Dim blebckclrsv(6) As Integer
	Dim vpsubckclrsv(6) As Integer
	Dim vpslbckclrsv(6) As Integer
	Dim restbckclr(6) As Integer
	Dim restbckclrsv(6) As Integer
	Dim restswon(6) As Integer
	Dim tm1cnt(6) As Integer
	Dim tm1set(6) As Integer
End Class
