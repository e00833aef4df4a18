
''' <summary>
''' Tests the archive editor Form6 by clicking its buttons against a fresh temporary folder per
''' test. The constructor points the shared globals mydir and tempdir at that folder and clears the
''' recorded dialog messages, so tests share no files or messages. WriteArchive writes a .cap file
''' of date, size and JPEG records. OpenArchive lists and opens that file, and CloseEditor leaves
''' the editor by its close button, which hands control back to Form1. Order matters: OpenArchive
''' sets hdrawdibDc before the editor opens, and date and folder boxes are filled before Command2
''' lists files. Each test ends by closing the editor so the next one finds Form1 shown again.
''' </summary>
Public Class EditorTests
    Private ReadOnly dir As String

    ' What the start sets before Form1 runs.
    Public Sub New()
        ' The trailing separator is required because file names are appended by plain
        ' concatenation, as in dir & "cap1" or dir & "CAPSAV0_...".
        dir = Path.Combine(Path.GetTempPath(), "vbnetedt_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(dir)
        mydir = dir
        mydrv = ""
        tempdir = dir
        ' Without this reset, messages left from an earlier test would break checks such as
        ' Assert.Empty(Dialogs.Messages) and Messages.Single().
        Dialogs.Reset()
    End Sub

    ' Form1 → Form6, as the menu button does.
    Private Shared Function OpenEditor() As Form6
        Form1.DefInstance.Show()
        ' The click hides Form1 and shows Form6; Pump runs before the instance is read, as after
        ' every window switch in these tests.
        Form1.DefInstance.Command1.PerformClick()
        Pump()
        Return Form6.DefInstance
    End Function

    ' A .cap archive in the native stand-in's format: per record a 19-character date, the JPEG size, the JPEG
    ' (of a plain red, green, blue picture; three bytes that are no JPEG when frames is False).
    Private Sub WriteArchive(ByVal frames As Boolean, ByVal ParamArray dates() As String)
        ' The file name carries the date 2025/03/01, which is the one day OpenArchive lists. Each
        ' record is laid out as 19 ASCII date bytes, a 4-byte little-endian Int32 length, then
        ' that many JPEG bytes. The colour table has three entries, so passing more than three
        ' dates with frames True throws at the Clear call.
        Using w As New BinaryWriter(File.Create(dir & "CAPSAV0_20250301_0300.cap"))
            For i As Integer = 0 To dates.Length - 1
                Dim jpg As Byte() = {1, 2, 3}
                If frames Then
                    Using b As New Bitmap(640, 480), g As Graphics = Graphics.FromImage(b), m As New MemoryStream()
                        g.Clear({Color.Red, Color.Green, Color.Blue}(i))
                        b.Save(m, Imaging.ImageFormat.Jpeg)
                        jpg = m.ToArray()
                    End Using
                End If
                ' GetBytes writes exactly as many bytes as the string has characters, with no
                ' length prefix. Every date must therefore be 19 characters, as "2025/03/01
                ' 03:00:01" is, or the records that follow are misread.
                w.Write(System.Text.Encoding.ASCII.GetBytes(dates(i)))
                ' BinaryWriter writes an Integer as 4 little-endian bytes. When frames is False
                ' this is 3, for the bytes {1, 2, 3}.
                w.Write(jpg.Length)
                w.Write(jpg)
            Next
        End Using
    End Sub

    ' Lists the archive of unit 1 on 2025/03/01 and opens it.
    Private Function OpenArchive() As Form6
        ' The handle is opened before the editor so it exists when the first frame is drawn.
        hdrawdibDc = DrawDibOpen()
        Dim f As Form6 = OpenEditor()
        f.Text1(0).Text = dir
        ' The from-day and to-day are both 01, so only the file written by WriteArchive falls in
        ' range.
        f.Combo1.Text = "2025" : f.Combo2.Text = "03" : f.Combo3(0).Text = "01" : f.Combo3(1).Text = "01"
        f.Command2.PerformClick()
        f.List1.SelectedIndex = 0
        f.Command3.PerformClick()
        Return f
    End Function

    Private Shared Sub CloseEditor()
        Form6.DefInstance.Command4.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub LoadSetsDefaultsAndCloseShowsMenu()
        ' From-day defaults to 01 and to-day to today, with one entry per day of the current
        ' month. In February 2024, for example, that gives 29 items.
        selno = 0
        Dim f As Form6 = OpenEditor()
        Assert.False(Form1.DefInstance.Visible)
        Assert.True(f.Visible)
        Assert.Equal(Now.ToString("yyyy"), f.Combo1.Text)
        Assert.Equal(Now.ToString("MM"), f.Combo2.Text)
        Assert.Equal("01", f.Combo3(0).Text)
        Assert.Equal(Now.ToString("dd"), f.Combo3(1).Text)
        Assert.Equal(Date.DaysInMonth(Now.Year, Now.Month), f.Combo3(1).Items.Count)
        Assert.Equal("右下", f.Combo5.Text)
        Assert.Equal("00", f.Combo4(5).Text)
        Assert.Equal("１号機", f.Text2.Text)
        Assert.True(f.Option2(0).Checked)
        ' Before an archive is opened, only the selection frame accepts input.
        Assert.True(f.Frame1.Enabled)
        Assert.False(f.Frame6.Enabled)
        CloseEditor()
        Assert.True(f.IsDisposed)
        Assert.True(Form1.DefInstance.Visible)
    End Sub

    <Fact>
    Public Sub ListsArchivesOfUnitAndAggregateFolder()
        Directory.CreateDirectory(dir & "cap1")
        ' The 2500-byte file must list as 2 KB and the 1000-byte file as 1 KB. The 0309 file lies
        ' outside days 01 to 05 and must not appear.
        File.WriteAllBytes(dir & "cap1/CAPSAV0_20250301_0305.cap", New Byte(2499) {})
        File.WriteAllBytes(dir & "cap1/CAPSAV0_20250303_1000.cap", New Byte(999) {})
        File.WriteAllBytes(dir & "cap1/CAPSAV0_20250309_1000.cap", New Byte(999) {})
        ' CAPLIB3 is written before CAPLIB0, yet it must list second, so the list is expected in
        ' name order rather than creation order.
        File.WriteAllBytes(dir & "CAPLIB3_20250302.CAP", New Byte(9) {})
        File.WriteAllBytes(dir & "CAPLIB0_20250302.CAP", New Byte(9) {})
        Dim f As Form6 = OpenEditor()
        f.Text1(0).Text = dir & "cap1"
        f.Text1(5).Text = dir
        f.Combo1.Text = "2025" : f.Combo2.Text = "03" : f.Combo3(0).Text = "01" : f.Combo3(1).Text = "05"
        f.Command2.PerformClick()
        Assert.Equal({"  1 CAPSAV0_20250301_0305.cap       2 KB", "  2 CAPSAV0_20250303_1000.cap       1 KB"}, f.List1.Items.Cast(Of String)())
        Assert.Equal(" 2 件", f.Text3.Text)
        ' The aggregate choice starts a new list, numbered from 1 as well.
        f.Option1(5).Checked = True
        Assert.Equal("集計用", f.Text2.Text)
        ' Switching to the aggregate option empties the list until Command2 is clicked again.
        Assert.Equal(0, f.List1.Items.Count)
        f.Command2.PerformClick()
        Assert.Equal({"  1 CAPLIB0_20250302.CAP       0 KB", "  2 CAPLIB3_20250302.CAP       0 KB"}, f.List1.Items.Cast(Of String)())
        Assert.Empty(Dialogs.Messages)
        ' A reversed day range is refused.
        f.Combo3(0).Text = "06"
        f.Command2.PerformClick()
        Assert.Contains("日付の範囲が間違っています", Dialogs.Messages.Single())
        CloseEditor()
    End Sub

    <Fact>
    Public Sub DeleteAndAddAfterShowTheRecordAtTheNewPosition()
        WriteArchive(True, "2025/03/01 03:00:01", "2025/03/01 03:00:02", "2025/03/01 03:00:03")
        Dim f As Form6 = OpenArchive()
        Assert.Equal(" 3 件", f.Text6.Text)
        ' Two forward steps move from record 1 to record 3, the last one.
        f.Command13(1).PerformClick()
        f.Command13(1).PerformClick()
        Assert.Equal("2025/03/01 03:00:03", f.Text11.Text)
        ' Deleting the last record shows its predecessor: position 2, with the second date.
        f.Command7.PerformClick()
        Assert.Equal(2, f.HScroll1.Value)
        Assert.Equal(" 2", f.Text7.Text)
        Assert.Equal("2025/03/01 03:00:02", f.Text11.Text)
        ' The shown frame (record 2) goes in after record 2 as record 3, which is then shown.
        f.Command11(1).PerformClick()
        Assert.Equal(" 3 件", f.Text6.Text)
        Assert.Equal(" 3", f.Text7.Text)
        ' Only a change of date is checked for the inserted record, not a specific value.
        Assert.NotEqual("2025/03/01 03:00:02", f.Text11.Text)
        Assert.Empty(Dialogs.Messages)
        f.Command14.PerformClick()
        CloseEditor()
    End Sub

    <Fact>
    Public Sub FailedFirstFrameReturnsToSelection()
        ' The three bytes are no JPEG, so opening must fail on the first frame.
        WriteArchive(False, "2025/03/01 03:00:01")
        Dim f As Form6 = OpenArchive()
        ' The failure leaves no picture, keeps the selection frame usable and keeps the browse
        ' frame Frame7 locked.
        Assert.Null(f.Image1.Image)
        Assert.True(f.Frame1.Enabled)
        Assert.False(f.Frame7.Enabled)
        CloseEditor()
    End Sub

    <Fact>
    Public Sub ImageClickTogglesPreview()
        WriteArchive(True, "2025/03/01 03:00:01")
        Dim f As Form6 = OpenArchive()
        ' OnClick is protected on Control and a picture box has no PerformClick, so the Click
        ' event is raised through reflection.
        Dim click As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        click.Invoke(f.Image1, {EventArgs.Empty})
        Assert.True(Form8.DefInstance.Visible)
        ' Assert.Same checks reference identity: the preview shows the editor's own Image object,
        ' not a copy.
        Assert.Same(f.Image1.Image, Form8.DefInstance.Picture1.Image)
        click.Invoke(f.Image1, {EventArgs.Empty})
        Assert.False(Form8.DefInstance.Visible)
        ' Closing the editor while the preview shows its frame hides the preview as well.
        click.Invoke(f.Image1, {EventArgs.Empty})
        CloseEditor()
        Assert.False(Form8.DefInstance.Visible)
    End Sub

    <Fact>
    Public Sub FoldersAreSavedAndReadBackAtStart()
        Dim f As Form6 = OpenEditor()
        For i As Integer = 0 To 5
            ' Each of the six folder boxes gets a distinct path ending in a backslash, so every
            ' value can be told apart when read back.
            f.Text1(i).Text = dir & "unit" & i & "\"
        Next
        f.Command8.PerformClick()
        Assert.Equal({"vbnetedt.iniを保存しますか"}, Dialogs.Messages)
        CloseEditor()
        ' Reading the ini again fills the globals: box 3 must come back in capjdir(3) and box 5 in
        ' capldir.
        Call inifilefet()
        Assert.Equal(dir & "unit3\", capjdir(3))
        Assert.Equal(dir & "unit5\", capldir)
        ' A new editor fills its boxes from those globals, so box 4 shows the saved path.
        Assert.Equal(dir & "unit4\", OpenEditor().Text1(4).Text)
        CloseEditor()
    End Sub

    <Fact>
    Public Sub ColourWindowAppliesColourAndEnablesEditor()
        Dim f As Form6 = OpenEditor()
        f.Command10.PerformClick()
        Pump()
        ' While the colour window is open, the editor is disabled.
        Assert.False(f.Enabled)
        Dim w As Form7 = Form7.DefInstance
        Assert.True(w.Visible)
        ' Answers the colour dialog with red as soon as it opens.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If d.Visible AndAlso d IsNot w AndAlso d IsNot f AndAlso d IsNot Form1.DefInstance Then
                                       t.Stop()
                                       w.ColorDialog1.Color = Color.Red
                                       d.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        w.Command1.PerformClick()
        ' The chosen colour is kept as an OLE colour integer, with formcolsw set to 1. Both the
        ' form and its frames must take it on.
        Assert.Equal(ColorTranslator.ToOle(Color.Red), formcol)
        Assert.Equal(1, formcolsw)
        Assert.Equal(Color.Red.ToArgb(), f.BackColor.ToArgb())
        Assert.Equal(Color.Red.ToArgb(), f.Frame1.BackColor.ToArgb())
        Assert.False(f.Option3.Checked)
        ' Closing the colour window enables the editor again.
        w.Command4.PerformClick()
        Pump()
        Assert.True(f.Enabled)
        CloseEditor()
    End Sub

    <Fact>
    Public Sub VersionWindowShowsUnregistered()
        ' With regstflg at 0, the version window must show the unregistered text.
        regstflg = 0
        Dim f As Form6 = OpenEditor()
        f.MENUVER.PerformClick()
        Pump()
        Assert.False(f.Enabled)
        Assert.Contains("未登録", Form9.DefInstance.Label2.Text)
        Form9.DefInstance.Command1.PerformClick()
        Pump()
        Assert.True(f.Enabled)
        CloseEditor()
    End Sub
End Class
