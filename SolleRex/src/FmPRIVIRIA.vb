''' <summary>
''' Options page of the admin menu: edits the values of TabelOption in place and writes
''' option.cfg back the way InitTabelOption reads it (two tab-separated columns, rows by
''' position). Most options take effect at the next start. It also opens the version check
''' (FmVersion) and the update download (FormUpdate).
''' </summary>
Public Class FmPRIVIRIA
    ''' <summary>
    ''' Text FormUpdate shows about the update it downloads.
    ''' </summary>
    Friend PEMBAHARUAN As String = ""

    Private Sub FmPRIVIRIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then Bounds = Owner.Bounds

        PanelTombol.Left = 5
        PanelTombol.Top = 5
        PanelTombol.Width = Width - 10

        DGVOption.Left = 5
        DGVOption.Top = PanelTombol.Bottom + 5
        DGVOption.Width = Width - 10
        DGVOption.Height = Height - DGVOption.Top - 5

        DGVOption.DataSource = TabelOption
        ' Only the value column is edited; the names and the row order are the file format.
        DGVOption.Columns(0).ReadOnly = True
        DGVOption.Columns(0).Width = (DGVOption.Width * 30) / 100
        DGVOption.Columns(1).Width = DGVOption.Width - DGVOption.Columns(0).Width - 20
        For i = 0 To DGVOption.Columns.Count - 1
            DGVOption.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub BtnSimpan_Click(sender As Object, e As EventArgs) Handles BtnSimpan.Click
        DGVOption.EndEdit()
        If T2F(PathJaldaLia & "\data\option.cfg", vbTab, TabelOption) Then
            MsgBox("OK. Sebagian pengaturan berlaku setelah program direstart.")
        Else
            MsgBox("Gagal menyimpan option!")
        End If
    End Sub

    Private Sub BtnVersion_Click(sender As Object, e As EventArgs) Handles BtnVersion.Click
        If Not FmVersion.Visible Then
            FmLoadingCekUpdate.Show()
            FmVersion.Show(Me)
        End If
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click
        If Not FormUpdate.Visible Then FormUpdate.Show(Me)
    End Sub

    Private Sub BtnTutup_Click(sender As Object, e As EventArgs) Handles BtnTutup.Click
        Close()
    End Sub
End Class
