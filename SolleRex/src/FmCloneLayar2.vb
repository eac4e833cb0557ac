''' <summary>
''' Circle layout on two screens: a live copy of the player's screen in the song screen's preview
''' panel, refreshed every second, so the song playing on the other screen is seen here too.
''' </summary>
Public Class FmCloneLayar2
    Dim Gambar As Bitmap

    Private Sub FmCloneLayar2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Bounds = FormLayar.PanelInnerPreview.RectangleToScreen(FormLayar.PanelInnerPreview.ClientRectangle)
        TmrClone.Start()
    End Sub

    Private Sub TmrClone_Tick(sender As Object, e As EventArgs) Handles TmrClone.Tick
        If FmMusikLTC.Width <= 0 Or FmMusikLTC.Height <= 0 Then Exit Sub
        Dim baru As New Bitmap(FmMusikLTC.Width, FmMusikLTC.Height)
        Try
            Using g As Graphics = Graphics.FromImage(baru)
                g.CopyFromScreen(FmMusikLTC.Location, New Point(0, 0), FmMusikLTC.Size)
            End Using
        Catch
            baru.Dispose()
            Exit Sub
        End Try
        BackgroundImage = baru
        If Gambar IsNot Nothing Then Gambar.Dispose()
        Gambar = baru
    End Sub

    Private Sub FmCloneLayar2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TmrClone.Stop()
    End Sub
End Class
