
''' <summary>
''' Runs the checks IniFilechk and inidirchk on vbnetctl&lt;n&gt;.ini files written into a fresh
''' temporary folder, which becomes Mydir; Dialogs answers the message boxes and keeps their texts.
''' The asserted pairs show that IniFilechk gives 1 for a good file and 0 otherwise. inidirchk gives
''' 0 for a good file, 1 for a missing file, 2 for a wrong version and 3 for a missing camera
''' folder. Each test writes only the file numbers it uses, so vbnetctl0.ini is never present.
''' </summary>
Public Class ControlFileTests
    Private ReadOnly dir As String

    Public Sub New()
        dir = Path.Combine(Path.GetTempPath(), "vbnetctl_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "cam1"))
        Mydir = dir & Path.DirectorySeparatorChar
        Mydrv = ""
        Dialogs.Reset()
    End Sub

    ' The layout 001's capcpput writes: version, 6 cameras of 10 fields, then crtmode, autchk, save folder.
    Private Sub WriteCtl(ByVal n As Integer, ByVal ver As String, ByVal camdir As String)
        Dim lines As New List(Of String) From {"""" & ver & """"}
        lines.Add("1,0,0,0,10,10,10,10,""" & camdir & """,""cam""")
        For i As Integer = 1 To 5
            lines.Add("0,0,0,0,10,10,10,10,"""",""""")
        Next
        lines.Add("0,1,""" & dir & """")
        File.WriteAllLines(Path.Combine(dir, "vbnetctl" & n & ".ini"), lines)
    End Sub

    <Fact>
    Public Sub GoodFilePassesSilently()
        WriteCtl(2, "VBNETDSP V4.0", Path.Combine(dir, "cam1"))
        Assert.Equal(1, IniFilechk(2))
        Assert.Equal(0, inidirchk(2))
        Assert.Empty(Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub MissingWrongVersionAndMissingFolderAreReported()
        Assert.Equal(0, IniFilechk(0))
        Assert.Equal(1, inidirchk(0))
        WriteCtl(1, "VBNETDSP V3.0", Path.Combine(dir, "cam1"))
        Assert.Equal(0, IniFilechk(1))
        Assert.Equal(2, inidirchk(1))
        WriteCtl(3, "VBNETDSP V4.0", Path.Combine(dir, "gone"))
        Assert.Equal(0, IniFilechk(3))
        Assert.Equal(3, inidirchk(3))
        ' Three failing cases give three texts in call order, so each case is reported once across
        ' its two checks.
        Assert.Equal({"vbnetctl0.iniが見つかりません", "vbnetctl1.iniはVERSIONが違います", "１９号機キャプチャー用デレクトリが有りません"}, Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub EmptyFileIsReportedBroken()
        File.WriteAllText(Path.Combine(dir, "vbnetctl4.ini"), "")
        Assert.Equal(0, IniFilechk(4))
        Assert.Equal({"vbnetctl4.iniが壊れてます"}, Dialogs.Messages)
    End Sub
End Class
