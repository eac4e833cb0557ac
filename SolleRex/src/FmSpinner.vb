''' <summary>
''' A loading overlay that covers another form, fades in, waits for a busy flag to clear, then fades
''' out and closes itself. Load sizes the overlay over FmMusikLTC or FormGrid according to ModeSpin,
''' centres the spinner image and starts TimerNongol. TimerNongol raises opacity until it hands off
''' to TimerLive, which calls Nutup once the flag for the current mode is false, or after 25 seconds
''' outside "PlayVid" mode. Nutup stops both timers and starts TmrNgilang, which fades the form out
''' and closes it. ModeSpin must be set before the form loads, because Load and every TimerLive tick
''' read it.
''' </summary>
Public Class FmSpinner
    Dim WMulai As Date
    Friend ModeSpin As String = "NyariYT"

    Private Sub FmSpinner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        If ModeSpin = "PlayVid" Then
            Bounds = FmMusikLTC.Bounds
            If PlayDorreza Then
                LabelInfo.Text = "...menyiapkan contoh video...mohon ditunggu..."
            Else
                LabelInfo.Text = "...loading..."
            End If
            LabelInfo.Visible = True
        Else
            Bounds = FormGrid.Bounds
            LabelInfo.Visible = False
        End If

        ' Dividing with "/" gives a Double that is rounded into the integer position, so a
        ' 400-wide form and a 64-wide image give a left edge of 168.
        PBLoading.Left = (Width - PBLoading.Width) / 2
        PBLoading.Top = (Height - PBLoading.Height) / 2
        PBLoading.Image = My.Resources.spin2

        LabelInfo.Left = 0
        LabelInfo.Width = Width
        LabelInfo.Top = PBLoading.Bottom + 10
        WMulai = Now
        TimerNongol.Start()
    End Sub
    Private Sub TimerLive_Tick(sender As Object, e As EventArgs) Handles TimerLive.Tick
        If ModeSpin = "PlayVid" Then
            If Not FmMusikLTC.LagiLoadVideo Then
                TimerLive.Stop()
                Nutup()
            Else
                If PlayDorreza Then
                    ' Each tick moves to the next of four texts, so the dots appear to animate;
                    ' any other text restarts the cycle.
                    If LabelInfo.Text = "...menyiapkan contoh video...mohon ditunggu..." Then
                        LabelInfo.Text = "menyiapkan contoh video...mohon ditunggu"
                    ElseIf LabelInfo.Text = "menyiapkan contoh video...mohon ditunggu" Then
                        LabelInfo.Text = ".menyiapkan contoh video...mohon ditunggu."
                    ElseIf LabelInfo.Text = ".menyiapkan contoh video...mohon ditunggu." Then
                        LabelInfo.Text = "..menyiapkan contoh video...mohon ditunggu.."
                    Else
                        LabelInfo.Text = "...menyiapkan contoh video...mohon ditunggu..."
                    End If
                End If
            End If
        Else
            ' Only the non-video modes have this 25-second limit, so the overlay closes even if
            ' the search or load is still running.
            If Now.Subtract(WMulai).TotalSeconds > 25 Then
                TimerLive.Stop()
                Nutup()
                Return
            End If
            If ModeSpin = "NyariYT" Then
                ' Mode values other than these two close only through the timeout above.
                If Not LagiNyariYT Then Nutup()
            ElseIf ModeSpin = "LoadDorreza" Then
                If Not LagiLoadDorreza Then Nutup()
            End If
        End If

    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Starting from 0, each tick adds 0.2, and the tick after the threshold sets full opacity.
        If Opacity < 0.8 Then
            Opacity += 0.2
        Else
            TimerNongol.Stop()
            Opacity = 1
            TimerLive.Start()
        End If
    End Sub

    Friend Sub Nutup()
        ' Nutup may run during the fade-in, and stopping TimerNongol keeps it from raising opacity
        ' while TmrNgilang lowers it.
        TimerNongol.Stop()
        TimerLive.Stop()
        TmrNgilang.Start()
    End Sub

    Private Sub TmrNgilang_Tick(sender As Object, e As EventArgs) Handles TmrNgilang.Tick
        If Opacity > 0.2 Then
            Opacity -= 0.2
        Else
            TmrNgilang.Stop()
            Opacity = 0
            Close()
        End If
    End Sub
End Class
