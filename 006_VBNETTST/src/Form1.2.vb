' Declares the start-up form's entry point and control fields, plus two integer arrays shared by
' the class. Main runs the message loop on the form returned by My.Forms.Form1. The constructor
' records the first qualifying instance as the default instance, then builds the controls through
' InitializeComponent. Dispose releases the components container before handing off to the base
' form.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Windows Forms needs a single-threaded apartment on the UI thread for clipboard,
	''' drag-and-drop and common dialogs.
	''' </summary>
	<System.STAThread()> _
	Public Shared Sub Main()
		' Application.Run blocks until this form closes, so the program ends when the default
		' Form1 instance is closed.
		System.Windows.Forms.Application.Run(My.Forms.Form1)
	End Sub
	''' <summary>
	''' WithEvents lets Handles clauses in the class bind to these controls, and reassigning a field
	''' moves those handlers to the new control.
	''' </summary>
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Button2 As System.Windows.Forms.Button
	Public WithEvents Button3 As System.Windows.Forms.Button
	''' <summary>
	''' An upper bound of 6 gives seven elements, indexes 0 through 6, which covers the _0 to _5
	''' suffixes of the control groups below.
	''' </summary>
	Dim btnbkcol(6) As Integer
	Dim btnsw(6) As Integer
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first qualifying construction sets the default instance, and later instances
		' leave it unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			' When the flag is set, the default instance is being created on purpose, so this
			' object is stored without further checks.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Assembly.EntryPoint is Nothing when there is no entry method, and the empty
				' Catch swallows the resulting exception so construction still reaches
				' InitializeComponent.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						' Main is declared in Form1, so DeclaringType is Form1 and the first Form1
						' built this way becomes the default instance.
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
		' Disposing is True only on an explicit Dispose, so the components container is released
		' only then and not during finalization.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the window handle and base resources are freed even
		' when Disposing is False.
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label16_5 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16_4 As System.Windows.Forms.Label
	Public WithEvents Label16_3 As System.Windows.Forms.Label
	Public WithEvents Label16_2 As System.Windows.Forms.Label
	Public WithEvents Label16_1 As System.Windows.Forms.Label
	Public WithEvents Label16_0 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Timer3 As System.Windows.Forms.Timer
	Public WithEvents HScroll1_1 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll1_0 As System.Windows.Forms.HScrollBar
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command20 As System.Windows.Forms.Button
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Command21 As System.Windows.Forms.Button
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command19 As System.Windows.Forms.Button
	Public WithEvents Text12 As System.Windows.Forms.TextBox
	Public WithEvents Option1_2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Command13 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Command12 As System.Windows.Forms.Button
	Public WithEvents Command18_5 As System.Windows.Forms.Button
	Public WithEvents Command18_4 As System.Windows.Forms.Button
	Public WithEvents Command18_3 As System.Windows.Forms.Button
	Public WithEvents Command18_2 As System.Windows.Forms.Button
	Public WithEvents Command18_1 As System.Windows.Forms.Button
	Public WithEvents Command18_0 As System.Windows.Forms.Button
	''' <summary>
	''' Controls sharing a prefix and a _0 to _5 suffix form parallel groups, one member per index.
	''' </summary>
	Public WithEvents Text10_5 As System.Windows.Forms.TextBox
	Public WithEvents Text10_4 As System.Windows.Forms.TextBox
	Public WithEvents Text10_3 As System.Windows.Forms.TextBox
	Public WithEvents Text10_2 As System.Windows.Forms.TextBox
	Public WithEvents Text10_1 As System.Windows.Forms.TextBox
	Public WithEvents Command11_5 As System.Windows.Forms.Button
	Public WithEvents Command11_4 As System.Windows.Forms.Button
	Public WithEvents Command11_3 As System.Windows.Forms.Button
	Public WithEvents Command11_2 As System.Windows.Forms.Button
	Public WithEvents Command11_1 As System.Windows.Forms.Button
	Public WithEvents Command7_5 As System.Windows.Forms.Button
	Public WithEvents Command7_4 As System.Windows.Forms.Button
	Public WithEvents Command7_3 As System.Windows.Forms.Button
	Public WithEvents Command7_2 As System.Windows.Forms.Button
	Public WithEvents Command7_1 As System.Windows.Forms.Button
	Public WithEvents Text10_0 As System.Windows.Forms.TextBox
	Public WithEvents Command11_0 As System.Windows.Forms.Button
	Public WithEvents Command7_0 As System.Windows.Forms.Button
	Public WithEvents Label5_5 As System.Windows.Forms.Label
	Public WithEvents Label5_4 As System.Windows.Forms.Label
	Public WithEvents Label5_3 As System.Windows.Forms.Label
	Public WithEvents Label5_2 As System.Windows.Forms.Label
	Public WithEvents Label5_1 As System.Windows.Forms.Label
	Public WithEvents Label5_0 As System.Windows.Forms.Label
	''' <summary>
	''' Frame1_4 is the only member of its prefix declared here, so no index other than 4 exists for
	''' it in this class.
	''' </summary>
	Public WithEvents Frame1_4 As System.Windows.Forms.GroupBox
	Public WithEvents Command17_5 As System.Windows.Forms.Button
#End Region 
End Class
