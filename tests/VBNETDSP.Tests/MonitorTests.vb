
''' <summary>
''' Drives the settings screen Form3 and the monitor Form1 as the program joins them. Form3_Load takes the
''' program folder (here the test runner's) as Mydir; a test that saves there removes the file again.
''' </summary>
Public Class MonitorTests
    Implements IDisposable
    Private ReadOnly dir As String
    Private ReadOnly cam As String

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnetdsp_" & Guid.NewGuid().ToString("N"))
        ' The camera folder is made inside dir, so the recursive delete in Dispose removes it too.
        cam = Path.Combine(dir, "cam1")
        Directory.CreateDirectory(cam)
        Dialogs.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is Form1 Then f.Close()
        Next
        Form3.DefInstance.Close()
        Pump()
        ' Ends the registration that a start makes, so a later start is not refused as a second
        ' copy, the case that SecondCopyIsRefused in NativeMonitorTests tests.
        EndExec_Set()
        ' Form3_Load made the program folder Mydir, so a test that saved vbnetdsp.ini left it
        ' there.
        File.Delete(Path.Combine(Application.StartupPath, "vbnetdsp.ini"))
        Directory.Delete(dir, True)
    End Sub

    ' A user action the test cannot reach through a public member (a click on a panel, a scroll bar let go).
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' The overload is picked by the runtime type of e, e.g. OnScroll(ScrollEventArgs), because
        ' these protected handlers are not reachable otherwise.
        c.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Function Start() As Form3
        Form3.DefInstance.Show()
        ' Pumping lets Form3_Load run and read any saved settings before the caller touches the
        ' controls.
        Pump()
        Return Form3.DefInstance
    End Function

    ' Camera 1 ticked with folder cam1, started automatically (自動), normal layout, save folder dir.
    Private Function Monitor() As Form1
        Dim s As Form3 = Start()
        s.Check1.CheckState = CheckState.Checked
        s.Text1_0.Text = cam
        s.Check8_0.CheckState = CheckState.Checked
        s.Option1_1.Checked = True
        s.Text3.Text = dir
        s.Command1.PerformClick()
        ' WaitFor gives up after five seconds without failing, so the tests assert the result
        ' themselves.
        WaitFor(Function() ckstart(0) = 1)
        Return Form1.DefInstance
    End Function

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim t As DateTime = DateTime.Now.AddSeconds(5)
        Do
            ' The condition is checked only after a 100 ms pump, so the loop always pumps at least
            ' once.
            Pump(100)
        Loop Until done() OrElse DateTime.Now > t
    End Sub

    <Fact>
    Public Sub SettingsSavedAreReadAtNextStart()
        Dim s As Form3 = Start()
        s.Check1.CheckState = CheckState.Checked
        s.Text1_0.Text = cam
        s.Check8_0.CheckState = CheckState.Checked
        s.Combo1_0.Text = "-3"
        s.Option1_2.Checked = True
        s.Text3.Text = dir
        s.Command5.PerformClick()
        Dim lines() As String = File.ReadAllLines(Mydir & "vbnetdsp.ini")
        Assert.Equal("""VBNETDSP V4.0""", lines(0))
        ' The combo's "-3" is written as "7", i.e. 10 + (-3), in the fifth field of camera 1's
        ' line.
        Assert.Equal("""1"",""1"",""0"",""0"",""7"",""10"",""10"",""10"",""" & cam & """", lines(1))
        Assert.Equal("""2"",""" & dir & """", lines(7))
        s.Command2.PerformClick()
        ' Ending the registration lets the next Start run Form3_Load again rather than be refused.
        EndExec_Set()
        s = Start()
        Assert.Equal(CheckState.Checked, s.Check1.CheckState)
        Assert.Equal(cam, s.Text1_0.Text)
        Assert.Equal(CheckState.Checked, s.Check8_0.CheckState)
        Assert.Equal("-3", s.Combo1_0.Text)
        Assert.True(s.Option1_2.Checked)
        Assert.Equal(2, crtmode)
        Assert.Equal(dir, s.Text3.Text)
        ' A file cut short after the first camera's line gives the defaults, not half its values.
        s.Command2.PerformClick()
        EndExec_Set()
        ' Only the version line and the first camera line are kept.
        File.WriteAllLines(Mydir & "vbnetdsp.ini", lines.Take(2).ToArray())
        s = Start()
        Assert.Equal("C:\CAP\CAP1\WK1", s.Text1_0.Text)
        Assert.Equal(CheckState.Unchecked, s.Check1.CheckState)
    End Sub

    <Fact>
    Public Sub StartStopsAtMissingCameraFolder()
        Dim s As Form3 = Start()
        s.Check2.CheckState = CheckState.Checked
        s.Text1_1.Text = Path.Combine(dir, "gone")
        s.Command1.PerformClick()
        Assert.Equal({"２号機：指定されたキャプチャーデレクトリが見つかりません"}, Dialogs.Messages)
        ' dbgflg(1), the second camera's flag, stays 0 and Form3 stays open, so the start went no
        ' further than the check.
        Assert.Equal(0, dbgflg(1))
        Assert.True(s.Visible)
    End Sub

    ' DIR: the folder of the file chosen in the dialog goes into the camera's box (with '\', as the DLL gives paths),
    ' and cancelling leaves it; neither throws out of ChDrive.
    <Fact>
    Public Sub DirPutsChosenFolderIntoBox()
        Dim s As Form3 = Start()
        File.WriteAllBytes(Path.Combine(cam, "cap0.bmp"), New Byte(0) {})
        Dialogs.PickFile = Path.Combine(cam, "cap0.bmp")
        s.Command4_2.PerformClick()
        Assert.Equal(cam.Replace("/", "\") & "\", s.Text1_2.Text)
        Dialogs.PickFile = Nothing
        ' With PickFile cleared, Dialogs cancels the file dialog, and the box keeps the folder
        ' chosen before.
        s.Command4_2.PerformClick()
        Assert.Equal(cam.Replace("/", "\") & "\", s.Text1_2.Text)
    End Sub

    <Fact>
    Public Sub FrameWrittenToCameraFolderIsShown()
        Dim f As Form1 = Monitor()
        Assert.False(f.Command1_0.Enabled)
        ' 54 header bytes plus 32 × 24 × 3 = 2,304 pixel bytes; the monitor later shows 2,304, the
        ' pixel data size rather than the file's 2,358 bytes.
        Dim bmp(54 + 32 * 24 * 3 - 1) As Byte
        Dim w As New BinaryWriter(New MemoryStream(bmp))
        ' A standard BMP file header (type, file size, reserved, pixel offset 54) followed by the
        ' info header (size 40, width, height, 1 plane, 24 bits, no compression, image size).
        w.Write("BM".ToCharArray()) : w.Write(bmp.Length) : w.Write(0) : w.Write(54)
        w.Write(40) : w.Write(32) : w.Write(24) : w.Write(CShort(1)) : w.Write(CShort(24)) : w.Write(0) : w.Write(32 * 24 * 3)
        File.WriteAllBytes(Path.Combine(cam, "cap0.bmp"), bmp)
        ' cap.ctl: Wflg 0 (BMP), Pos 1 (buffer 1), UseFlg1 1, UseFlg2 0, hzk1, hzk2 (20 characters each).
        Dim ctl As New MemoryStream()
        w = New BinaryWriter(ctl)
        w.Write(CShort(0)) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(CShort(0))
        w.Write("20240102030405      ".ToCharArray()) : w.Write(New String(" "c, 20).ToCharArray())
        File.WriteAllBytes(Path.Combine(cam, "cap.ctl"), ctl.ToArray())
        WaitFor(Function() f.Text1_0.Text <> "")
        Assert.Equal("32*24", f.Text1_0.Text)
        Assert.Equal(" RGB24", f.Text2_0.Text)
        Assert.Equal("2,304 Byte", f.Text3_0.Text)
        Assert.Equal("20240102030405      ", f.Label2_0.Text)
        ' Offset 4 is the third Short, UseFlg1; the monitor clears it once it has taken the frame.
        Assert.Equal(0, BitConverter.ToInt16(File.ReadAllBytes(Path.Combine(cam, "cap.ctl")), 4))
    End Sub

    <Fact>
    Public Sub BrightnessBarReachesSavedSettings()
        Dim f As Form1 = Monitor()
        f.VScroll1_0.Value = 5
        ' Setting Value alone raises no Scroll; the EndScroll event is what makes the form keep
        ' the new value.
        Raise(f.VScroll1_0, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 5))
        ' Mydir is moved to dir, so the menu's save writes there rather than to the program
        ' folder.
        Mydir = dir & Path.DirectorySeparatorChar
        f.iniwrt.PerformClick()
        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "vbnetdsp.ini"))
        ' The bar value 5 is saved as "15" (the default 13 likewise corresponds to a saved "07"),
        ' and the folder is saved with a trailing backslash.
        Assert.Equal("""1"",""1"",""0"",""0"",""15"",""10"",""10"",""10"",""" & cam & "\""", lines(1))
    End Sub

    <Fact>
    Public Sub LogWindowShowsMessagesAndGivesMenuBack()
        Dim f As Form1 = Monitor()
        f.MENULGLIST.PerformClick()
        Assert.True(Form8.DefInstance.Visible)
        ' The menu item stays disabled while the log window is open and is enabled again when the
        ' window closes.
        Assert.False(f.MENULGLIST.Enabled)
        msgdisp("ログ確認")
        ' msgdisp appends a line that ends in "] " followed by the text and CRLF; only the end is
        ' checked.
        Assert.EndsWith("] ログ確認" & vbCrLf, Form8.DefInstance.Text1.Text)
        Form8.DefInstance.Close()
        Assert.False(Form8.DefInstance.Visible)
        Assert.True(f.MENULGLIST.Enabled)
    End Sub

    <Fact>
    Public Sub WindowsOpenedFromMonitorGiveControlBack()
        Dim f As Form1 = Monitor()
        f.Command3_0.PerformClick()
        Assert.False(f.Enabled)
        Assert.True(Form4.DefInstance.Visible)
        ' No archive has been written to the save folder yet.
        Assert.Equal("録画データがありません", Form4.DefInstance.Label1.Text)
        Form4.DefInstance.Close()
        Assert.True(f.Enabled)
        f.MenuHelpVer.PerformClick()
        Assert.False(f.Enabled)
        Assert.Contains("Free Soft", Form7.DefInstance.Label1.Text)
        Form7.DefInstance.Command1.PerformClick()
        Assert.True(f.Enabled)
        Raise(f.Picture1_0, "OnClick", EventArgs.Empty)
        Assert.True(Form2.DefInstance.Visible)
        ' Clicking a camera panel opens Form2 with dispmode 1, and closing Form2 puts dispmode
        ' back to 0.
        Assert.Equal(1, dispmode)
        Form2.DefInstance.Close()
        Assert.Equal(0, dispmode)
        Assert.False(Form2.DefInstance.Visible)
    End Sub

    <Fact>
    Public Sub PlaybackShowsRecordsOfChannelInTurn()
        Dim f As Form1 = Monitor()
        Dim cols() As Color = {Color.Red, Color.Lime, Color.Blue}
        ' An archive as JpgSetLib writes it: per record the date, the JPEG size and the JPEG file.
        Using w As New BinaryWriter(File.Create(Path.Combine(dir, "CAPSAV0_20240102_0300.cap")))
            For i As Integer = 0 To 2
                Dim jpg As New MemoryStream()
                Using bmp As New Bitmap(32, 24)
                    Graphics.FromImage(bmp).Clear(cols(i))
                    bmp.Save(jpg, ImageFormat.Jpeg)
                End Using
                ' The 19-character ASCII date, then the Int32 JPEG size, then the JPEG bytes, so
                ' each record's JPEG starts 23 bytes after the record's start.
                w.Write(Encoding.ASCII.GetBytes("2024/01/02 03:04:0" & i))
                w.Write(CInt(jpg.Length))
                w.Write(jpg.ToArray())
            Next
        End Using
        f.Command3_0.PerformClick()
        Dim p As Form4 = Form4.DefInstance
        For i As Integer = 0 To 2
            Dim shown As String = (i + 1) & " / 3"
            ' Playback advances by itself, so each record is waited for in turn.
            WaitFor(Function() p.Label1.Text = shown)
            Assert.Equal(shown, p.Label1.Text)
            Dim c As Color = CType(p.Picture1.BackgroundImage, Bitmap).GetPixel(16, 12)
            ' JPEG is lossy, so the centre pixel only has to come within a summed RGB difference
            ' of 60 of the colour drawn.
            Assert.True(Math.Abs(CInt(c.R) - cols(i).R) + Math.Abs(CInt(c.G) - cols(i).G) + Math.Abs(CInt(c.B) - cols(i).B) < 60, c.ToString())
        Next
        Assert.Equal("2024/01/02 03:04:02", p.Label2.Text)
        Pump(1000)
        ' A second later it still shows the last record, so playback stops there rather than
        ' starting over.
        Assert.Equal("3 / 3", p.Label1.Text)
        p.Close()
    End Sub

    <Fact>
    Public Sub PurchaseWindowGivesSettingsScreenBack()
        Dim s As Form3 = Start()
        s.Command3.PerformClick()
        Assert.False(s.Enabled)
        Assert.Equal("このソフトは購入されていません", Form6.DefInstance.Label1.Text)
        Form6.DefInstance.Command1.PerformClick()
        ' Closing the purchase window with its Command1 enables the settings screen again.
        Assert.True(s.Enabled)
    End Sub

    <Fact>
    Public Sub NormalAfterFourThreeShowsStartButtonsAgain()
        Dim f As Form1 = Monitor()
        f.ZoomUp.PerformClick()
        ' Zooming to 4:3 hides the per-camera start buttons.
        Assert.False(f.Command1_0.Visible)
        ' On test.sh's 1280x1024 screen the 4:3 picture fits the height, and its panel must hold it below the caption.
        Assert.InRange(f.Picture1_0.Bottom, 0, f.Frame1_0.Height)
        f.Normal.PerformClick()
        Assert.True(f.Command1_0.Visible)
        ' The buttons come back visible but disabled, because Monitor started camera 1
        ' automatically.
        Assert.False(f.Command1_0.Enabled)
        Assert.Contains("Normal_Click End", Form8.DefInstance.Text1.Text)
    End Sub
End Class
