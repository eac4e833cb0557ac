' Shows a score: on load it draws a random score, maps it to one of six bands, shows that band's
' line from score.txt and plays the band's numbered video in an external player drawn into this
' form, closing at once if score.txt is missing. TimerNongol fades this form and FmScoreMask in,
' then TimerScore rolls random numbers, settles on the drawn score and blinks the message. The
' form closes after fifteen seconds, when the player exits, or on a click. Closing stops the
' player and closes the overlay.
Imports System.Text.RegularExpressions
Imports System.IO
Public Class FmScore
    Dim PathScore As String
    Dim WithEvents VidIntro As Process
    Private HndlPreview As Integer

    Dim scorena As Integer = 6
    Dim wMulai As DateTime
    Dim HasilSkor As String = "100"
    Dim AR As String = ""


    Private Sub FmScore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        FmScoreMask.Opacity = 0

        ' Passed to the player through -wid so the video draws inside this form.
        HndlPreview = Me.Handle
        VidIntro = New Process
        VidIntro.StartInfo.FileName = PathPlayer
        VidIntro.StartInfo.UseShellExecute = False
        VidIntro.StartInfo.RedirectStandardInput = True
        VidIntro.StartInfo.RedirectStandardOutput = True
        VidIntro.StartInfo.CreateNoWindow = True
        VidIntro.EnableRaisingEvents = True

        FmScoreMask.lblSkor.Visible = False
        FmScoreMask.lblInfoSkor.Visible = False
        Me.Bounds = FmMusikLTC.Bounds
        FmScoreMask.Show(Me)
        FmScoreMask.Bounds = Me.Bounds
        FmScoreMask.lblSkor.Top = 50
        FmScoreMask.lblSkor.Left = (Me.Width - FmScoreMask.lblSkor.Width) / 2
        FmScoreMask.lblInfoSkor.Left = 10
        ' Aspect ratio for -aspect, formatted with the invariant culture so the decimal separator
        ' is always a dot, e.g. 1920 by 1080 gives 1.777...
        AR = (Me.Width / Me.Height).ToString(System.Globalization.CultureInfo.InvariantCulture)
        FmScoreMask.lblInfoSkor.Width = Me.Width - 20
        FmScoreMask.lblInfoSkor.Top = Me.Height - FmScoreMask.lblInfoSkor.Height - 20

        PathScore = Application.StartupPath + "\JaldaLia\tools\Score\"
        Dim PathSkor As String = PathScore & "score.txt"
        If File.Exists(PathSkor) = True Then
            Dim gen As New Random(DateTime.Now.Millisecond)
            ' Next excludes its upper bound, so the score is 0 to 99; the "000" format pads it,
            ' e.g. 7 becomes "007".
            Dim SkorNow As Integer = gen.Next(0, 100)
            HasilSkor = SkorNow.ToString("000")

            If SkorNow > 80 Then
                scorena = 6
            ElseIf SkorNow > 60 Then
                scorena = 5
            ElseIf SkorNow > 40 Then
                scorena = 4
            ElseIf SkorNow > 20 Then
                scorena = 3
            ElseIf SkorNow > 10 Then
                scorena = 2
            Else
                scorena = 1
            End If

            Dim isiscore = ""

            ' A failed read leaves the text empty, so no message is shown but the video still
            ' plays.
            Try
                isiscore = File.ReadAllText(PathSkor)
            Catch

            End Try

            Dim DataSkor() As String = Regex.Split(isiscore, Environment.NewLine)
            ' At least six lines are needed so that index scorena - 1, which is at most 5, exists.
            If DataSkor.Length > 5 Then
                FmScoreMask.lblInfoSkor.Text = DataSkor(scorena - 1)
            End If

            Try
                VidIntro.Kill()
            Catch

            End Try
            Dim PathVidNya As String = PathScore & scorena.ToString & ".mp4"
            sedangPlaySkor = True
            VidIntro.StartInfo.Arguments = " -nofontconfig -wid " & HndlPreview & " -osdlevel 0 -slave -really-quiet -fs -aspect " & AR & " -ao dsound,win32, -volume 100 -vo direct3d " & Chr(34) & PathVidNya & Chr(34) & " -af scaletempo=scale=1:speed=tempo -speed 1"
            VidIntro.Start()

            TimerNongol.Start()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub FmScore_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        SedangTampilScore = False

        If VidIntro IsNot Nothing Then
            Try
                VidIntro.Kill()
            Catch

            End Try
            VidIntro.Dispose()
        End If

        FmScoreMask.Close()
    End Sub

    Private Sub FmScore_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()

    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.1, so starting from 0 this takes about nine ticks; then both forms snap
        ' to fully opaque and the score display starts.
        If Me.Opacity < 0.9 Then
            Me.Opacity = Me.Opacity + 0.1
            If FmScoreMask.Opacity < 0.9 Then
                FmScoreMask.Opacity = FmScoreMask.Opacity + 0.1
            End If
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
            FmScoreMask.Opacity = 1

            wMulai = Now
            FmScoreMask.lblSkor.Visible = True
            TimerScore.Start()
        End If

    End Sub
    Dim sedangPlaySkor As Boolean = True
    Private Sub TimerScore_Tick(sender As Object, e As EventArgs) Handles TimerScore.Tick
        If sedangPlaySkor = True Then
            ' Seconds since the fade-in finished: under 5 shows a fresh random number each tick, 5
            ' up to 15 holds the final score and toggles the message each tick so it blinks, and
            ' past 15 closes the form.
            Dim DurasiPlaySkor As Double = Now.Subtract(wMulai).TotalSeconds

            If DurasiPlaySkor > 15 Then
                TimerScore.Stop()

                Me.Close()
            ElseIf DurasiPlaySkor < 5 Then
                Dim gen As New Random(DateTime.Now.Millisecond)
                Dim SkorNow As Integer = gen.Next(0, 100)
                FmScoreMask.lblSkor.Text = SkorNow.ToString("000")
            Else
                FmScoreMask.lblSkor.Text = HasilSkor

                FmScoreMask.lblInfoSkor.Visible = Not FmScoreMask.lblInfoSkor.Visible
            End If
        Else
            ' The player has stopped, so the form closes whatever the elapsed time.
            TimerScore.Stop()

            Me.Close()
        End If
    End Sub

    Private Sub VidIntro_Exited(sender As Object, e As EventArgs) Handles VidIntro.Exited
        sedangPlaySkor = False
    End Sub

    Private Sub VidIntro_ErrorDataReceived(sender As Object, e As DataReceivedEventArgs) Handles VidIntro.ErrorDataReceived
        sedangPlaySkor = False
    End Sub
End Class
