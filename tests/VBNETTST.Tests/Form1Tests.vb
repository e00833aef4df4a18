
''' <summary>
''' Tests the capture program's main window Form1 through its buttons, using the shared default
''' instance and global state. The constructor makes a temporary folder without a trailing
''' separator, so paths are built with Path.Combine or dir &amp; "/". It also clears recorded
''' dialogs, shows Form1 and clicks Button3, which clears every capstflg entry, so each test starts
''' with all destinations stopped. The capstflg entries are indexed row*6 + column, 30 in all. Tests
''' cover saving and reading vbnettst.ini, starting and stopping destinations, BMP File mode feeding
''' folders, the red lamp for a missing folder, and the file, camera and version windows.
''' </summary>
Public Class Form1Tests
    Private ReadOnly dir As String

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnettst_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dialogs.Reset()
        Form1.DefInstance.Show()
        Pump()
        Form1.DefInstance.Button3.PerformClick()
    End Sub

    ' A 24-bit BMP3 of w*h as the program's BMP File mode expects it (biSizeImage filled in).
    Private Shared Sub WriteBmp(ByVal fnm As String, ByVal w As Integer, ByVal h As Integer)
        ' The image size is w*h*3 with no row padding, which holds only when w*3 is a multiple of
        ' 4. Both 320 (960) and 160 (480) qualify.
        Dim size As Integer = w * h * 3
        Using bw As New BinaryWriter(File.Create(fnm))
            ' The header is "BM" as the little-endian short &H4D42, then file size, reserved and
            ' the data offset 54. A 40-byte info header follows with width, height, 1 plane, 24
            ' bits, no compression, biSizeImage and four zero fields.
            bw.Write(CShort(&H4D42)) : bw.Write(54 + size) : bw.Write(0) : bw.Write(54)
            bw.Write(40) : bw.Write(w) : bw.Write(h) : bw.Write(CShort(1)) : bw.Write(CShort(24))
            bw.Write(0) : bw.Write(size) : bw.Write(0) : bw.Write(0) : bw.Write(0) : bw.Write(0)
            For i As Integer = 0 To size - 1
                ' Filling with i Mod 251 makes the bytes vary, so copies can be checked byte for
                ' byte.
                bw.Write(CByte(i Mod 251))
            Next
        End Using
    End Sub

    Private Shared Function Ole(ByVal c As Color) As Integer
        ' The colour is converted to the OLE integer form so lamp colours can be compared with
        ' RGB(...).
        Return ColorTranslator.ToOle(c)
    End Function

    <Fact>
    Public Sub SavedSettingsComeBackAfterRestartAndOnButton1()
        Dim f As Form1 = Form1.DefInstance
        Dim ini As String = Path.Combine(Application.StartupPath, "vbnettst.ini")
        Try
            f.Text6_0.Text = dir
            f.Command1_0.PerformClick()
            f.Option1_1.Checked = True
            f.HScroll1_0.Value = 5
            f.JPGQUL_4.PerformClick()
            f.Text12.Text = "3000"
            ' Command12 writes the ini, which is read below and deleted in the Finally block so
            ' later tests start without it.
            f.Command12.PerformClick()
            Dim lines As String() = File.ReadAllLines(ini)
            Assert.Equal(68, lines.Length)
            Assert.Equal({"""VBNETTST V4.0""", """" & dir & """", """c:\cap1\w2\"""}, lines.Take(3))
            Assert.Equal({""" 1""", """ 0""", """ 0""", """ 1""", """3000""", """ 0""", """ 5""", """ 10""", """ 50"""}, lines.Skip(31).Take(1).Concat(lines.Skip(60)))
            f.MenuEnd.PerformClick()
            ' The flags are cleared by hand, so a 1 seen after the restart can only have come from
            ' the ini.
            Array.Clear(capstflg, 0, 30)
            ' MenuEnd ended the old instance, so DefInstance hands out a new one that loads the
            ' ini as it shows.
            f = Form1.DefInstance
            f.Show()
            Pump()
            Assert.Equal(dir, f.Text6_0.Text)
            Assert.Equal(1, capstflg(0))
            Assert.False(f.Command1_0.Enabled)
            Assert.True(f.Command2_0.Enabled)
            Assert.True(f.Option1_1.Checked)
            Assert.Equal(1, filemode)
            Assert.Equal(5, bmpangle)
            Assert.Equal(50, qualty)
            Assert.True(f.JPGQUL_4.Checked)
            Assert.Equal("50", f.Label17.Text)
            f.Text12.Text = "9999"
            ' Button1 reloads the saved settings and overwrites the 9999 typed just before.
            f.Button1.PerformClick()
            Assert.Equal("3000", f.Text12.Text)
        Finally
            File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub SendAndStopOneDestinationOfEachRow()
        Dim f As Form1 = Form1.DefInstance
        ' The arrays hold, per row, the start buttons, stop buttons, folder boxes and lamps. Only
        ' column r of row r is tested, so with r = 2 the flag index is 2*6 + 2 = 14.
        Dim st()() As Button = {f.btnary1, f.btnary4, f.btnary5, f.btnary6, f.btnary7}
        Dim ed()() As Button = {f.btnary2, f.btnary8, f.btnary9, f.btnary10, f.btnary11}
        Dim txt()() As TextBox = {f.txtary6, f.txtary7, f.txtary8, f.txtary9, f.txtary10}
        Dim lmp()() As Label = {f.lblary1, f.lblary2, f.lblary3, f.lblary4, f.lblary5}
        For r As Integer = 0 To 4
            st(r)(r).PerformClick()
            Assert.Equal(1, capstflg(r * 6 + r))
            ' Starting stores the patheset form of the folder text in capsnddir and locks the box.
            Assert.Equal(patheset(txt(r)(r).Text), capsnddir(r * 6 + r))
            Assert.False(st(r)(r).Enabled)
            Assert.True(ed(r)(r).Enabled)
            Assert.True(txt(r)(r).ReadOnly)
            Assert.Equal(RGB(0, 200, 200), Ole(lmp(r)(r).BackColor))
            ed(r)(r).PerformClick()
            Assert.Equal(0, capstflg(r * 6 + r))
            Assert.True(st(r)(r).Enabled)
            Assert.False(txt(r)(r).ReadOnly)
            Assert.Equal(RGB(220, 220, 220), Ole(lmp(r)(r).BackColor))
        Next
        f.Button2.PerformClick()
        ' Button2 starts all 30 destinations, so the flags sum to 30, and Button3 brings the sum
        ' back to 0.
        Assert.Equal(30, capstflg.Sum())
        f.Button3.PerformClick()
        Assert.Equal(0, capstflg.Sum())
    End Sub

    <Fact>
    Public Sub BmpFileModeFeedsTwoFoldersInTurn()
        Dim f As Form1 = Form1.DefInstance
        For Each d As String In {"d1", "d2"}
            Directory.CreateDirectory(Path.Combine(dir, d))
        Next
        WriteBmp(Path.Combine(dir, "cap0.bmp"), 320, 240)
        WriteBmp(Path.Combine(dir, "cap1.bmp"), 320, 240)
        ' The source cap0.bmp and cap1.bmp are in dir, which has no trailing separator, so one is
        ' added.
        mydir = dir & "/"
        f.Text6_0.Text = Path.Combine(dir, "d1")
        f.Text6_1.Text = Path.Combine(dir, "d2")
        f.Command1_0.PerformClick()
        f.Command1_1.PerformClick()
        f.Option1_1.Checked = True
        f.Text12.Text = "1000"
        f.Command13.PerformClick()
        ' With a 1000 ms interval, after 1.5 s only d2 must hold cap0.bmp. After another second
        ' both folders must.
        Pump(1500)
        Assert.True(File.Exists(Path.Combine(dir, "d2", "cap0.bmp")))
        Assert.False(File.Exists(Path.Combine(dir, "d1", "cap0.bmp")))
        Pump(1000)
        f.Command3.PerformClick()
        For Each d As String In {"d1", "d2"}
            Assert.Equal(File.ReadAllBytes(Path.Combine(dir, "cap0.bmp")), File.ReadAllBytes(Path.Combine(dir, d, "cap0.bmp")))
            Dim ctl As Byte() = File.ReadAllBytes(Path.Combine(dir, d, "cap.ctl"))
            ' Each folder gets a 48-byte cap.ctl whose first two shorts must be 7 and 257, plus a
            ' CAPDIR folder.
            Assert.Equal(48, ctl.Length)
            Assert.Equal(7, BitConverter.ToInt16(ctl, 0))
            Assert.Equal(257, BitConverter.ToInt16(ctl, 2))
            Assert.True(Directory.Exists(Path.Combine(dir, d, "CAPDIR")))
        Next
        Assert.True(f.Command13.Enabled)
        Assert.Equal(RGB(0, 200, 200), Ole(f.Label1_0.BackColor))
    End Sub

    <Fact>
    Public Sub MissingDestinationFolderTurnsItsLampRed()
        Dim f As Form1 = Form1.DefInstance
        ' The "gone" folder is never created, so after the first ticks this destination's lamp
        ' must turn red with the folder error text.
        f.Text6_2.Text = Path.Combine(dir, "gone")
        f.Command1_2.PerformClick()
        f.Option1_1.Checked = True
        f.Text12.Text = "1000"
        f.Command13.PerformClick()
        Pump(1400)
        Assert.Equal(RGB(255, 0, 0), Ole(f.Label1_2.BackColor))
        Assert.Equal("送信先ﾃﾞﾚｸﾄﾘ異常", f.Text11.Text)
        f.Command3.PerformClick()
    End Sub

    <Fact>
    Public Sub FileWindowStoresALoadedBmpAsFile1()
        Dim src As String = Path.Combine(dir, "in.bmp")
        WriteBmp(src, 160, 120)
        mydir = dir & "/"
        Form1.DefInstance.Command20.PerformClick()
        Dim w As Form4 = Form4.DefInstance
        Assert.True(w.Visible)
        w.Text1.Text = src
        w.Command2.PerformClick()
        ' A 160x120 picture is 160*120*3 = 57600 bytes of RGB data.
        Assert.Equal(" 160* 120" & vbCrLf & " 57600 Byte RGB", w.Label1_2.Text)
        w.Command3_0.PerformClick()
        ' Storing as File1 copies the loaded BMP unchanged to cap0.bmp in mydir.
        Assert.Equal(File.ReadAllBytes(src), File.ReadAllBytes(Path.Combine(dir, "cap0.bmp")))
        Assert.Equal("File1 160* 120" & vbCrLf & " 57600 Byte RGB", w.Label1_0.Text)
        w.Command4.PerformClick()
        Assert.True(w.IsDisposed)
    End Sub

    <Fact>
    Public Sub CameraWindowOpensAndCloses()
        Form1.DefInstance.Command19.PerformClick()
        Dim w As Form3 = Form3.DefInstance
        Assert.True(w.Visible)
        w.Command4.PerformClick()
        Assert.True(w.IsDisposed)
    End Sub

    <Fact>
    Public Sub VersionMenuShowsTheVersion()
        Form1.DefInstance.VERSIONMENU.PerformClick()
        Pump()
        Assert.Equal({"VBNETTST V4.0"}, Dialogs.Messages)
    End Sub
End Class
