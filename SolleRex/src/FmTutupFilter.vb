''' <summary>
''' Lays a faint overlay with a centred loading image over FormGrid's song list panel. It starts
''' fully transparent and a timer fades it in only part way.
''' </summary>
Public Class FmTutupFilter

    Private Sub FmTutupFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        ' Covers the song list panel on screen by adding the panel's offset to FormGrid's own
        ' position.
        Me.Left = FormGrid.Left + FormGrid.PanelTabelLagu.Left
        Me.Top = FormGrid.Top + FormGrid.PanelTabelLagu.Top
        Me.Width = FormGrid.PanelTabelLagu.Width
        Me.Height = FormGrid.PanelTabelLagu.Height

        PBMutar.Width = 300
        PBMutar.Height = 300
        ' Centres the 300x300 picture box, so a 700-wide overlay gives Left = (700 - 300) / 2 =
        ' 200.
        PBMutar.Left = CInt((Me.Width - PBMutar.Width) / 2)
        PBMutar.Top = CInt((Me.Height - PBMutar.Height) / 2)
        PBMutar.Image = My.Resources.Loading
        Me.BringToFront()

        TmrNongol.Start()
    End Sub

    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles TmrNongol.Tick

        ' Raises opacity by 0.05 per tick and stops once it reaches 0.3, so the grid beneath stays
        ' visible.
        If Me.Opacity < 0.3 Then
            Me.Opacity += 0.05
        Else
            TmrNongol.Stop()
        End If
    End Sub
End Class
