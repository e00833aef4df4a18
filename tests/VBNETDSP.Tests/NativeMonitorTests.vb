
''' <summary>
''' The monitor joined to its native stand-ins: Form3 starts monitoring a camera folder, frames are written there as
''' the camera tester (006) writes them, and the folder watch, the bitmap slots and the recording do the rest.
''' </summary>
Public Class NativeMonitorTests
    Implements IDisposable

    Private ReadOnly dir As String
    Private ReadOnly cam As String
    Private ReadOnly sv As String
    Private started As Boolean

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnetdsp_" & Guid.NewGuid().ToString("N"))
        cam = Path.Combine(dir, "cam")
        sv = Path.Combine(dir, "sv")
        Directory.CreateDirectory(cam)
        Directory.CreateDirectory(sv)
        Dialogs.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If started Then Form1.DefInstance.Close()
        Pump()
        Directory.Delete(dir, True)
    End Sub

    ' 設定画面: camera 1 in cam with 録画, save folder sv, 開始; then 開始 on the monitor's first panel.
    Private Sub StartMonitor()
        Dim f3 As Form3 = Form3.DefInstance
        started = True
        f3.Show()
        Pump()
        f3.Text1_0.Text = cam
        f3.Check1.CheckState = CheckState.Checked
        f3.Check7_0.CheckState = CheckState.Checked
        f3.Text3.Text = sv
        f3.Command1.PerformClick()
        Pump()
        Form1.DefInstance.Command1_0.PerformClick()
    End Sub

    ' As 006 finishes a frame: the picture, then cap.ctl naming its buffer (Pos 1 = cap0, Pos 0 = cap1) as unused.
    Private Sub WriteFrame(ByVal wflg As Short, ByVal pos As Short, ByVal file As String, ByVal fmt As ImageFormat, Optional ByVal fill As Integer = &HFF000000)
        Using bmp As New Bitmap(320, 240, PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.FromArgb(fill))
            End Using
            bmp.Save(Path.Combine(cam, file), fmt)
        End Using
        Dim ctl As VIDEOCTLF
        ctl.Wflg = wflg
        ctl.Pos = pos
        If pos <> 0 Then ctl.UseFlg1 = 1 Else ctl.UseFlg2 = 1
        ctl.hzk1 = "cam1"
        ctl.hzk2 = "cam1"
        Dim n As Integer = FreeFile()
        FileOpen(n, Path.Combine(cam, "cap.ctl"), OpenMode.Binary)
        FilePut(n, ctl)
        FileClose(n)
    End Sub

    Private Function Records() As Byte()
        Dim t As DateTime = DateTime.Now.AddSeconds(5)
        Do While Directory.GetFiles(sv, "CAPSAV0_*.cap").Length = 0 AndAlso DateTime.Now < t
            Pump(100)
        Loop
        Dim names() As String = Directory.GetFiles(sv, "CAPSAV0_*.cap")
        Assert.Single(names)
        Assert.Equal("CAPSAV0_" & DateTime.Now.ToString("yyyyMMdd_HH") & "00.cap", Path.GetFileName(names(0)))
        Return File.ReadAllBytes(names(0))
    End Function

    <Fact>
    Public Sub BmpFrameIsShownConsumedAndRecorded()
        StartMonitor()
        WriteFrame(9, 1, "cap0.bmp", ImageFormat.Bmp)
        Dim rec() As Byte = Records()
        Assert.Equal("320*240", Form1.DefInstance.Text1_0.Text)
        Assert.Equal(" RGB24", Form1.DefInstance.Text2_0.Text)
        ' one record: date-time, JPEG size, the JPEG that JpgWrtLib encoded
        Assert.Equal(rec.Length - 23, BitConverter.ToInt32(rec, 19))
        Assert.Equal(DateTime.Now.ToString("yyyy/MM/dd"), System.Text.Encoding.ASCII.GetString(rec, 0, 10))
        Assert.Equal(New Byte() {&HFF, &HD8}, rec.Skip(23).Take(2).ToArray())
        ' the used flag was cleared in cap.ctl
        Dim ctl As VIDEOCTLF
        FileOpen(9, Path.Combine(cam, "cap.ctl"), OpenMode.Binary)
        FileGet(9, ctl)
        FileClose(9)
        Assert.Equal(0S, ctl.UseFlg1)
    End Sub

    <Fact>
    Public Sub JpegFrameShowsItsSizeAndIsRecordedAsWritten()
        StartMonitor()
        WriteFrame(8, 0, "cap1.jpg", ImageFormat.Jpeg)
        Dim rec() As Byte = Records()
        Dim jpg() As Byte = File.ReadAllBytes(Path.Combine(cam, "cap1.jpg"))
        Assert.Equal("320*240", Form1.DefInstance.Text1_0.Text)
        Assert.Equal("JPG", Form1.DefInstance.Text2_0.Text)
        Assert.Equal(jpg.Length.ToString("###,###,##0") & " Byte", Form1.DefInstance.Text3_0.Text)
        Assert.Equal(jpg, rec.Skip(23).ToArray())
    End Sub

    <Fact>
    Public Sub FrameBecomesThePanelsPicture()
        StartMonitor()
        WriteFrame(9, 1, "cap0.bmp", ImageFormat.Bmp, Color.FromArgb(200, 40, 90).ToArgb())
        Records()
        Dim pic As Bitmap = Form1.DefInstance.Picture1_0.BackgroundImage
        Assert.Equal(ImageLayout.Stretch, Form1.DefInstance.Picture1_0.BackgroundImageLayout)
        Assert.Equal(New Size(320, 240), pic.Size)
        Assert.Equal(Color.FromArgb(200, 40, 90).ToArgb(), pic.GetPixel(160, 120).ToArgb())
    End Sub

    <Fact>
    Public Sub SecondCopyIsRefused()
        StartExec_Set(4, 0)   ' another VBNETDSP registered
        Try
            Dim f3 As Form3 = Form3.DefInstance
            Try
                f3.Show()
            Catch ex As NullReferenceException   ' Mono's Show, when Load has closed the form
            End Try
            Pump()
            Assert.Equal({" 簡単監視WEBカメラ V4.0は既に起動しています"}, Dialogs.Messages)
            Assert.True(f3.IsDisposed OrElse Not f3.Visible)
        Finally
            EndExec_Set()
        End Try
    End Sub
End Class
