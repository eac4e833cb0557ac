''' <summary>
''' Covers FormLock with a matching-position, matching-width overlay, fills it with a top panel and
''' sizes a status label to fit, then fades it in to partial opacity with a timer.
''' </summary>
Public Class FmTeksLock

    Private Sub FmTeksLock_Load(sender As Object, e As EventArgs) Handles Me.Load
        Opacity = 0
        Left = FormLock.Left
        Top = FormLock.Top
        Width = FormLock.Width

        PanelAtas.Left = 0
        PanelAtas.Top = 0
        PanelAtas.Width = Width
        PanelAtas.Height = Height

        LabelStatus.Left = 30
        ' The font size takes 40% of the panel's pixel height as points, so a 50-pixel panel gives
        ' a 20-point font.
        Dim ukur = PanelAtas.Height * 40 / 100
        Dim font1 = New Font(Fontku, CSng(ukur), FontStyle.Regular, GraphicsUnit.Point)
        LabelStatus.Font = font1
        LabelStatus.Top = CInt((PanelAtas.Height - LabelStatus.Height) / 2)
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.1 until opacity is no longer below 0.7, then stops the timer.
        If Opacity < 0.7 Then
            Opacity = Opacity + 0.1
        Else
            TimerNongol.Stop()
        End If
    End Sub

End Class
