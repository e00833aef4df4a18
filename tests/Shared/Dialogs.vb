
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper shared by every test project: answers the program's modal message boxes (MsgBox) and file dialogs while a
''' test drives a form, and keeps their texts so that a test can check what the program said.
''' </summary>
Public Module Dialogs
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>The path a file dialog (the pickers of GetDirName) is answered with; Nothing cancels it.</summary>
    Public PickFile As String
    Private WithEvents Poll As Timer

    ''' <summary>Clears the texts seen so far and starts answering with the given result.</summary>
    Public Sub Reset(Optional ByVal result As DialogResult = DialogResult.Yes)
        Messages.Clear()
        Answer = result
        PickFile = Nothing
        If Poll Is Nothing Then
            Poll = New Timer()
            Poll.Interval = 50
        End If
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim fld As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(fld Is Nothing, f.Text, CStr(fld.GetValue(f))))
                f.DialogResult = Answer
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                ' a file dialog ends as its own 開く or キャンセル end it (Mono's FileDialog: CleanupOnClose, then the result)
                Dim dlg As FileDialog = TryCast(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FileDialog)
                If dlg IsNot Nothing Then
                    If PickFile IsNot Nothing Then dlg.FileName = PickFile
                    GetType(FileDialog).GetMethod("CleanupOnClose", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, Nothing)
                    f.DialogResult = If(PickFile Is Nothing, DialogResult.Cancel, DialogResult.OK)
                End If
            End If
        Next
    End Sub

    ''' <summary>Lets queued window messages (Load, Shown, timers) run.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 200)
        Dim t As DateTime = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < t
    End Sub
End Module
