Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsConnectedWithSavedSettings()
        Dim s = Global.ErgoLight.My.MySettings.Default
        ' Calibrations are stored as fractions and appear on the sliders multiplied by 100, while
        ' the other values appear unchanged.
        s.rcalib = 0.5 : s.gcalib = 0.7 : s.bcalib = 0.9 : s.coloremph = 30 : s.speed = 200 : s.thr = 40

        ' The program's start: My.Application creates the main form.
        Dim app As New Global.ErgoLight.My.MyApplication()
        Dim base = GetType(WindowsFormsApplicationBase)
        base.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        ' The form built by OnCreateMainForm is read back from the non-public MainForm property
        ' and passed to Show, so Dispose closes it like any other form.
        Dim f = Show(DirectCast(base.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), Form1))

        Assert.Equal("Connesso", f.status.Text)
        Assert.Equal({50, 70, 90, 30, 200, 40},
                     {f.trackr.Value, f.trackg.Value, f.trackb.Value, f.emph.Value, f.acqspeed.Value, f.tblack.Value})
    End Sub
End Class
