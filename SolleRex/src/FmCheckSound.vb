''' <summary>
''' Client-mode sound-check banner on the player's top strip. The room is open for the sound check
''' only, so playback stays usable under it.
''' </summary>
Public Class FmCheckSound
    Private Sub FmCheckSound_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        ' Top strip of the player it is shown over, 9% of its height.
        Left = FmMusikLTC.Left
        Top = FmMusikLTC.Top
        Width = FmMusikLTC.Width
        Height = FmMusikLTC.Height * 9 / 100
        LblInfo.Font = New Font(Fontku, CSng(Height * 40 / 100), FontStyle.Regular, GraphicsUnit.Pixel)
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.7 Then
            Opacity += 0.1
        Else
            TimerNongol.Stop()
        End If
    End Sub
End Class
