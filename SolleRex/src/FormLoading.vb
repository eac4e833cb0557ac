''' <summary>
''' Shows a splash form with an intro video played by an external player embedded in this form's
''' window. The form fades in, and once it is fully visible and more than eight seconds have passed,
''' it calls FormSolleRex.LanjutInit. Nutup fades the form out and closes it, and closing kills the
''' player.
''' </summary>
Public Class FormLoading
    Private ReadOnly VidIntro As New Process
    Private wmulai As DateTime = Now

    Private Sub FormLoading_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Opacity = 0

        VidIntro.StartInfo.FileName = PathPlayer
        VidIntro.StartInfo.UseShellExecute = False
        VidIntro.StartInfo.RedirectStandardInput = True
        VidIntro.StartInfo.RedirectStandardOutput = True
        VidIntro.StartInfo.CreateNoWindow = True
        ' The player draws into this form through its handle, and the aspect uses invariant
        ' culture so 800x450 gives "1.77…" with a dot.
        VidIntro.StartInfo.Arguments = " -nofontconfig -wid " & Handle.ToInt32 & " -osdlevel 0 -slave -really-quiet -fs -aspect " & (Width / Height).ToString(System.Globalization.CultureInfo.InvariantCulture) & " -ao dsound,win32, -volume 100 -vo direct3d """ & PathIntro & """ -af scaletempo=scale=1:speed=tempo -speed 1 -loop 0"
        VidIntro.Start()

        ' Restarting the clock here makes the eight seconds count from the player's launch.
        wmulai = Now
        TimerNongol.Start()

    End Sub

    Private Sub FormLoading_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Kill throws if the player already exited, so errors are ignored.
        Try : VidIntro.Kill() : Catch : End Try
    End Sub
    Friend Sub Nutup()

        TimerNongol.Stop()
        TimerNutup.Start()
    End Sub

    Private Sub TimerNutup_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerNutup.Tick

        ' From 1 in 0.1 steps, it takes about nine ticks to reach 0.1 or below and close.
        If Opacity > 0.1 Then
            Opacity -= 0.1
        Else
            TimerNutup.Stop()
            Close()
        End If
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.9 Then
            Opacity += 0.1
        Else
            ' Snapping to 1 covers the case where repeated 0.1 additions fall just short of 1.
            Opacity = 1
            If Now.Subtract(wmulai).TotalSeconds > 8 Then
                TimerNongol.Stop()
                FormSolleRex.LanjutInit()
            End If
        End If
    End Sub


End Class
