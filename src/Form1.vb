' Drives an LED device through a native USB library so its color follows the average color of a
' horizontal band of the primary screen. The start button launches a background thread that
' captures the screen each frame and averages sampled pixels between lowbound and upbound. It then
' passes the average to set_leds, which applies color emphasis, a black threshold and per-channel
' calibration gains before calling setld. The UI handlers write the shared fields that the worker
' reads every frame, and a timer turns the worker's frame counter into an FPS label.
Imports System.Threading


Public Class Form1


    ''' <summary>
    ''' Per-channel calibration gains, multiplied into every value sent to the LEDs; the sliders
    ''' hold them times 100, so 1.0 is a slider at 100.
    ''' </summary>
    Public sr As Double = 1.0
    Public sg As Double = 1.0
    Public sb As Double = 1.0
    ''' <summary>
    ''' Exponent used by correct_channel when emphasizing the dominant color.
    ''' </summary>
    Private esp As Double = 1.0
    ''' <summary>
    ''' Luminance on a 0-255 scale below which set_leds sends black.
    ''' </summary>
    Private blackthr As Integer = 0
    
    ''' <summary>
    ''' The worker sleeps maxspeed minus speed milliseconds per frame.
    ''' </summary>
    Private speed As Integer = 0
    Private maxspeed As Integer = 0

    ''' <summary>
    ''' Vertical pixel range sampled by acquire, set by the region radio buttons.
    ''' </summary>
    Private lowbound As Integer
    Private upbound As Integer
    
    ''' <summary>
    ''' frames is incremented by the worker; lastframes is its value at the previous FPS tick.
    ''' </summary>
    Private frames As Integer = 0
    Private lastframes As Integer = 0
    ''' <summary>
    ''' Loop condition of the worker; clearing it ends the loop after the current frame.
    ''' </summary>
    Private run As Boolean = False
    Private t As Thread


    Private Declare Function setld Lib "usbled32.dll" (ByVal r As Integer, ByVal g As Integer, ByVal b As Integer) As Integer
    Private Declare Function opendevice Lib "usbled32.dll" () As Integer
    Private Declare Function closedevice Lib "usbled32.dll" () As Integer


    Private Sub loadsettings()
        sr = My.Settings.rcalib
        sg = My.Settings.gcalib
        sb = My.Settings.bcalib
        esp = My.Settings.expo
        blackthr = My.Settings.thr

        emph.Value = My.Settings.coloremph
        acqspeed.Value = My.Settings.speed
        ' Calling the handler directly fills speed and maxspeed, which would otherwise stay 0
        ' until the slider is moved.
        acqspeed_Scroll(acqspeed, EventArgs.Empty)

        ' The slider position is the stored exponent times 25, so 1.0 becomes 25.
        trackexp.Value = My.Settings.expo * 25
        trackr.Value = 100 * sr
        trackg.Value = 100 * sg
        trackb.Value = 100 * sb
        tblack.Value = blackthr
    End Sub

    Private Sub savesettings()
        My.Settings.rcalib = sr
        My.Settings.gcalib = sg
        My.Settings.bcalib = sb
        My.Settings.expo = esp
        My.Settings.thr = blackthr

        My.Settings.coloremph = emph.Value
        My.Settings.speed = acqspeed.Value
        My.Settings.Save()
    End Sub
    


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If opendevice() > 0 Then
            status.Text = "Connesso"
        Else
            status.Text = "Non Connesso"
        End If

        ' Gives t a thread object so the IsAlive checks work even if capture was never started.
        t = New Thread(AddressOf acquire)

        loadsettings()
       
    End Sub

    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        run = False

        savesettings()
        
        If t.IsAlive Then
            t.Abort()
        End If
        timer_perf.Stop()
        ' Blanks the LEDs so they do not keep the last color after exit.
        setld(0, 0, 0)
        If opendevice() Then
            closedevice()
        End If
    End Sub

    Private Sub trackr_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackr.Scroll

        sr = trackr.Value / 100.0

    End Sub

    Private Sub trackg_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackg.Scroll
        sg = trackg.Value / 100.0

    End Sub

    Private Sub trackb_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackb.Scroll

        sb = trackb.Value / 100.0

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://author-site.example")
    End Sub

    Private Sub acquire()

        Dim sleeptime As Integer


        Do While run
            ' A new full-screen bitmap is captured every frame and disposed after sampling.
            Dim MyBitmap As New Bitmap(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height)
            Dim ScreenGraphics As Graphics = Graphics.FromImage(MyBitmap)
            Try
                ScreenGraphics.CopyFromScreen(0, 0, 0, 0, MyBitmap.Size)
            Catch ex As Exception
                ' On a capture failure the frame is skipped after freeing its resources.
                MsgBox(ex.Message)
                MyBitmap.Dispose()
                ScreenGraphics.Dispose()
                Continue Do
            End Try


            ' One pixel per 32x32 cell is read; a 1920-pixel width gives x from 0 to 1888, which
            ' is 60 columns.
            Dim step_multiplier As Integer = 32
            Dim rr As Integer = 0
            Dim gg As Integer = 0
            Dim bb As Integer = 0
            Dim cnt As Integer = 0

            For x As Integer = 0 To (MyBitmap.Width - step_multiplier) Step step_multiplier

                For y As Integer = lowbound To (upbound - step_multiplier) Step step_multiplier
                    rr += MyBitmap.GetPixel(x, y).R
                    gg += MyBitmap.GetPixel(x, y).G
                    bb += MyBitmap.GetPixel(x, y).B
                    cnt += 1
                Next y
            Next x

            MyBitmap.Dispose()
            ScreenGraphics.Dispose()

            ' cnt is zero when the band spans fewer than 32 rows; the sums then stay zero.
            If cnt > 0 Then
                rr = CInt(rr / cnt)
                gg = CInt(gg / cnt)
                bb = CInt(bb / cnt)
            End If


            ' The worker is not the UI thread, so the status label is updated through BeginInvoke.
            If set_leds(rr, gg, bb) Then
                status.BeginInvoke(Sub() status.Text = "Connesso")
            Else
                status.BeginInvoke(Sub() status.Text = "Non Connesso")
            End If

            frames += 1
            ' A higher acqspeed means a shorter sleep. With a maximum of 501 and a value of 400,
            ' the sleep is 101 ms.
            sleeptime = maxspeed - speed
            If sleeptime > 0 Then
                Thread.Sleep(sleeptime)
            End If

        Loop
        ' Runs once run is cleared, turning the LEDs off.
        setld(0, 0, 0)

    End Sub

    ''' <summary>
    ''' The parameters are untyped, so the arithmetic is late-bound on Object values.
    ''' </summary>
    Private Function set_leds(ByVal r, ByVal g, ByVal b)
        Dim max As Double

        max = Math.Max(r, g)
        max = Math.Max(max, b)

        r = correct_channel(r, max, esp)
        g = correct_channel(g, max, esp)
        b = correct_channel(b, max, esp)

        ' Rec. 709 luma weights estimate perceived brightness for the black threshold.
        If (0.2126 * r + 0.7152 * g + 0.0722 * b) < blackthr Then
            r = 0
            g = 0
            b = 0
        End If


        Try
            ' Gains are applied last; r = 200 with sr = 0.8 sends 160.
            Return setld(r * sr, g * sg, b * sb)
        Catch ex As Exception
            ' If the call throws, black is sent instead.
            r = 0
            g = 0
            b = 0
            Return setld(r * sr, g * sg, b * sb)
        End Try
    End Function

    ' Color correction algorithm
    Private Function correct_channel(ByVal x, ByVal m, ByVal exp)
        ' Blends the scaled channel x*(x/m)^exp with the raw x by emph percent. With x=128, m=255,
        ' exp=2 and emph=50, the result is 0.5*32.2 + 0.5*128 ≈ 80. The strongest channel (x=m) is
        ' unchanged, so weaker channels drop and saturation rises.
        Return (emph.Value / 100) * (255 * (x / m) ^ exp * x / 255) + ((100 - emph.Value) / 100) * x
    End Function

    Private Sub timer_perf_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_perf.Tick
        ' Shows the frames completed since the previous tick.
        Label6.Text = (frames - lastframes).ToString + " FPS"
        lastframes = frames
    End Sub

    Private Sub bavvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bavvia.Click
        If run Then
            ' Stopping only clears run; the worker finishes its current frame on its own.
            run = False
            timer_perf.Stop()
            bavvia.Text = "Avvia"
            testwb.Enabled = Not run
        Else
            ' Waits for a previous worker that may still be finishing, so two workers never drive
            ' the LEDs at once.
            If t.IsAlive Then t.Join()
            run = True
            t = New Thread(AddressOf acquire)
            t.Start()
            ' Stops the white test so the worker has sole control of the LEDs.
            timer_aux.Stop()
            timer_perf.Start()
            bavvia.Text = "Ferma"
            testwb.Enabled = Not run
        End If
    End Sub


    Private Sub testwb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testwb.Click
        If timer_aux.Enabled Then
            timer_aux.Stop()
            testwb.Text = "Prova bianco"
            ' Ending the white test blanks the LEDs.
            setld(0, 0, 0)

        Else
            timer_aux.Start()
            testwb.Text = "Ok"

        End If

    End Sub


    Private Sub timer_aux_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_aux.Tick

        ' Full white scaled by the gains is resent every tick, so the gains can be tuned until the
        ' LEDs look white.
        setld(255 * sr, 255 * sg, 255 * sb)
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Top half of the screen; assigning the Double division to an Integer rounds it.
        upbound = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height / 2
        lowbound = 0
        upbnd.Enabled = False
        lobnd.Enabled = False

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        upbound = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        ' Bottom half of the screen.
        lowbound = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height / 2
        upbnd.Enabled = False
        lobnd.Enabled = False

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        upbnd.Enabled = True
        lobnd.Enabled = True

        ' The bounds are read from the numeric controls only when this option becomes checked.
        upbound = Convert.ToInt32(upbnd.Value)
        lowbound = Convert.ToInt32(lobnd.Value)

    End Sub

    Private Sub trackexp_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackexp.Scroll

        ' Maps the slider to the range 0 to 4; a value of 25 with a Maximum of 100 gives 1.0.
        esp = 4 * trackexp.Value / trackexp.Maximum
    End Sub

    Private Sub tblack_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblack.Scroll
        blackthr = tblack.Value

    End Sub

    Private Sub acqspeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acqspeed.Scroll
        speed = acqspeed.Value
        maxspeed = acqspeed.Maximum

    End Sub
End Class
