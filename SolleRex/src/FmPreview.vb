''' <summary>
''' Pop-up strip at the bottom of the song screen's preview panel. The preview video itself plays
''' in FormLayar.PanelInnerPreview; this form carries its controls: add to playlist, play/pause and
''' the seek bar, the status text and the loading picture.
''' </summary>
Public Class FmPreview
    ''' <summary>
    ''' Screen Y of the preview panel's bottom edge; the strip's bottom stays on it whatever height
    ''' PanelBG2 is given.
    ''' </summary>
    Dim BawahPreview As Integer = 0

    Private Sub FmPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        PBLoading.Image = My.Resources.spin2
        BtnPlayPause.BackgroundImage = My.Resources.tblpause
    End Sub

    ''' <summary>
    ''' Lays the strip over the bottom of FormLayar.PanelPreview, in screen coordinates.
    ''' </summary>
    Friend Sub AturTampilan()
        Dim kotak As Rectangle = FormLayar.PanelPreview.RectangleToScreen(FormLayar.PanelPreview.ClientRectangle)
        Left = kotak.Left
        Width = kotak.Width
        BawahPreview = kotak.Bottom

        PanelBG2.Left = 0
        PanelBG2.Top = 0
        PanelBG2.Width = Width

        LblPreview.Left = 0
        LblPreview.Top = 10
        LblPreview.Width = Width

        BtnAddToPlaylist.Left = 10
        BtnAddToPlaylist.Top = 10
        BtnAddToPlaylist.Width = Width - BtnPlayPause.Width - 30
        BtnPlayPause.Top = BtnAddToPlaylist.Top
        BtnPlayPause.Height = BtnAddToPlaylist.Height
        BtnPlayPause.Left = BtnAddToPlaylist.Right + 10

        PanelSeekBar.Left = 10
        PanelSeekBar.Top = BtnAddToPlaylist.Bottom + 10
        PanelSeekBar.Width = Width - 20

        PBLoading.Top = 10
        PBLoading.Height = BtnAddToPlaylist.Height
        PBLoading.Width = PBLoading.Height
        PBLoading.Left = Width - PBLoading.Width - 10
        PBLoading.BringToFront()

        PanelBG2.Height = PanelSeekBar.Bottom + 10
        Height = PanelBG2.Height
        Top = BawahPreview - Height
    End Sub

    Private Sub PanelBG2_SizeChanged(sender As Object, e As EventArgs) Handles PanelBG2.SizeChanged
        Height = PanelBG2.Height
        If BawahPreview > 0 Then Top = BawahPreview - Height
    End Sub

    ''' <summary>
    ''' Shows the strip over the song screen and fades it in.
    ''' </summary>
    Friend Sub Nongol()
        TimerNgilang.Stop()
        If Not Visible Then Show(FormGrid)
        TimerNongol.Start()
        TmrSeek.Start()
    End Sub

    ''' <summary>
    ''' Fades the strip out and hides it.
    ''' </summary>
    Friend Sub Nutup()
        TimerNongol.Stop()
        TmrSeek.Stop()
        TimerNgilang.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.8 Then
            Opacity += 0.2
        Else
            TimerNongol.Stop()
            Opacity = 0.9
        End If
    End Sub

    Private Sub TimerNgilang_Tick(sender As Object, e As EventArgs) Handles TimerNgilang.Tick
        If Opacity > 0.2 Then
            Opacity -= 0.2
        Else
            TimerNgilang.Stop()
            Opacity = 0
            Hide()
        End If
    End Sub

    Private Sub BtnAddToPlaylist_Click(sender As Object, e As EventArgs) Handles BtnAddToPlaylist.Click
        FormLayar.NambahKuPlayList()
    End Sub

    Private Sub BtnPlayPause_Click(sender As Object, e As EventArgs) Handles BtnPlayPause.Click
        FormLayar.PausePreview()
    End Sub

    ''' <summary>
    ''' A click on the bar seeks the preview to that fraction of its length.
    ''' </summary>
    Private Sub PanelSeekBar_MouseDown(sender As Object, e As MouseEventArgs) Handles PanelSeekBar.MouseDown
        If PanelSeekBar.Width > 0 Then
            FormLayar.PreviewSetTimePos(CSng(e.X / PanelSeekBar.Width))
            PanelSeekBar.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Asks the preview player for its position once a second; the answer arrives in
    ''' FormLayar.preview_pos and the bar is repainted from it.
    ''' </summary>
    Private Sub TmrSeek_Tick(sender As Object, e As EventArgs) Handles TmrSeek.Tick
        If PanelSeekBar.Visible Then
            FormLayar.Req_time_pos()
            PanelSeekBar.Invalidate()
        End If
    End Sub

    Private Sub PanelSeekBar_Paint(sender As Object, e As PaintEventArgs) Handles PanelSeekBar.Paint
        If FormLayar.preview_length > 0 Then
            Dim lebar As Integer = CInt(PanelSeekBar.Width * Math.Min(1, Math.Max(0, FormLayar.preview_pos / FormLayar.preview_length)))
            e.Graphics.FillRectangle(Brushes.SteelBlue, 0, 0, lebar, PanelSeekBar.Height)
        End If
    End Sub
End Class
