' Runs a small dialog that reads a capture interval in seconds and stores it in the shared captime
' field in milliseconds. The OK handler accepts only values from 1 to 60, and both buttons close
' the form. Closing re-enables Form1 and clears initsw.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Form5
	Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As Form5
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Makes a new form on first use or after the previous one was disposed, so callers always get
    ''' a usable instance.
    ''' </summary>
    Public Shared Property DefInstance() As Form5
        Get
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

    Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
        Dim tm As Integer

        ' Val returns 0 for non-numeric text, and the Double result is rounded when stored in an
        ' Integer; "abc" is rejected, "90" clamps to 61 and is rejected, "5" gives 5000.
        tm = Math.Max(-1, Math.Min(61, Val(Text1.Text)))
        If tm < 1 Then
            MsgBox("最小間隔は１秒です")
            Exit Sub
        ElseIf tm > 60 Then
            MsgBox("最大間隔は60秒です")
            Exit Sub
        End If
        captime = tm * 1000

        DefInstance.Close()
    End Sub

    Private Sub Command2_Click(eventSender As Object, eventArgs As EventArgs) Handles Command2.Click
        DefInstance.Close()
    End Sub

    Private Sub Form5_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim ihx As Integer
        Dim ihy As Integer

        ihx = Screen.PrimaryScreen.Bounds.Width
        ihy = Screen.PrimaryScreen.Bounds.Height

        DefInstance.Left = (ihx - DefInstance.Width) / 2
        DefInstance.Top = (ihy - DefInstance.Height) / 2

        Me.Show()

        ' Shows the current interval back in seconds, e.g. 5000 becomes "5"; LTrim removes the
        ' leading space Str puts before positive numbers.
        Text1.Text = LTrim(Str(captime / 1000))

    End Sub

    ''' <summary>
    ''' Runs after either button closes the form, so the OK and cancel paths share this cleanup.
    ''' </summary>
    Private Sub Form5_Closed(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Closed
        Form1.DefInstance.Enabled = True
        initsw = 0
    End Sub
End Class
