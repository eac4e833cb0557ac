''' <summary>
''' Registration notice the player shows when the licence check fails. It only informs: closing
''' it changes nothing, and playback stays stopped until a valid licence passes the check.
''' </summary>
Public Class FmRegistrasi
    ''' <summary>
    ''' True when the notice comes from the song-index check after the first songs were played.
    ''' </summary>
    Friend _Index As Boolean = False

    Private Sub FmRegistrasi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
        If _Index Then
            LblInfo.Text = "JaldaLia belum terdaftar." & vbCrLf & "Versi tanpa lisensi hanya dapat memutar beberapa lagu." & vbCrLf & "Silahkan hubungi reseller Anda untuk mendapatkan lisensi."
        Else
            LblInfo.Text = "JaldaLia belum terdaftar." & vbCrLf & "Silahkan hubungi reseller Anda untuk mendapatkan lisensi."
        End If
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.8 Then
            Opacity += 0.2
        Else
            TimerNongol.Stop()
            Opacity = 1
        End If
    End Sub

    Private Sub BtnTutup_Click(sender As Object, e As EventArgs) Handles BtnTutup.Click
        Close()
    End Sub

    Private Sub FmRegistrasi_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _Index = False
    End Sub
End Class
