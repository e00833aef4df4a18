
''' <summary>The archive jobs of Form6 (open, browse, add, delete, date, save, convert) on the native stand-ins.</summary>
Public Class NativeEditTests
    Implements IDisposable

    Private ReadOnly dir As String
    ''' <summary>
    ''' The archive is named for today so it falls inside the editor's default range, the 1st of
    ''' this month to today. OpenArchive therefore sets no dates.
    ''' </summary>
    Private ReadOnly capname As String = "CAPSAV0_" & Date.Today.ToString("yyyyMMdd") & "_1000.cap"
    ''' <summary>
    ''' Each JPEG length is kept in record order, so sizes(1) is the size the editor should show for
    ''' the second record.
    ''' </summary>
    Private ReadOnly sizes As New List(Of Integer)

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnetedt_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(dir)
        mydir = dir
        mydrv = ""
        tempdir = dir
        ' The handle opened here is closed in Dispose after the editor is shut.
        hdrawdibDc = DrawDibOpen()
        Dialogs.Reset()
        ' An archive as the monitor records it: date-time, JPEG size, JPEG (stubs/native/capfile.h).
        Using fs As New FileStream(dir & capname, FileMode.Create)
            AddRecord(fs, "2024/01/02 03:04:05", Color.Red)
            AddRecord(fs, "2024/01/02 03:04:06", Color.Lime)
            AddRecord(fs, "2024/01/02 03:04:07", Color.White)
        End Using
    End Sub

    Private Sub AddRecord(ByVal fs As Stream, ByVal stamp As String, ByVal c As Color)
        Dim ms As New MemoryStream
        Using b As New Bitmap(640, 480)
            Graphics.FromImage(b).Clear(c)
            b.Save(ms, ImageFormat.Jpeg)
        End Using
        ' Exactly 19 stamp bytes are written, then the length as 4 bytes from BitConverter,
        ' matching the 19-plus-4 header before each JPEG.
        fs.Write(Encoding.ASCII.GetBytes(stamp), 0, 19)
        fs.Write(BitConverter.GetBytes(CInt(ms.Length)), 0, 4)
        ms.WriteTo(fs)
        sizes.Add(CInt(ms.Length))
    End Sub

    Private Function OpenArchive() As Form6
        Form1.DefInstance.Show()
        Form1.DefInstance.Command1.PerformClick()
        Pump()
        Dim f As Form6 = Form6.DefInstance
        f.Text1(0).Text = dir
        f.Command2.PerformClick()
        ' Pump runs after the selection so the list's selection change is handled before Command3
        ' opens the archive.
        f.List1.SetSelected(0, True)
        Pump()
        f.Command3.PerformClick()
        Return f
    End Function

    Private Function CenterColor(ByVal f As Form6) As Color
        ' JPEG compression shifts colours slightly, so callers test the centre pixel against
        ' ranges such as G > 200 and R < 60 rather than exact values.
        Return CType(f.Image1.Image, Bitmap).GetPixel(f.Image1.Image.Width \ 2, f.Image1.Image.Height \ 2)
    End Function

    <Fact>
    Public Sub BrowseAddDeleteDateSaveAndReopen()
        Dim f As Form6 = OpenArchive()
        Assert.Equal(" 3 件", f.Text6.Text)
        ' One step forward shows record 2, the lime frame, with its size from sizes(1) and its
        ' date.
        f.Command13(1).PerformClick()
        Assert.Equal(Str(sizes(1)), f.Text8.Text)
        Assert.Equal("2024/01/02 03:04:06", f.Text11.Text)
        Assert.True(CenterColor(f).G > 200 AndAlso CenterColor(f).R < 60)

        ' A loaded 320x240 blue picture in the temp bitmap goes in after record 1, then record 1 is deleted.
        f.Command13(0).PerformClick()
        Using b As New Bitmap(320, 240, PixelFormat.Format24bppRgb)
            Graphics.FromImage(b).Clear(Color.Blue)
            b.Save(tempdir & "capeditvbw1.bmp", ImageFormat.Bmp)
        End Using
        f._Command11_1.PerformClick()
        Assert.Equal(" 4 件", f.Text6.Text)
        f.HScroll1.Value = 1
        f.Command7.PerformClick()
        Assert.Equal(" 3 件", f.Text6.Text)
        Assert.True(CenterColor(f).B > 200 AndAlso CenterColor(f).R < 60)

        ' Combo4 boxes 0 to 5 hold the year, month, day, hour, minute and second that Command19
        ' and Command17 put onto the shown record.
        f.Combo4(0).Text = "2023" : f.Combo4(1).Text = "05" : f.Combo4(2).Text = "06"
        f.Combo4(3).Text = "07" : f.Combo4(4).Text = "08" : f.Combo4(5).Text = "09"
        f.Command19.PerformClick()
        f.Command17.PerformClick()
        Assert.Equal("2023/05/06 07:08:09", f.Text11.Text)
        f.Command9.PerformClick()

        ' Reopening reads the file back from disk. Record 1 must keep the new date and blue
        ' picture, while record 2 keeps its original date and size, so the save leaves untouched
        ' records as they were.
        f.Command3.PerformClick()
        Assert.Equal(" 3 件", f.Text6.Text)
        Assert.Equal("2023/05/06 07:08:09", f.Text11.Text)
        Assert.True(CenterColor(f).B > 200 AndAlso CenterColor(f).R < 60)
        f.Command13(1).PerformClick()
        Assert.Equal("2024/01/02 03:04:06", f.Text11.Text)
        Assert.Equal(Str(sizes(1)), f.Text8.Text)
        Assert.Empty(Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub ShownFrameConvertsTo320x240()
        Dim f As Form6 = OpenArchive()
        ' Option2(1) selects 320x240 as the conversion size.
        f.Option2(1).Checked = True
        f.Command16.PerformClick()
        Assert.Equal("320*240", f.Text9.Text)
        Dim hdr As Byte() = File.ReadAllBytes(tempdir & "capeditvbw1.bmp")
        ' BMP header fields are read at offset 18 for width, 22 for height and 2 for file size. At
        ' 320*3 = 960 bytes per row, already a multiple of 4, the expected size is 54 + 230400 =
        ' 230454.
        Assert.Equal(320, BitConverter.ToInt32(hdr, 18))
        Assert.Equal(240, BitConverter.ToInt32(hdr, 22))
        Assert.Equal(54 + 320 * 240 * 3, BitConverter.ToInt32(hdr, 2))
        Assert.True(CenterColor(f).R > 200 AndAlso CenterColor(f).G < 60)
        Assert.Empty(Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub DateIsStampedInTheChosenCorner()
        Dim f As Form6 = OpenArchive()
        ' A copy is taken because the stamp changes Image1's picture, and the copy keeps the
        ' pixels from before.
        Dim before As New Bitmap(f.Image1.Image)
        f.Command19.PerformClick()
        f.Combo5.Text = "右下"
        f.Command18.PerformClick()
        Dim after As Bitmap = CType(f.Image1.Image, Bitmap)
        ' This counts the differing pixels in a 160x30 block whose top-left corner is (x0, y0).
        ' Index i maps to column i Mod 160 and row i \ 160, covering 4800 pixels.
        Dim changed = Function(x0 As Integer, y0 As Integer) Enumerable.Range(0, 160 * 30).Count(Function(i) _
            before.GetPixel(x0 + i Mod 160, y0 + i \ 160) <> after.GetPixel(x0 + i Mod 160, y0 + i \ 160))
        Assert.True(changed(after.Width - 160, after.Height - 30) > 100)
        ' The top-left block must be untouched, so the stamp went only to the chosen corner.
        Assert.Equal(0, changed(0, 0))
        Assert.Empty(Dialogs.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The editor is closed before the drawing handle is released.
        Form6.DefInstance.Command4.PerformClick()
        DrawDibClose(hdrawdibDc)
        Pump(100)
    End Sub
End Class
