''' <summary>
''' Song database screen: shows TabelJaldaLia in DGVData through DVView, filters it, saves it to
''' PathTabelJaldaLia, and opens the maintenance forms, which take their Bounds from this form.
''' </summary>
Public Class FmDatabase
    Friend DVView As DataView

    Private Sub FmDatabase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Covers the form that opened it (FmAdmin or the main form).
        If Me.Owner IsNot Nothing Then Me.Bounds = Me.Owner.Bounds

        PanelTombol.Left = 5
        PanelTombol.Top = 5
        PanelTombol.Width = Me.Width - 10

        TBFilter.Top = PanelTombol.Bottom + 5
        TBFilter.Left = LblFilter.Right + 5
        LblFilter.Top = TBFilter.Top + 3
        LblFilter.Left = 5
        TBFilter.Width = (Me.Width * 40) / 100

        CBProses.Top = TBFilter.Top
        CBProses.Left = TBFilter.Right + 20
        TBNilai.Top = TBFilter.Top
        TBNilai.Left = CBProses.Right + 5
        BtnProses.Top = TBFilter.Top - 2
        BtnProses.Left = TBNilai.Right + 5

        LblJumlah.Left = 5
        LblJumlah.Top = Me.Height - LblJumlah.Height - 5

        DGVData.Left = 5
        DGVData.Top = TBFilter.Bottom + 5
        DGVData.Width = Me.Width - 10
        DGVData.Height = LblJumlah.Top - DGVData.Top - 5

        TBFilter.Text = ""
        RefreshTabel()
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the current TabelJaldaLia, which the maintenance forms may have
    ''' replaced by a new table, newest entries first.
    ''' </summary>
    Friend Sub RefreshTabel()
        DVView = New DataView(TabelJaldaLia)
        DVView.Sort = "TglUpdate Desc"
        DGVData.DataSource = DVView
        FilterData()
    End Sub

    ''' <summary>
    ''' Shows only the rows whose title, artist or path contains the filter text.
    ''' </summary>
    Friend Sub FilterData()
        If DVView Is Nothing Then Exit Sub
        Dim teks As String = TBFilter.Text.Trim
        If teks.Length = 0 Then
            DVView.RowFilter = ""
        Else
            Dim kata As String = SafeFilter(teks)
            Dim kolom As DataColumnCollection = DVView.Table.Columns
            DVView.RowFilter = "[" & kolom(0).ColumnName & "] LIKE '%" & kata & "%' OR [" & kolom(1).ColumnName & "] LIKE '%" & kata & "%' OR [" & kolom(4).ColumnName & "] LIKE '%" & kata & "%'"
        End If
        LblJumlah.Text = DVView.Count.ToString & " / " & TabelJaldaLia.Rows.Count.ToString & " lagu"
    End Sub

    Private Sub TBFilter_TextChanged(sender As Object, e As EventArgs) Handles TBFilter.TextChanged
        FilterData()
    End Sub

    Private Sub BtnSimpan_Click(sender As Object, e As EventArgs) Handles BtnSimpan.Click
        If T2F(PathTabelJaldaLia, vbTab, TabelJaldaLia) Then
            MsgBox("Database tersimpan.")
        Else
            MsgBox("Gagal menyimpan database!")
        End If
    End Sub

    Private Sub BtnRemoveMissing_Click(sender As Object, e As EventArgs) Handles BtnRemoveMissing.Click
        If Not FmRemoveMissingFIle.Visible Then FmRemoveMissingFIle.Show(Me)
    End Sub

    Private Sub BtnRemoveDuplicate_Click(sender As Object, e As EventArgs) Handles BtnRemoveDuplicate.Click
        ' The button stays marked while the cron runs. BGWHandleCronDB_RunWorkerCompleted sets it
        ' back to black.
        If Not FmRemoveDuplicateEntry.Visible Then
            BtnRemoveDuplicate.BackColor = Color.DarkRed
            FmRemoveDuplicateEntry.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Runs the chosen FormSeleksi action on the selected rows. The text box gives the new value
    ''' for the SET actions.
    ''' </summary>
    Private Sub BtnProses_Click(sender As Object, e As EventArgs) Handles BtnProses.Click
        If CBProses.Text.Length = 0 Or DGVData.SelectedRows.Count = 0 Then Exit Sub
        If FormSeleksi.Visible Then Exit Sub
        FormSeleksi.NamaProses = CBProses.Text
        FormSeleksi.ValueTitle = TBNilai.Text
        FormSeleksi.ValueArtist = TBNilai.Text
        FormSeleksi.ValueFlag = TBNilai.Text
        FormSeleksi.ValueTag = TBNilai.Text
        FormSeleksi.Show(Me)
    End Sub

    Private Sub BtnScramble_Click(sender As Object, e As EventArgs) Handles BtnScramble.Click
        ' One selected row protects one file; more rows go through FmMultiScramble.
        If DGVData.SelectedRows.Count = 1 Then
            If Not FormScramble.Visible Then
                FormScramble.PathFileScramble = DGVData.SelectedRows(0).Cells(4).Value.ToString
                FormScramble.Show(Me)
            End If
        ElseIf DGVData.SelectedRows.Count > 1 Then
            If Not FmMultiScramble.Visible Then FmMultiScramble.Show(Me)
        End If
    End Sub

    Private Sub BtnRegenJlhHuruf_Click(sender As Object, e As EventArgs) Handles BtnRegenJlhHuruf.Click
        If Not FmRegenJlhHuruf.Visible Then FmRegenJlhHuruf.Show(Me)
    End Sub

    Private Sub BtnKategori_Click(sender As Object, e As EventArgs) Handles BtnKategori.Click
        If Not FmAturKategori.Visible Then FmAturKategori.Show(Me)
    End Sub

    Private Sub BtnArtistList_Click(sender As Object, e As EventArgs) Handles BtnArtistList.Click
        If Not FmArtistList.Visible Then FmArtistList.Show(Me)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub FmDatabase_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The song screen is rebuilt from the edited table, as after a cron run.
        TakeUrut1000()
        If FormGrid.Visible Then FormGrid.FilterTabelLagu()
    End Sub
End Class
