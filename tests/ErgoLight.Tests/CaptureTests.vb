''' <summary>The capture loop and the colour path from the screen to the device.</summary>
Public Class CaptureTests
    Inherits FormTest

    ''' <summary>
    ''' Its three channels all differ, so the order of numbers in a "setld R G B" line shows which
    ''' screen channel went where.
    ''' </summary>
    Private Shared ReadOnly Orange As Color = Color.FromArgb(200, 100, 50)

    <Fact>
    Public Sub AvviaSendsTheScreenColourInRgbOrderAndFermaStopsWithBlack()
        Dim f = Show()
        Shade(Orange)

        f.bavvia.PerformClick()
        Assert.Equal("Ferma", f.bavvia.Text)
        Assert.False(f.testwb.Enabled)
        Pump(1500)
        Assert.NotEqual("0 FPS", f.Label6.Text)
        ' With before at 0, Halt returns every line logged in this test except the closing black
        ' line, which it checks itself.
        Dim sent = Halt(f, 0)

        Assert.Equal("setld 200 100 50", sent.Last())
        Assert.Equal("Avvia", f.bavvia.Text)
        Assert.True(f.testwb.Enabled)
    End Sub

    <Fact>
    Public Sub BandFollowsTheChosenHalfOrTheManualMargins()
        Dim f = Show()
        Shade(Color.FromArgb(10, 200, 30), New Rectangle(0, 0, Screen.Width, 64))
        Shade(Color.FromArgb(50, 100, 200), New Rectangle(0, 64, Screen.Width, Screen.Height - 64))

        ' The whole lower colour comes back, so this half samples only rows from 64 down.
        f.RadioButton2.Checked = True
        Assert.Equal("setld 50 100 200", Capture(f).Last())

        ' Rows 32 and 64: one of each colour.
        f.lobnd.Value = 32
        f.upbnd.Value = 96
        f.RadioButton3.Checked = True
        Assert.True(f.upbnd.Enabled AndAlso f.lobnd.Enabled)
        ' Averaging the two colours channel by channel gives (10+50)/2 = 30, (200+100)/2 = 150 and
        ' (30+200)/2 = 115.
        Assert.Equal("setld 30 150 115", Capture(f).Last())
    End Sub

    <Fact>
    Public Sub ColumnsSpanTheWholeWidth()
        Dim f = Show()
        Shade(Color.Black)
        ' The last of the 32 px columns lies in this strip at the right edge.
        Shade(Color.FromArgb(240, 160, 80), New Rectangle(Screen.Width - 32, 0, 32, Screen.Height))
        ' Only the last column is lit, so each channel is divided by the column count; for
        ' example, 1920 px gives 60 columns and "setld 4 2 1".
        Dim columns = Screen.Width \ 32

        Assert.Equal($"setld {240 \ columns} {160 \ columns} {80 \ columns}", Capture(f).Last())
    End Sub

    <Fact>
    Public Sub BalanceSlidersScaleEachChannel()
        Dim f = Show()
        Shade(Orange)
        Slide(f, f.trackr, 50)
        Slide(f, f.trackg, 20)

        ' Slider values act as percentages: red 200 at 50 gives 100, green 100 at 20 gives 20, and
        ' blue stays at 50.
        Assert.Equal("setld 100 20 50", Capture(f).Last())
    End Sub

    <Fact>
    Public Sub WhiteTestRepeatsBalancedWhiteUntilPressedAgainOrCaptureStarts()
        Dim f = Show()
        Slide(f, f.trackg, 50)
        Slide(f, f.trackb, 20)

        f.testwb.PerformClick()
        Pump(400)
        ' White 255 scaled by 50 and 20 percent gives 128 and 51, and three or more such lines in
        ' 400 ms show that it repeats.
        Assert.True(Device().Count(Function(l) l = "setld 255 128 51") >= 3)
        f.testwb.PerformClick()
        Assert.Equal("setld 0 0 0", Device().Last())
        Assert.Equal("Prova bianco", f.testwb.Text)

        f.testwb.PerformClick()
        ' Starting capture while the white test runs must stop the white test's timer.
        Capture(f, 200)
        Assert.False(f.timer_aux.Enabled)
    End Sub

    <Fact>
    Public Sub EmphasisKeepsTheStrongestChannelAndPushesTheOthersDown()
        Dim f = Show()
        Shade(Orange)
        f.emph.Value = 100
        Slide(f, f.trackexp, 50)
        ' Response 2: 100 * (100/200)^2 = 25 and 50 * (50/200)^2 = 3.
        Assert.Equal("setld 200 25 3", Capture(f).Last())

        f.emph.Value = 0
        Assert.Equal("setld 200 100 50", Capture(f).Last())
    End Sub

    <Fact>
    Public Sub ColourUnderTheBlackThresholdIsSentAsBlack()
        Dim f = Show()
        Shade(Orange)
        ' The luma of (200, 100, 50) is 117.65.
        Slide(f, f.tblack, 118)
        Dim sent = Capture(f)
        Assert.NotEmpty(sent)
        Assert.All(sent, Sub(l) Assert.Equal("setld 0 0 0", l))

        Slide(f, f.tblack, 117)
        Assert.Equal("setld 200 100 50", Capture(f).Last())
    End Sub

    <Fact>
    Public Sub BlackScreenSendsBlackWithoutError()
        Dim f = Show()
        Shade(Color.Black)
        Dim sent = Capture(f)

        Assert.True(sent.Length > 1)
        Assert.All(sent, Sub(l) Assert.Equal("setld 0 0 0", l))
        ' The status still reading "Connesso" shows that the all-black frames raised no error in
        ' the loop.
        Assert.Equal("Connesso", f.status.Text)
    End Sub

    <Fact>
    Public Sub LowAcquisitionSpeedSleepsBetweenFrames()
        Dim f = Show()
        ' The lower bound of 1 still requires that at least one frame is sent.
        Slide(f, f.acqspeed, 1)
        ' 500 ms between frames: at most 5 frames in 2 s, however fast the machine.
        Assert.InRange(Capture(f, 2000).Length, 1, 5)
    End Sub
End Class
