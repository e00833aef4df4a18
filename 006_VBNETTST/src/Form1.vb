' Declares the form's control arrays, menu, tooltip and shared state. The arrays are only declared
' here, so each stays Nothing until other code of the class assigns it, and indexing one before
' that throws a NullReferenceException.
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Each array holds controls of one type so they can be reached by index; nothing here sets
	''' their size or contents.
	''' </summary>
	Public btnary1() As System.Windows.Forms.Button
	Public btnary2() As System.Windows.Forms.Button
	Public btnary14() As System.Windows.Forms.Button
	Public lblary1() As System.Windows.Forms.Label
	Public txtary6() As System.Windows.Forms.TextBox
    Public btnary4() As Button
    Public btnary8() As Button
    Public btnary15() As Button
    Public lblary2() As Label
    Public txtary7() As TextBox
    Public btnary5() As Button
    Public btnary9() As Button
    Public btnary16() As Button
    Public lblary3() As Label
    Public txtary8() As TextBox
    Public btnary6() As Button
    Public btnary10() As Button
    Public btnary17() As Button
    Public lblary4() As Label
    Public txtary9() As TextBox
    Public btnary7() As Button
    Public btnary11() As Button
    Public btnary18() As Button
    Public lblary5() As Label
    Public txtary10() As TextBox
	Public frmary1() As System.Windows.Forms.GroupBox
	Public hscary1() As System.Windows.Forms.HScrollBar
	Public lblary14() As System.Windows.Forms.Label
    Public lblary16() As Label
    Public optary1() As RadioButton
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As ToolTip
    Public MainMenu1 As MainMenu
#End Region
    ''' <summary>
    ''' Shared fields belong to the class, not to an instance, so every Form1 sees the same stored
    ''' form and the same flag, which starts False.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
    Private lmpsw As Integer
    Private totmsgbcl As Integer
End Class
