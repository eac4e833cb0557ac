''' <summary>
''' Sits on the top edge of FmMusikLTC, horizontally centred. BlinkBlink makes its background
''' alternate between the PlayBG and PauseBG images for a fixed number of ticks.
''' </summary>
Public Class FmSisaWaktu

    Dim ctr_ As Integer = 0

    Private Sub FmSisaWaktu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Top = FmMusikLTC.Top
        Me.Left = FmMusikLTC.Left + CInt((FmMusikLTC.Width - Me.Width) / 2)
        Me.BackgroundImage = My.Resources.PauseBG
    End Sub

    Friend Sub BlinkBlink()
        ' Resetting the counter restarts a full blink even while the timer is already running.
        ctr_ = 0
        If Not Me.TmrBlinkBlink.Enabled Then Me.TmrBlinkBlink.Start()
    End Sub

    Private Sub TmrBlinkBlink_Tick(sender As Object, e As EventArgs) Handles TmrBlinkBlink.Tick
        ' ctr_ runs 1 to 21, and the odd final value leaves PauseBG showing, matching the image
        ' set on load.
        If ctr_ > 20 Then
            Me.TmrBlinkBlink.Stop()
        Else
            ctr_ += 1
            If ctr_ Mod 2 = 0 Then
                Me.BackgroundImage = My.Resources.PlayBG
            Else
                Me.BackgroundImage = My.Resources.PauseBG
            End If
        End If
    End Sub

End Class
