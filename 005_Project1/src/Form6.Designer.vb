Partial Class Form6
#Region "Windows Form Designer generated code "
	Inherits System.Windows.Forms.Form
	Public Sub New()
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
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents Text12 As System.Windows.Forms.TextBox
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents _Command12_1 As System.Windows.Forms.Button
	Public WithEvents _Command12_0 As System.Windows.Forms.Button
	Public WithEvents Command19 As System.Windows.Forms.Button
	Public WithEvents Command18 As System.Windows.Forms.Button
	Public WithEvents Combo5 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_5 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_4 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_3 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_2 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo4_0 As System.Windows.Forms.ComboBox
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command14 As System.Windows.Forms.Button
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents Command17 As System.Windows.Forms.Button
	Public WithEvents _Command11_1 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command15 As System.Windows.Forms.Button
	Public WithEvents _Command11_0 As System.Windows.Forms.Button
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Command16 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents _Command13_1 As System.Windows.Forms.Button
	Public WithEvents _Command13_0 As System.Windows.Forms.Button
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Option3 As System.Windows.Forms.RadioButton
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Text10 As System.Windows.Forms.TextBox
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents _Combo3_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo3_0 As System.Windows.Forms.ComboBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents _Command1_5 As System.Windows.Forms.Button
	Public WithEvents _Text1_5 As System.Windows.Forms.TextBox
	Public WithEvents _Option1_5 As System.Windows.Forms.RadioButton
	Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
	Public WithEvents _Command1_0 As System.Windows.Forms.Button
	Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
	Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
	Public WithEvents _Text1_3 As System.Windows.Forms.TextBox
	Public WithEvents _Text1_4 As System.Windows.Forms.TextBox
	Public WithEvents _Command1_1 As System.Windows.Forms.Button
	Public WithEvents _Command1_2 As System.Windows.Forms.Button
	Public WithEvents _Command1_3 As System.Windows.Forms.Button
#End Region
End Class
