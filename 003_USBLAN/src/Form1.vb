Option Strict Off
Option Explicit On
''' <summary>
''' Main window: opens the capture interval dialog Form5, which enables this window again when it closes.
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As Form1
    Public WithEvents Command1 As System.Windows.Forms.Button

    Public Shared Property DefInstance() As Form1
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New Form1()
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    <STAThread()> Public Shared Sub Main()
        ' The default interval of the capture test program: one frame a second.
        captime = 1000
        Application.Run(DefInstance)
    End Sub

    Public Sub New()
        MyBase.New()
        Me.Command1 = New System.Windows.Forms.Button
        Me.Text = "USBLAN"
        Me.ClientSize = New System.Drawing.Size(240, 64)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Command1.Text = "取り込み間隔設定"
        Me.Command1.Location = New System.Drawing.Point(56, 20)
        Me.Command1.Size = New System.Drawing.Size(128, 25)
        Me.Controls.Add(Me.Command1)
    End Sub

    Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
        DefInstance.Enabled = False
        Form5.DefInstance.Show()
    End Sub
End Class
