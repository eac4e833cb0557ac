''' <summary>
''' Help card for the on-screen keyboard, opened and closed by the help button of the top bar
''' (SetHelpKibod). A click anywhere on it closes it.
''' </summary>
Public Class FormRefKeyboard
    Private Sub FormRefKeyboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centred on the song screen that opened it.
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
        LblReferensi.Text = "KEYBOARD" & vbCrLf & vbCrLf &
            "A - Z, 0 - 9 : menambah huruf ke kotak pencarian" & vbCrLf &
            "←  : menghapus huruf terakhir" & vbCrLf &
            "spasi : menambah spasi" & vbCrLf &
            "...  : ganti keyboard huruf / angka" & vbCrLf &
            "CLR : mengosongkan kotak pencarian" & vbCrLf & vbCrLf &
            "SMART : awal judul dulu, lalu pencarian yang lebih luas" & vbCrLf &
            "TITLE : mencari judul" & vbCrLf &
            "ARTIST : mencari penyanyi"
    End Sub

    Private Sub LblReferensi_Click(sender As Object, e As EventArgs) Handles LblReferensi.Click
        Close()
    End Sub
End Class
