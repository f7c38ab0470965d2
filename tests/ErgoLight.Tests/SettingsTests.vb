''' <summary>
''' Checks that the slider and emphasis values saved when Form1 closes come back after a settings
''' reload, and that the next capture uses them: the expected line is the emphasised orange, 200 25
''' 3, with red then halved.
''' </summary>
Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub ValuesSavedOnClosingComeBackOnTheNextStart()
        Dim f = Show()
        Slide(f, f.trackr, 50)
        Slide(f, f.trackexp, 50)
        f.emph.Value = 100
        Slide(f, f.tblack, 10)
        Slide(f, f.acqspeed, 450)
        f.Close()
        Global.ErgoLight.My.MySettings.Default.Reload()

        f = Show()
        Assert.Equal({50, 100, 100, 50, 100, 10, 450},
                     {f.trackr.Value, f.trackg.Value, f.trackb.Value, f.trackexp.Value, f.emph.Value, f.tblack.Value, f.acqspeed.Value})
        Shade(Color.FromArgb(200, 100, 50))
        Assert.Equal("setld 100 25 3", Capture(f).Last())
    End Sub
End Class
