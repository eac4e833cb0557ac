''' <summary>
''' Wait screen while FmVersion reads or downloads versions; FmVersion closes it when its worker
''' finishes.
''' </summary>
Public Class FmLoadingCekUpdate
    Private Sub FmLoadingCekUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PBLoading.Image = My.Resources.spin2
    End Sub
End Class
