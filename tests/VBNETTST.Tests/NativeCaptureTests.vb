
' Capture through the stand-in camera (vfwcapdll) and the picture helper (capvbdll), as 開始 runs it.
Public Class NativeCaptureTests
    Private ReadOnly dir As String

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnettst_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dialogs.Reset()
        Form1.DefInstance.Show()
        Pump()
        Form1.DefInstance.Button3.PerformClick()
    End Sub

    ' One frame goes to destination 1 of row 1 in the mode given; returns cap.ctl.
    Private Function CaptureOne(ByVal mode As RadioButton, ByVal edit As CheckState) As Byte()
        Dim f As Form1 = Form1.DefInstance
        f.Text6_0.Text = dir
        f.Command1_0.PerformClick()
        mode.Checked = True
        f.Check2.CheckState = edit
        f.Text12.Text = "1000"
        f.Command13.PerformClick()
        Pump(500)
        f.Command3.PerformClick()
        Assert.Empty(Dialogs.Messages)
        Return File.ReadAllBytes(Path.Combine(dir, "cap.ctl"))
    End Function

    <Fact>
    Public Sub RgbCaptureWritesBmpAndControlRecord()
        Dim ctl As Byte() = CaptureOne(Form1.DefInstance.Option1_0, CheckState.Unchecked)
        Dim bmp As Byte() = File.ReadAllBytes(Path.Combine(dir, "cap0.bmp"))
        ' The values compared are width (offset 18), height (22), bit count (short at 28) and
        ' biSizeImage (34). For 640*480*3 the last is 921600.
        Assert.Equal({640, 480, 24, 640 * 480 * 3}, {BitConverter.ToInt32(bmp, 18), BitConverter.ToInt32(bmp, 22), BitConverter.ToInt16(bmp, 28), BitConverter.ToInt32(bmp, 34)})
        ' The control record starts with 9 for an RGB capture, 8 for a JPG capture and 7 in BMP
        ' File mode.
        Assert.Equal(9, BitConverter.ToInt16(ctl, 0))
        Assert.Equal(1, BitConverter.ToInt16(ctl, 2))
        Assert.True(Directory.Exists(Path.Combine(dir, "CAPDIR")))
    End Sub

    <Fact>
    Public Sub JpgCaptureWritesJpegAndShowsItsSize()
        Dim ctl As Byte() = CaptureOne(Form1.DefInstance.Option1_2, CheckState.Unchecked)
        Dim jpg As Byte() = File.ReadAllBytes(Path.Combine(dir, "cap0.jpg"))
        ' Every JPEG starts with the bytes FF D8.
        Assert.Equal({&HFF, &HD8}, jpg.Take(2).Select(Function(b) CInt(b)))
        ' The size shows with thousands separators, so 12345 bytes reads "12,345 Byte ".
        Assert.Equal(jpg.Length.ToString("###,##0 Byte "), Form1.DefInstance.Label9.Text)
        Assert.Equal(8, BitConverter.ToInt16(ctl, 0))
    End Sub

    <Fact>
    Public Sub CapturedFrameIsShownInPreviewAndFileWindow()
        Dim f As Form1 = Form1.DefInstance
        CaptureOne(f.Option1_0, CheckState.Unchecked)
        Using frame As New Bitmap(Path.Combine(dir, "cap0.bmp"))
            Dim pic As Bitmap = f.Picture1.BackgroundImage
            Assert.Equal(ImageLayout.Stretch, f.Picture1.BackgroundImageLayout)
            ' The preview stretches the frame, so both images are sampled at the centre, (320,
            ' 240) of the 640x480 frame.
            Assert.Equal(frame.GetPixel(320, 240), pic.GetPixel(320, 240))
            ' the captured cap0.bmp as File1 of the File window, drawn at its picture box's client size
            mydir = dir & "/"
            f.Command20.PerformClick()
            Dim w As Form4 = Form4.DefInstance
            ' File1 is drawn at the picture box's client size, so its centre pixel is found from
            ' its own width and height.
            Dim file1 As Bitmap = w.Picture2_0.Image
            Assert.Equal(w.Picture2_0.ClientSize, file1.Size)
            Assert.Equal(frame.GetPixel(320, 240), file1.GetPixel(file1.Width \ 2, file1.Height \ 2))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EditedCaptureIsTurnedInAPictureOfTheFrameSize()
        Dim f As Form1 = Form1.DefInstance
        ' The Finally block restores 18 and clears the edit check, because the shared Form1 would
        ' otherwise carry them into other tests.
        f.HScroll1_0.Value = 27
        Try
            CaptureOne(f.Option1_0, CheckState.Checked)
        Finally
            f.HScroll1_0.Value = 18
            f.Check2.CheckState = CheckState.Unchecked
        End Try
        Dim bmp As Byte() = File.ReadAllBytes(Path.Combine(dir, "cap0.bmp"))
        Assert.Equal({640, 480}, {BitConverter.ToInt32(bmp, 18), BitConverter.ToInt32(bmp, 22)})
        ' a quarter turn of a 640*480 frame leaves the corners empty
        Assert.Equal({0, 0, 0}, bmp.Skip(54).Take(3).Select(Function(b) CInt(b)))
    End Sub
End Class
