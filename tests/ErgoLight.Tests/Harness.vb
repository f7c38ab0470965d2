Imports System.IO
Imports System.Reflection
Imports System.Threading

' All tests share one screen, one device log and one settings file.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts each test from known settings with its own device log (the stand-in's
''' USBLED32_LOG), and closes what the test opened.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly Screen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
    Private ReadOnly log As String = Path.GetTempFileName()
    Private ReadOnly opened As New List(Of Form)

    Protected Sub New()
        Environment.SetEnvironmentVariable("USBLED32_LOG", log)
        Dim s = Global.ErgoLight.My.MySettings.Default
        s.rcalib = 1 : s.gcalib = 1 : s.bcalib = 1
        s.expo = 1 : s.coloremph = 0 : s.speed = 501 : s.thr = 0
    End Sub

    ''' <summary>Form1 created and shown as Application.Run shows the main form.</summary>
    Protected Function Show(Optional f As Form1 = Nothing) As Form1
        If f Is Nothing Then f = New Form1()
        opened.Add(f)
        f.Show()
        Pump(200)
        Return f
    End Function

    ''' <summary>A borderless window of one colour over the screen or a part of it.</summary>
    Protected Sub Shade(c As Color, Optional bounds As Rectangle? = Nothing)
        Dim w As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual,
                                .BackColor = c, .TopMost = True, .ShowInTaskbar = False}
        opened.Add(w)
        w.Show()
        w.Bounds = If(bounds, Screen)
        Pump(300)
    End Sub

    ''' <summary>Moves a slider as the user does: its value, then the Scroll handler the form wires to it.</summary>
    Protected Shared Sub Slide(f As Form1, bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(Form1).GetMethod(bar.Name & "_Scroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {bar, EventArgs.Empty})
    End Sub

    Protected Shared Sub Pump(ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    Protected Shared Function WaitFor(done As Func(Of Boolean), ms As Integer) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do Until done() OrElse DateTime.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>What reached the device so far, one "setld R G B" a line.</summary>
    Protected Function Device() As String()
        Return File.ReadAllLines(log)
    End Function

    ''' <summary>Runs the capture ("Avvia", then "Ferma") and returns the lines sent while it ran.</summary>
    Protected Function Capture(f As Form1, Optional ms As Integer = 1000) As String()
        Dim before = Device().Length
        f.bavvia.PerformClick()
        Pump(ms)
        Return Halt(f, before)
    End Function

    ''' <summary>Presses "Ferma": the loop ends with black. Returns the lines sent since line number before.</summary>
    Protected Function Halt(f As Form1, before As Integer) As String()
        f.bavvia.PerformClick()
        Dim worker = DirectCast(GetType(Form1).GetField("t", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Thread)
        Assert.True(worker.Join(3000))
        Dim sent = Device()
        Assert.Equal("setld 0 0 0", sent.Last())
        Return sent.Skip(before).Take(sent.Length - before - 1).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each w In opened.Where(Function(o) Not o.IsDisposed)
            w.Close()
        Next
        Pump(100)
        File.Delete(log)
    End Sub
End Class
