''' <summary>
''' Backdrop of the song screen when the player has a screen of its own (two screens and no
''' Force1Screen). The song-screen layers have see-through backgrounds; on one screen the player
''' shows through them, on two screens this form does, with the song-table background (option row
''' 1). The player fades it in together with itself.
''' </summary>
Public Class FmLayar2
    Private Sub FmLayar2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        Bounds = FormSolleRex.Bounds
        Cursor = KURSOR
        ' A missing or unreadable image leaves the black BackColor.
        If IO.File.Exists(PathBG2) Then
            Try
                Using f As New IO.FileStream(PathBG2, IO.FileMode.Open, IO.FileAccess.Read)
                    BackgroundImage = New Bitmap(Image.FromStream(f))
                End Using
            Catch
            End Try
        End If
    End Sub

    Private Sub FmLayar2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' It stays under the song-screen layers, which are shown before it.
        SendToBack()
    End Sub
End Class
