''' <summary>
''' A fading overlay laid over FmDatabase that shows a cancel button, a title, an elapsed-time label
''' and an animated "scanning" label. On load it lays out these controls and starts TimerNongol,
''' which fades the form in. Once the fade ends, it starts TimerCron and calls
''' FormSolleRex.HandleCronDB. TimerCron then animates the text and shows the time elapsed since
''' FormSolleRex.wBenakenCron.
''' </summary>
Public Class FmRemoveDuplicateEntry
    Private Sub FmRemoveDuplicateEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.Bounds = FmDatabase.Bounds

        PanelBG.Width = Me.Width
        PanelBG.Left = 0
        ' The panel is half the form's height and centred vertically; a 600-pixel form gives a
        ' 300-pixel panel at Top 150.
        PanelBG.Height = Me.Height / 2
        PanelBG.Top = (Me.Height - PanelBG.Height) / 2

        LblProgres.Width = PanelBG.Width
        LblProgres.Left = 0

        BtnCancel.Left = 2
        BtnCancel.Top = 2
        LblPersen.Top = 2
        LblPersen.Left = PanelBG.Width - LblPersen.Width - 2
        LblPersen.Height = BtnCancel.Height

        LabelJudul.Top = BtnCancel.Top
        LabelJudul.Left = BtnCancel.Right + 5
        LabelJudul.Height = BtnCancel.Height
        LabelJudul.Width = LblPersen.Left - LabelJudul.Left - 5
        LabelJudul.Text = "Remove duplicate entry"

        LblProgres.Top = LabelJudul.Bottom
        LblProgres.Height = PanelBG.Height - LblProgres.Top

        TimerNongol.Start()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.2; once opacity reaches 0.8 it is set to 1 and the fade ends.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
            TimerCron.Start()

            FormSolleRex.HandleCronDB()
        End If
    End Sub


    Private Sub TimerCron_Tick(sender As Object, e As EventArgs) Handles TimerCron.Tick
        ' Any other text, including the initial text, restarts the four-step cycle at "scanning".
        If LblProgres.Text = "scanning" Then
            LblProgres.Text = ".scanning."
        ElseIf LblProgres.Text = ".scanning." Then
            LblProgres.Text = "..scanning.."
        ElseIf LblProgres.Text = "..scanning.." Then
            LblProgres.Text = "...scanning..."
        Else
            LblProgres.Text = "scanning"
        End If

        Dim hh As String
        Dim maran As TimeSpan = Now.Subtract(FormSolleRex.wBenakenCron)
        ' Rounds to whole seconds so the display has no fractions; 75.6 seconds becomes 00:01:16.
        maran = TimeSpan.FromSeconds(CInt(maran.TotalSeconds))
        hh = maran.ToString()
        LblPersen.Text = hh
    End Sub
End Class
