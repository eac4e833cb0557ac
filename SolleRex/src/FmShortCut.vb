''' <summary>
''' Shows a small caption overlay centred on FmMusikLTC that fades in, stays while shortcut actions
''' keep arriving, and then fades out and closes. SetShorcutView records the time of each call and
''' either opens the form owned by FmMusikLTC or restores its opacity, then picks a caption by
''' action number. TimerNongol raises the opacity and hands over to TimerNgilang, which begins
''' fading only once more than 8 seconds have passed since the latest SetShorcutView call.
''' </summary>
Public Class FmShortCut
    
    Dim wBenaken As DateTime

    Private Sub FmShortCut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting fully transparent lets TimerNongol fade the form in from nothing.
        Me.Opacity = 0
        ' Centres over FmMusikLTC, e.g. owner Left 100 and Width 800 with this Width 400 gives
        ' Left 300.
        Me.Left = FmMusikLTC.Left + ((FmMusikLTC.Width - Me.Width) / 2)
        Me.Top = FmMusikLTC.Top + ((FmMusikLTC.Height - Me.Height) / 2)
        Me.PanelUtama.BackgroundImage = My.Resources.PlayBG
        Me.TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Steps of 0.1 per tick until 0.5 is reached, then it settles at 0.6 and the fade-out
        ' timer takes over.
        If Me.Opacity < 0.5 Then
            Me.Opacity = Me.Opacity + 0.1
        Else
            Me.TimerNongol.Stop()
            Me.Opacity = 0.6
            Me.TimerNgilang.Start()
        End If
    End Sub

    Private Sub TimerNgilang_Tick(sender As Object, e As EventArgs) Handles TimerNgilang.Tick
        ' wBenaken is refreshed by every SetShorcutView call, so repeated shortcuts keep pushing
        ' back the fade-out.
        If Now.Subtract(wBenaken).TotalSeconds > 8 Then
            If Me.Opacity > 0.1 Then
                Me.Opacity = Me.Opacity - 0.1
            Else
                Me.TimerNgilang.Stop()
                Me.Opacity = 0
                Me.Close()
            End If
        End If
    End Sub

    Friend Sub SetShorcutView(idx As Integer)
        wBenaken = Now
        ' Restoring 0.6 cancels any partial fade when the overlay is already on screen.
        If Me.Visible Then
            Me.Opacity = 0.6
        Else
            Me.Show(FmMusikLTC)
        End If

        ' An idx outside 1 to 6 leaves Label1 showing its previous text.
        Dim CapCap As String = ""
        If idx = 1 Then 'Volume
            If IsMute Then
                CapCap = "[Mute]"
            Else
                CapCap = "[Volume : " & Volume & "]"
            End If
            Me.Label1.Text = CapCap
        ElseIf idx = 2 Then 'Rew
            Me.Label1.Text = "[◄◄ REWIND ◄◄]"
        ElseIf idx = 3 Then 'Play & Pause
            If PlayerRunning Then
                If PlayerPose Then
                    Me.Label1.Text = "[□ PAUSE □]"
                Else
                    Me.Label1.Text = "[► RESUME ►]"
                End If
            Else
                Me.Label1.Text = "[PLAYLIST EMPTY]"
            End If
        ElseIf idx = 4 Then '(Next)
            Me.Label1.Text = "[►► NEXT ►►]"
        ElseIf idx = 5 Then '(Transpose)
            Me.Label1.Text = "[TRANSPOSE : " & PITCH & "]"
        ElseIf idx = 6 Then '(Vokal)
            ' ChannelTerbalik flips which end of ChannelVal counts as off: 100 when set, -100 when
            ' not, e.g. ChannelVal 100 with the flag clear still shows ON.
            If ChannelTerbalik Then
                If ChannelVal < 100 Then
                    Me.Label1.Text = "[VOKAL : ON]"
                Else
                    Me.Label1.Text = "[VOKAL : OFF]"
                End If
            Else
                If ChannelVal > -100 Then
                    Me.Label1.Text = "[VOKAL : ON]"
                Else
                    Me.Label1.Text = "[VOKAL : OFF]"
                End If
            End If
        End If
    End Sub

End Class
