
''' <summary>
''' The monitor started by the controller as machine 2 (prgmode 2, map_no 1), joined as Form3_Load joins it for this
''' start. The test plays the controller's side of the shared map through the CAPDPCTDLL stand-in's own calls: a
''' process is the controller's side while it has the map opened with the controller's version 0, and one process
''' holds one side at a time, so the test opens it that way only while the monitor's own view is closed.
''' </summary>
Public Class ControllerStartTests
    Implements IDisposable
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "vbnetdsp_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly cwd As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "WK1"))
        Dialogs.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is Form1 Then f.Close()
        Next
        Form3.DefInstance.Close()
        Pump()
        Environment.CurrentDirectory = cwd   ' inifileset changed to Mydir
        Directory.Delete(dir, True)
    End Sub

    ' The controller puts dt into its side of machine 2's mailbox.
    Private Shared Sub ControllerSends(ByVal dt As Integer)
        Mapview_Open(0, 3)
        OpenMap_Send(1, dt)
        Mapview_Close(0, 3)
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim t As DateTime = DateTime.Now.AddSeconds(5)
        Do
            Pump(100)
        Loop Until done() OrElse DateTime.Now > t
    End Sub

    <Fact>
    Public Sub MachineFileLoadsAndControllersStopCloses()
        ' vbnetctl1.ini as VBNETDEF (capcpput) writes it: camera 1 named and started at once, the others unused.
        Dim wk As String = Path.Combine(dir, "WK")
        Dim n As Integer = FreeFile()
        FileOpen(n, Path.Combine(dir, "vbnetctl1.ini"), OpenMode.Output)
        WriteLine(n, "VBNETDSP V4.0")
        WriteLine(n, "1", "1", "0", "1", "07", "10", "10", "10", wk & "1\", "玄関")
        For i As Integer = 2 To 6
            WriteLine(n, "0", "0", "0", "0", "10", "10", "10", "10", wk & i & "\", "")
        Next
        WriteLine(n, "0", "1", dir)
        FileClose(n)
        ' The controller as it starts machine 2: the machine valid, its count slot, 1 = connected.
        Mapview_Open(0, 3)
        OpenMap_SetBin(0, 0, 2)
        OpenMap_SetBin(3, 1, 0)
        Mapview_Close(0, 3)
        ControllerSends(1)
        ' What Form3_Load sets for this start (CmdDate_Get = 2), then it shows the monitor.
        Mydir = dir & "\"
        map_no = 1
        prgmode = 2
        Form1.DefInstance.Visible = True
        Dim f As Form1 = Form1.DefInstance
        WaitFor(Function() map_rmode = 1 AndAlso ckstart(0) = 1)
        Assert.Empty(Dialogs.Messages)
        Assert.Equal("監視２号機　 簡単監視WEBカメラ V4.0", f.Text)
        Assert.Equal("玄関", f.Frame1_0.Text)
        Assert.Equal("０８号 " & wk & "2\", f.Frame1_1.Text)
        Assert.Equal(wk & "1\", Module1.path(0))
        Assert.Equal(CheckState.Checked, f.Check2_0.CheckState)
        Assert.Equal(13, f.VScroll1_0.Value)
        Assert.False(f.Frame1_1.Enabled)
        ' The controller stops: 2 on its side while the monitor's view is closed for a moment.
        Mapview_Close(4, 0)
        ControllerSends(2)
        Mapview_Open(4, 0)
        WaitFor(Function() f.IsDisposed)
        Assert.True(f.IsDisposed)
        Assert.NotEqual(0, helscnt)   ' closed by the 2, not by the missing heartbeat
    End Sub
End Class
