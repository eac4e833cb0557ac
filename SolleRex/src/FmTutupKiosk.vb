''' <summary>
''' Covers FmKiosk with a centred overlay that holds LabelInfo in its middle, then fades it in
''' quickly.
''' </summary>
Public Class FmTutupKiosk

    Private Sub FmTutupKiosk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.Bounds = FmKiosk.Bounds
        ' Shrinks to 75% of the kiosk height and centres it vertically, so a height of 800 gives
        ' 600 and Top = kiosk Top + 100.
        Me.Height = CInt(Me.Height * 75 / 100)
        Me.Top = CInt(FmKiosk.Top + (FmKiosk.Height - Me.Height) / 2)

        LabelInfo.Left = CInt((Me.Width - LabelInfo.Width) / 2)
        LabelInfo.Top = CInt((Me.Height - LabelInfo.Height) / 2)

        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Steps by 0.2, then snaps to fully opaque once 0.8 is reached.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub
End Class
