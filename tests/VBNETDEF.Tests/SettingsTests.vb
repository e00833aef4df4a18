
' The program builds its folders under the drive root "/:\" (the runtime's only drive "/" as VB6 shows it).
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly dir As String
    Private ReadOnly name As String

    Public Sub New()
        ' Created before every test because Form2 builds its tree there;
        ' MissingDriveRootIsReported moves it aside and puts it back.
        Directory.CreateDirectory("/:")
        dir = IO.Path.Combine(IO.Path.GetTempPath(), "vbnetdef_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' A fresh eight-character base name per test keeps the trees that different tests make
        ' under "/:" apart, and Dispose deletes exactly this one.
        name = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
        mydir = dir & IO.Path.DirectorySeparatorChar
        mydrive = ""
        ' The colour globals are set before each test so that Col, which gives the OLE integer
        ' form, can be compared with them directly.
        defcol = &HC0C0C0 : errcol = &HFF : okcol = &H8000 : chkcol = &HFFFF : norcol = &HFFFFFF : delcol = &HFFC080
        Dialogs.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every form except Form1's default instance is closed, so the next test opens its
        ' settings form from a clean state.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot Form1.DefInstance Then f.Close()
        Next
        If Directory.Exists("/:/" & name) Then Directory.Delete("/:/" & name, True)
        Directory.Delete(dir, True)
    End Sub

    Private Shared Function Col(ByVal c As Control) As Integer
        Return ColorTranslator.ToOle(c.BackColor)
    End Function

    Private Shared Sub ClickOn(ByVal c As Control)
        ' Labels and check boxes have no PerformClick, so the protected OnClick is invoked through
        ' reflection to raise their Click handlers.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Sub Menu(ByVal b As Button)
        Form1.DefInstance.Show()
        b.PerformClick()
        ' Pumping lets the opened form's Load run before the test reads its controls.
        Pump()
    End Sub

    ' Form2 from the menu, with the base folder name typed in and set (設定).
    Private Function NewSetup() As Form2
        Menu(Form1.DefInstance.Command1)
        Dim f As Form2 = Form2.DefInstance
        f.Text1.Text = name
        f.Command1.PerformClick()
        Return f
    End Function

    ' Form2 creates the tree (新規作成) and saves vbnetctl0..4.ini (保存), then closes.
    Private Sub MakeTreeAndFiles()
        Dim f As Form2 = NewSetup()
        f.Command3.PerformClick()
        f.Command6.PerformClick()
        f.Command2.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub CreateTreeThenCheck()
        Dim f As Form2 = NewSetup()
        Assert.False(Form1.DefInstance.Visible)
        Assert.Equal({"/:\", name & "\", "CAP5\", "WK6\"}, {f.Label10.Text, f.Label4.Text, f.Label9.Text, f.Label16(5).Text})
        f.Command3.PerformClick()
        Assert.True(Directory.Exists("/:/" & name & "/CAP5/WK6"))
        ' 30 is consistent with five CAP folders of six WK folders each: path(3, 5) reads back
        ' below as CAP4\WK6.
        Assert.Equal(30, Directory.GetDirectories("/:/" & name, "WK*", SearchOption.AllDirectories).Length)
        Assert.Equal(okcol, Col(f.Label7))
        f.Command7.PerformClick()
        Assert.Equal("指定されたデレクトリは正常です", f.Text5.Text)
        f.Command2.PerformClick()
        Pump()
        Assert.True(Form1.DefInstance.Visible)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTree()
        Dim f As Form2 = NewSetup()
        f.Command3.PerformClick()
        f.Command4.PerformClick()
        Assert.False(Directory.Exists("/:/" & name))
        Assert.Equal("指定されたデレクトリを削除しました", f.Text5.Text)
        Assert.Equal(delcol, Col(f.Label4))
    End Sub

    <Fact>
    Public Sub SaveWritesFiveFilesReadBack()
        MakeTreeAndFiles()
        For u As Integer = 0 To 4
            Assert.True(File.Exists(IO.Path.Combine(dir, "vbnetctl" & u & ".ini")))
        Next
        ' The slot is cleared first, so the values asserted afterwards can only have come from
        ' capcpget reading vbnetctl3.ini.
        path(3, 5) = "" : at_hed(3, 5) = "" : dbgflg(3, 5) = 0
        Assert.True(capcpget(3))
        Assert.Equal("/:\" & name & "\CAP4\WK6\", path(3, 5))
        Assert.Equal("/:\" & name & "\CAP4\", svpath(3))
        Assert.Equal("２４号機", at_hed(3, 5))
        Assert.Equal(1, dbgflg(3, 5))
    End Sub

    <Fact>
    Public Sub IgnoreErrorsCreatesOverExistingTree()
        Dim f As Form2 = NewSetup()
        f.Command3.PerformClick()
        ' Check1 is ticked before the second create over the same tree, so the error that already
        ' exists is not reported and Text5 stays empty.
        ClickOn(f.Check1)
        f.Command3.PerformClick()
        Assert.Equal("", f.Text5.Text)
    End Sub

    <Fact>
    Public Sub MissingDriveRootIsReported()
        Dim away As String = "/:_" & name
        ' The root is moved aside rather than deleted, and Finally moves it back even when an
        ' assertion fails, so later tests still find it.
        Directory.Move("/:", away)
        Try
            Dim f As Form2 = NewSetup()
            f.Command3.PerformClick()
            Assert.StartsWith("指定されたドライブは使用できません", f.Text5.Text)
            Assert.Equal(errcol, Col(f.Label10))
            ' Form2 reports the missing root and does not recreate it.
            Assert.False(Directory.Exists("/:"))
        Finally
            Directory.Move(away, "/:")
        End Try
    End Sub

    <Fact>
    Public Sub Form5SavesEditedFolders()
        ' A file holding only an older version line makes Form5 report it unreadable on load and
        ' start from its own values.
        File.WriteAllText(IO.Path.Combine(dir, "vbnetdsp.ini"), """VBNETDSP V3.0""" & vbCrLf)
        Menu(Form1.DefInstance.Command3)
        Dim f As Form5 = Form5.DefInstance
        Assert.Equal({"VBNETDSP.iniが読み込めせん"}, Dialogs.Messages)
        f.Text1.Text = name
        f.Text3.Text = "CAM"
        f.Command1.PerformClick()
        f.Command6.PerformClick()
        f.Command2.PerformClick()
        Pump()
        ' The saved file is read back with capdirget; svpath(5) and path(5, 2) then hold the base
        ' folder and the third folder named from the "CAM" prefix, CAM3.
        Assert.Equal(-1, capdirget("vbnetdsp.ini"))
        Assert.Equal("/:\" & name & "\", svpath(5))
        Assert.Equal("/:\" & name & "\CAM3\", path(5, 2))
        Menu(Form1.DefInstance.Command3)
        ' Reopening Form5 from the menu shows the values that were just saved.
        Assert.Equal({name, "CAM"}, {Form5.DefInstance.Text1.Text, Form5.DefInstance.Text3.Text})
    End Sub

    <Fact>
    Public Sub Form3SelectsDeletesAndCreatesOneFolder()
        MakeTreeAndFiles()
        Menu(Form1.DefInstance.Command2)
        Dim f As Form3 = Form3.DefInstance
        Assert.Equal({name & "\", "CAP5\", "WK6\"}, {f.Label4.Text, f.Label9.Text, f.Label16(5).Text})
        Assert.Equal("デレクトリの設定は正常でした", f.Text5.Text)
        ' Clicking the base label marks it with chkcol; clicking a WK label then moves the
        ' selection, returns the base label to norcol and enables the delete button.
        ClickOn(f.Label4)
        Assert.Equal(chkcol, Col(f.Label4))
        ClickOn(f.Label16(5))
        Assert.Equal(norcol, Col(f.Label4))
        Assert.True(f.Command7.Enabled)
        f.Command7.PerformClick()
        Assert.False(Directory.Exists("/:/" & name & "/CAP5/WK6"))
        Assert.Equal(delcol, Col(f.Label16(5)))
        ' Selecting the deleted folder again enables Command4, which recreates only that folder.
        ClickOn(f.Label16(5))
        Assert.True(f.Command4.Enabled)
        f.Command4.PerformClick()
        Assert.True(Directory.Exists("/:/" & name & "/CAP5/WK6"))
    End Sub

    <Fact>
    Public Sub Form3SavesEditedNames()
        MakeTreeAndFiles()
        Menu(Form1.DefInstance.Command2)
        Dim f As Form3 = Form3.DefInstance
        f.Text3.Text = "CAM"
        f.Command1.PerformClick()
        f.Command6.PerformClick()
        ' vbnetctl1.ini names CAP2, so path(1, 3) is its fourth folder with the new prefix; dbgflg
        ' is 0 after Form3 saves, where Form2's save gave 1.
        Assert.True(capcpget(1))
        Assert.Equal("/:\" & name & "\CAP2\CAM4\", path(1, 3))
        Assert.Equal(0, dbgflg(1, 3))
    End Sub
End Class
