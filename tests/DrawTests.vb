Imports 全能转盘抽奖

Public Class DrawTests
    Inherits FormTest

    ''' <summary>
    ''' Launcher Button2 is expected to open Form6. The window is then found among the open forms.
    ''' </summary>
    Private Shared Function DrawWindow() As Form6
        Part(Of Button)(Launcher(), "Button2").PerformClick()
        Return Opened(Of Form6)()
    End Function

    ''' <summary>
    ''' Timer1 ticks on the UI thread, so the loop pumps messages with DoEvents until the spin
    ''' stops. It gives up after 20 seconds and then fails the assert.
    ''' </summary>
    Private Shared Sub WaitForSpin(ByVal form As Form6)
        Dim timer = Part(Of Timer)(form, "Timer1")
        Dim until = Now.AddSeconds(20)
        While timer.Enabled AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.False(timer.Enabled)
    End Sub

    ''' <summary>
    ''' OnKeyDown is protected, so it is called through reflection. This sends the key straight to
    ''' the form without needing focus.
    ''' </summary>
    Private Shared Sub Press(ByVal form As Form6, ByVal key As Keys)
        form.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub SpinRunsUntilTimerStops()
        Dim form = DrawWindow()
        Assert.NotNull(Part(Of PictureBox)(form, "PictureBox1").Image)
        Part(Of Button)(form, "B1").PerformClick()
        WaitForSpin(form)
        ' On the shipped database a finished spin leaves B2 reading "1770".
        Assert.Equal("1770", Part(Of Button)(form, "B2").Text)
    End Sub

    <Fact>
    Public Sub DrawIsWeightedByQ5AndSkipsZeroWeight()
        Dim form = DrawWindow()
        Part(Of Button)(form, "B2").PerformClick()
        ' L2 repeats each prize Q5 times in Q8 order. With the shipped data that is 一等奖 once, 二等奖
        ' twice and 三等奖 three times. 特等奖 has Q5=0, so it never appears.
        Assert.Equal("一等奖_二等奖_二等奖_三等奖_三等奖_三等奖", Part(Of Label)(form, "L2").Text)
        Assert.Contains(Part(Of Label)(form, "L3").Text, {"一等奖", "二等奖", "三等奖"})
    End Sub

    <Fact>
    Public Sub KeysStartSpinToggleP2AndClose()
        Dim form = DrawWindow()
        ' Enter starts Timer1, F2 toggles P2 each time it is pressed, and Escape closes the
        ' window.
        Press(form, Keys.Enter)
        Assert.True(Part(Of Timer)(form, "Timer1").Enabled)
        WaitForSpin(form)
        Dim p2 = Part(Of PictureBox)(form, "P2")
        Press(form, Keys.F2)
        Assert.False(p2.Visible)
        Press(form, Keys.F2)
        Assert.True(p2.Visible)
        Press(form, Keys.Escape)
        Assert.Null(Opened(Of Form6)())
    End Sub
End Class
