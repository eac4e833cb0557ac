''' <summary>
''' Circle layout: its one search-mode button opens this pop-up to pick SMART, TITLE or ARTIST
''' search (the TITLE and ARTIST buttons of that layout open the tag menu instead).
''' </summary>
Public Class FmCirclePopUpJdl
    Private Sub FmCirclePopUpJdl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
    End Sub

    Private Sub BtnSmart_Click(sender As Object, e As EventArgs) Handles BtnSmart.Click
        ModeJudul = False
        ModePenyanyi = False
        Close()
        FormGrid.FilterTabelLagu()
    End Sub

    Private Sub BtnTitle_Click(sender As Object, e As EventArgs) Handles BtnTitle.Click
        ModeJudul = True
        ModePenyanyi = False
        Close()
        FormGrid.FilterTabelLagu()
    End Sub

    Private Sub BtnArtist_Click(sender As Object, e As EventArgs) Handles BtnArtist.Click
        ModeJudul = False
        ModePenyanyi = True
        Close()
        FormGrid.FilterTabelLagu()
    End Sub
End Class
