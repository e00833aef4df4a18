' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 upgrade library, not available on Linux):
' the control arrays, DriveListBox and twips conversions that the upgraded forms of 001 and 005 use.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Only Click, plus CheckedChanged for radio buttons, is passed on to the array's handlers in
    ''' this stub. The library's control arrays raise the control type's other events as array
    ''' events too.
    ''' </summary>
    Public Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly items As New SortedDictionary(Of Short, T)
        Private ReadOnly indexes As New Dictionary(Of T, Short)

        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            items(Index) = o
            indexes(o) = Index
            AddHandler o.Click, AddressOf OnItemClick
            Hook(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Return indexes(o)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return items(Index)
            End Get
        End Property

        Protected Overridable Sub Hook(ByVal o As T)
        End Sub

        Private Sub OnItemClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub Hook(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, AddressOf OnItemCheckedChanged
        End Sub

        Private Sub OnItemCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    ' A combo of the drives the runtime reports, in the VB6 form "c:" (on Linux: "/").
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As String In Environment.GetLogicalDrives()
                Items.Add(If(d.Length > 1, d.TrimEnd("\"c), d).ToLower())
            Next
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub

        Public Property Drive() As String
            Get
                Return Text
            End Get
            Set(ByVal Value As String)
                Dim i As Integer = FindString(Value)
                If i >= 0 Then SelectedIndex = i
            End Set
        End Property
    End Class

    Public Module Support
        Private Function Dpi(ByVal x As Boolean) As Single
            Using g As Drawing.Graphics = Drawing.Graphics.FromHwnd(IntPtr.Zero)
                Return If(x, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * Dpi(True) / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * Dpi(False) / 1440
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / Dpi(False)
        End Function
    End Module
End Namespace
