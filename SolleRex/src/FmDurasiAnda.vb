''' <summary>
''' Karaoke Anda banner at the top centre of the player: the guest name with the time left or
''' used, or "CHECK-SOUND"; the server poll writes LblInfo.
''' </summary>
Public Class FmDurasiAnda
    Private Sub FmDurasiAnda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Top = FmMusikLTC.Top
        Left = FmMusikLTC.Left + CInt((FmMusikLTC.Width - Width) / 2)
        BackgroundImage = My.Resources.PauseBG
    End Sub
End Class
