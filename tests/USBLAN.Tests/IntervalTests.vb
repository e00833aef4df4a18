''' <summary>
''' Drives the interval dialog Form5, opened from Form1's Command1, against the captime global.
''' captime holds milliseconds while the box shows whole seconds: 1000 shows as "1", and saving "5"
''' gives 5000. Form1 stays disabled while the dialog is open and is enabled again after Command1
''' saves or Command2 cancels. A refused entry leaves the dialog open and captime unchanged, with
''' one message per refusal.
''' </summary>
Public Class IntervalTests
    Private Shared Function OpenDialog() As Form5
        Form1.DefInstance.Show()
        Form1.DefInstance.Command1.PerformClick()
        Pump()
        Assert.False(Form1.DefInstance.Enabled)
        Return Form5.DefInstance
    End Function

    <Fact>
    Public Sub SetStoresSecondsAsMilliseconds()
        Dialogs.Reset()
        captime = 1000
        Dim dlg As Form5 = OpenDialog()
        Assert.Equal("1", dlg.Text1.Text)
        dlg.Text1.Text = "5"
        dlg.Command1.PerformClick()
        Pump()
        Assert.Equal(5000, captime)
        Assert.True(dlg.IsDisposed)
        Assert.True(Form1.DefInstance.Enabled)
        Assert.Equal("5", OpenDialog().Text1.Text)
        Form5.DefInstance.Command2.PerformClick()
    End Sub

    <Fact>
    Public Sub OutOfRangeIsRefusedAndCancelKeepsValue()
        Dialogs.Reset()
        captime = 3000
        Dim dlg As Form5 = OpenDialog()
        dlg.Text1.Text = "0"
        dlg.Command1.PerformClick()
        dlg.Text1.Text = "61"
        dlg.Command1.PerformClick()
        ' A number too large even for Integer still gets the maximum message rather than an error.
        dlg.Text1.Text = "99999999999"
        dlg.Command1.PerformClick()
        Assert.Equal({"最小間隔は１秒です", "最大間隔は60秒です", "最大間隔は60秒です"}, Dialogs.Messages)
        Assert.False(dlg.IsDisposed)
        Assert.Equal(3000, captime)
        dlg.Command2.PerformClick()
        Pump()
        Assert.Equal(3000, captime)
        Assert.True(Form1.DefInstance.Enabled)
    End Sub
End Class
