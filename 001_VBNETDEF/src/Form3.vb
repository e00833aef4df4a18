' Partial form class that declares the form's designer controls and keeps one shared default
' instance of the form, created on demand. The DefInstance getter builds a new form whenever none
' is stored or the stored one has been disposed. It raises a shared flag during construction so
' that the constructor registers itself as that instance. The remaining fields hold per-instance
' integer, string and array state that other parts of the class use.
Partial Friend Class Form3
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Command6 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    ''' <summary>
    ''' DriveListBox comes from the Microsoft.VisualBasic.Compatibility.VB6 library rather than from
    ''' Windows Forms.
    ''' </summary>
    Friend WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents Command5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Text5 As TextBox
    Friend WithEvents _Label11_0 As Label
    Friend WithEvents _Label11_1 As Label
    Friend WithEvents _Label11_2 As Label
    Friend WithEvents _Label11_3 As Label
    Friend WithEvents _Label11_4 As Label
    Friend WithEvents _Label12_0 As Label
    Friend WithEvents _Label12_1 As Label
    Friend WithEvents _Label12_2 As Label
    Friend WithEvents _Label12_3 As Label
    Friend WithEvents _Label12_4 As Label
    Friend WithEvents _Label11_5 As Label
    Friend WithEvents _Label12_5 As Label
    Friend WithEvents _Label14_0 As Label
    Friend WithEvents _Label15_0 As Label
    Friend WithEvents _Label16_0 As Label
    Friend WithEvents _Label14_1 As Label
    Friend WithEvents _Label14_2 As Label
    Friend WithEvents _Label14_3 As Label
    Friend WithEvents _Label14_4 As Label
    Friend WithEvents _Label14_5 As Label
    Friend WithEvents _Label15_1 As Label
    Friend WithEvents _Label15_2 As Label
    Friend WithEvents _Label15_3 As Label
    Friend WithEvents _Label15_4 As Label
    Friend WithEvents _Label15_5 As Label
    Friend WithEvents _Label16_1 As Label
    Friend WithEvents _Label16_2 As Label
    Friend WithEvents _Label16_3 As Label
    Friend WithEvents _Label16_4 As Label
    Friend WithEvents _Label16_5 As Label
    Friend WithEvents Line1 As Label
    Friend WithEvents Line2 As Label
    Friend WithEvents Line3 As Label
    Friend WithEvents Line4 As Label
    Friend WithEvents Line5 As Label
    Friend WithEvents Line6 As Label
    Friend WithEvents Line7 As Label
    Friend WithEvents Line8 As Label
    Friend WithEvents Line9 As Label
    Friend WithEvents Line10 As Label
    Friend WithEvents Line11 As Label
    Friend WithEvents Line12 As Label
    Friend WithEvents Line13 As Label
    Friend WithEvents Line14 As Label
    Friend WithEvents Line17 As Label
    Friend WithEvents Line18 As Label
    Friend WithEvents Line19 As Label
#End Region
    ''' <summary>
    ''' Shared by all callers of DefInstance. It is replaced only by the setter or when the getter
    ''' finds it empty or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form3
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form. It tells the constructor to
    ''' store itself.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' The constructor stores itself before InitializeComponent runs. Any DefInstance access
        ' during initialization then returns this form instead of constructing a second one. Forms
        ' made with New outside the getter never become the default instance.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As Form3
        Get
            ' For example, once the shown form is closed and disposed, the next access builds a
            ' fresh form, and earlier control values and fields are gone.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form3()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form3)
            ' Assigning Nothing makes the next Get construct a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' These integers start at 0 and the string starts as Nothing for every new instance.
    ''' </summary>
    Dim editsw As Integer
    Dim deltsw As Integer
    Dim fastsw As Integer
    Dim chksw As Integer
    Dim creatdir As String
    ''' <summary>
    ''' The arrays are Nothing until they are allocated with ReDim.
    ''' </summary>
    Private svpatcl() As Integer
    Private svlblcl(,) As Integer
    Private svrotcl As Integer
    Private selno(,) As Integer

End Class
