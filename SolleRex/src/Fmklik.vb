''' <summary>
''' Licence page of the admin menu. It shows the edition and how to register; it takes no code and
''' writes nothing, so the licence check in the player decides alone.
''' </summary>
Public Class Fmklik
    Private Sub Fmklik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
        LblInfo.Text = "Edisi : " & Rsl & vbCrLf & "Komputer : " & Environment.MachineName & vbCrLf & vbCrLf &
            "Untuk mendapatkan lisensi JaldaLia, silahkan hubungi reseller Anda."
    End Sub

    Private Sub BtnTutup_Click(sender As Object, e As EventArgs) Handles BtnTutup.Click
        Close()
    End Sub
End Class
