' Keeps an editable list of artists (ID, alias, country, sex) in a grid, loaded from and saved to
' a tab-separated file under the application folder. Two BackgroundWorkers fill the list from rows
' of TabelJaldaLia, using its second column as the ID and alias and its third as the country. Each
' worker adds rows to a separate table rather than to the one shown, and its completion handler
' puts that table back into the grid. Close/STOP, Save and the sync buttons are enabled and
' disabled so that only one run of each worker happens at a time.
Imports System.IO

Public Class FmArtistList
    Dim lagiproses As Boolean = False
    Dim DtArtistBaru As DataTable
    ''' <summary>
    ''' Row filter for TabelJaldaLia built by the sync button; empty means every row is read.
    ''' </summary>
    Dim tFilter As String = ""
    ''' <summary>
    ''' Set by BtnClose while a sync runs; the worker checks it after each row and stops the loop.
    ''' </summary>
    Dim diCancel As Boolean = False
    Dim dtCopy As DataTable
    ''' <summary>
    ''' Builds the four-column default table, replaces it with the file contents if the file exists,
    ''' then lays the controls out relative to the form size.
    ''' </summary>
    Private Sub FmArtistList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Bounds = FmDatabase.Bounds
        DtArtistBaru = New DataTable
        DtArtistBaru.Columns.Add("ID")
        DtArtistBaru.Columns.Add("NamaAsli")
        DtArtistBaru.Columns.Add("Negara")
        DtArtistBaru.Columns.Add("Sex")
        Dim strPath As String = Application.StartupPath & "\JaldaLia\data\daftar_artist.dt"
        If System.IO.File.Exists(strPath) Then DtArtistBaru = F2T(strPath, vbTab)
        DGVArtist.Left = 20
        DGVArtist.Width = Me.Width * 65 / 100
        DGVArtist.Top = 10
        DGVArtist.Height = Me.Height - DGVArtist.Top - 20
        DGVArtist.DataSource = DtArtistBaru
        ' Columns 0 to 3 are indexed directly, so a loaded file must give at least four columns.
        DGVArtist.Columns(3).Width = 40
        DGVArtist.Columns(2).Width = 140
        DGVArtist.Columns(0).Width = 200
        ' The fixed widths take 380 pixels, so with a form 1000 wide the grid is 650 and this
        ' column gets 250.
        DGVArtist.Columns(1).Width = DGVArtist.Width - 400
        BtnClose.Top = DGVArtist.Top
        PanelControl.Top = BtnClose.Bottom + 10
        PanelControl.Height = Me.Height - PanelControl.Top - 10
        PanelControl.Left = DGVArtist.Right + 10
        PanelControl.Width = Me.Width - PanelControl.Left - 10
        BtnSync.Left = 5
        BtnSync.Width = PanelControl.Width - 10
        BtnClose.Width = PanelControl.Width
        BtnClose.Left = PanelControl.Left
        TBSet.Width = PanelControl.Width - TBSet.Left - 5
        ' Both combo boxes need at least one item, or setting index 0 throws.
        CMBBahasa.SelectedIndex = 0
        CMBJK.SelectedIndex = 0
        LblSync.Text = "Menyesuaikan nama artis dengan bahasa di data saya : " + CStr(DtArtistBaru.Rows.Count)
    End Sub
    Private Sub FmArtistList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDoubleClick
        Close()
    End Sub

    ''' <summary>
    ''' Starts the sync worker. The bounds of the date filter are exclusive and use a sortable text
    ''' format.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnSync.Click
        If Not BGWSynnc.IsBusy Then
            ' The grid and panel stay disabled while the worker adds rows to a copy of
            ' DtArtistBaru, so the user cannot edit the list meanwhile.
            DGVArtist.Enabled = False
            PanelControl.Enabled = False
            lagiproses = True
            If CBSemua.Checked Then
                tFilter = ""
            Else
                tFilter = "TglUpdate > '" & DtpDari.Value.ToString("yyyy-MM-dd HH:mm:ss") & "' AND TglUpdate < '" & DtpSd.Value.ToString("yyyy-MM-dd HH:mm:ss") & "'"
            End If
            diCancel = False
            BtnClose.Text = "STOP"
            BtnSync.Enabled = False
            BtnSave.Enabled = False
            ' Clearing happens on the bound table before copying, so the copy starts empty and
            ' ends holding only rows taken from TabelJaldaLia.
            If CBHapusDtSebelumnya.Checked Then DtArtistBaru.Rows.Clear()
            DtArtistBaru = DtArtistBaru.Copy
            BGWSynnc.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Total rows to process, shown as the denominator of the progress label.
    ''' </summary>
    Dim jlhBaris As Integer = 0
    ''' <summary>
    ''' Runs on the worker thread and walks either the filtered rows or all rows; any TabelJaldaLia
    ''' row whose ID is not yet in the copy is added.
    ''' </summary>
    Private Sub BGWSynnc_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWSynnc.DoWork
        If tFilter.Length > 1 Then
            Dim dr() As DataRow
            dr = TabelJaldaLia.Select(tFilter)
            jlhBaris = dr.Length
            For a As Integer = 0 To dr.Length - 1
                Try
                    ' LIKE without wildcards matches the whole ID, and DataTable comparisons
                    ' ignore case by default, so IDs that differ only in case count as duplicates.
                    If DtArtistBaru.Select("ID LIKE '" + SafeFilter(dr(a).Item(1).ToString) + "'").Length > 0 Then
                    Else
                        Dim b As DataRow = DtArtistBaru.NewRow
                        b.Item(0) = dr(a).Item(1).ToString
                        b.Item(1) = dr(a).Item(1).ToString
                        b.Item(2) = dr(a).Item(2).ToString
                        ' New rows use the same text for ID and alias and default the sex to "M";
                        ' users correct these later with the edit buttons.
                        b.Item(3) = "M"
                        DtArtistBaru.Rows.Add(b)
                    End If
                Catch

                End Try
                ' Reports the zero-based row index, not a percentage. A row that throws is skipped
                ' silently but still counted.
                BGWSynnc.ReportProgress(a)
                If diCancel Then Exit For
            Next
        Else
            jlhBaris = TabelJaldaLia.Rows.Count
            For a As Integer = 0 To TabelJaldaLia.Rows.Count - 1
                Try
                    If DtArtistBaru.Select("ID LIKE '" + SafeFilter(TabelJaldaLia(a).Item(1).ToString) + "'").Length > 0 Then
                    Else
                        Dim b As DataRow = DtArtistBaru.NewRow
                        b.Item(0) = TabelJaldaLia(a).Item(1).ToString
                        b.Item(1) = TabelJaldaLia(a).Item(1).ToString
                        b.Item(2) = TabelJaldaLia(a).Item(2).ToString
                        b.Item(3) = "M"
                        DtArtistBaru.Rows.Add(b)
                    End If
                Catch

                End Try
                BGWSynnc.ReportProgress(a)
                If diCancel Then Exit For
            Next
        End If
    End Sub
    Private Sub BGWSynnc_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWSynnc.ProgressChanged
        ' For 50 rows the label runs from "Sync : 0/50" to "Sync : 49/50".
        LblSync.Text = "Sync : " & e.ProgressPercentage.ToString & "/" & CStr(jlhBaris)
    End Sub
    Private Sub BGWSynnc_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWSynnc.RunWorkerCompleted
        DGVArtist.Enabled = True
        PanelControl.Enabled = True
        BtnSave.Enabled = True
        BtnSync.Enabled = True
        ' The worker filled a copy; its rows go back into the table the grid is bound to, so the
        ' grid keeps its columns.
        Dim terikat As DataTable = DGVArtist.DataSource
        ' Clear then Merge replaces the grid's rows with the copy's rows. Because the table has no
        ' primary key, Merge adds rows and does not match them to existing ones.
        terikat.Clear()
        terikat.Merge(DtArtistBaru)
        DtArtistBaru = terikat
        DGVArtist.DataSource = DtArtistBaru
        DGVArtist.Refresh()
        ' Saves even after STOP, so a cancelled run writes the rows gathered so far.
        T2F(Application.StartupPath & "\JaldaLia\data\daftar_artist.dt", vbTab, DtArtistBaru)
        LblLastSave.Text = "Terakhir disimpan : " + Now.ToString("yyyy-MM-dd HH:mm:ss")
        lagiproses = False
        BtnClose.Text = "CLOSE"
        BtnClose.Enabled = True
        LblSync.Text = "Menyesuaikan nama artis dengan bahasa di data saya : " + CStr(DtArtistBaru.Rows.Count)
    End Sub

    Private Sub TimerBuatDataBaru_Tick(sender As Object, e As EventArgs) Handles TimerBuatDataBaru.Tick

    End Sub

    ''' <summary>
    ''' The same button closes the form or, while it reads "STOP", asks the sync loop to end.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        If BtnClose.Text.Equals("CLOSE") Then
            Close()
        Else
            diCancel = True
            BtnClose.Text = "CLOSE"
            ' Stays disabled until the worker's completion handler re-enables it, so the form
            ' cannot close mid-run.
            BtnClose.Enabled = False
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        T2F(Application.StartupPath & "\JaldaLia\data\daftar_artist.dt", vbTab, DtArtistBaru)
        LblLastSave.Text = "Terakhir disimpan : " + Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Writes the trimmed text into every selected cell, whatever column it is in.
    ''' </summary>
    Private Sub BtnSetSelection_Click(sender As Object, e As EventArgs) Handles BtnSetSelection.Click
        Dim s As String = TBSet.Text.Trim
        If s.Length > 0 Then
            For a As Integer = 0 To DGVArtist.SelectedCells.Count - 1
                DGVArtist.SelectedCells(a).Value = s
            Next
        Else
            MsgBox("Isikan teks pengganti")
            TBSet.Focus()
            TBSet.Select()
        End If
    End Sub
    ''' <summary>
    ''' Working table for BGWTambahDariDB; the worker fills it and its completion handler copies it
    ''' into the grid.
    ''' </summary>
    Dim dtDtTambah As DataTable
    ''' <summary>
    ''' Adds every missing TabelJaldaLia artist while keeping the current rows.
    ''' </summary>
    Private Sub BtnTambahDariDB_Click(sender As Object, e As EventArgs) Handles BtnTambahDariDB.Click
        If Not BGWTambahDariDB.IsBusy Then
            dtDtTambah = New DataTable
            dtDtTambah = DtArtistBaru.Copy
            BtnTambahDariDB.Enabled = False
            BtnSave.Enabled = False
            BGWTambahDariDB.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the sync worker, this one always reads all rows and cannot be stopped.
    ''' </summary>
    Private Sub BGWTambahDariDB_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWTambahDariDB.DoWork
        For a As Integer = 0 To TabelJaldaLia.Rows.Count - 1
            Try
                If dtDtTambah.Select("ID LIKE '" + SafeFilter(TabelJaldaLia(a).Item(1).ToString) + "'").Length > 0 Then
                Else
                    Dim b As DataRow = dtDtTambah.NewRow
                    b.Item(0) = TabelJaldaLia(a).Item(1).ToString
                    b.Item(1) = TabelJaldaLia(a).Item(1).ToString
                    b.Item(2) = TabelJaldaLia(a).Item(2).ToString
                    b.Item(3) = "M"
                    dtDtTambah.Rows.Add(b)
                End If
            Catch

            End Try
            BGWTambahDariDB.ReportProgress(a)
        Next
        ' Writes the file on the worker thread before the grid is rebound.
        T2F(Application.StartupPath & "\JaldaLia\data\daftar_artist.dt", vbTab, dtDtTambah)
    End Sub

    Private Sub BGWTambahDariDB_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWTambahDariDB.RunWorkerCompleted
        ' A fresh copy is bound, so later grid edits do not reach dtDtTambah.
        DtArtistBaru = dtDtTambah.Copy
        DGVArtist.DataSource = DtArtistBaru
        DGVArtist.Refresh()
        BtnSave.Enabled = True
        BtnDBBaru.Enabled = True
        BtnTambahDariDB.Enabled = True
        LblLastSave.Text = "Terakhir disimpan : " + Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub BGWTambahDariDB_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWTambahDariDB.ProgressChanged
        ' The denominator is Count minus 1, so for 100 rows the last report reads "Proses :
        ' 99/99".
        LblTambahDariDB.Text = "Proses : " & e.ProgressPercentage.ToString & "/" & CStr(TabelJaldaLia.Rows.Count - 1)
    End Sub

    Private Sub BtnHapusTerpilih_Click(sender As Object, e As EventArgs) Handles BtnHapusTerpilih.Click
        If DGVArtist.SelectedCells.Count > 1 Then
            MsgBox("Pilih satu cell saja untuk dihapus barisnya")
        Else
            If DGVArtist.SelectedCells.Count <= 0 Then
                MsgBox("Pilih salah satu cell untuk dihapus barisnya")
            Else
                ' The result of IndeksDGV is used as a grid row index.
                Dim xa As Integer = IndeksDGV(DGVArtist)
                ' The row is found through the grid row's bound item, so removal still hits the
                ' right DataRow when the grid is sorted.
                DtArtistBaru.Rows.Remove(CType(DGVArtist.Rows(xa).DataBoundItem, DataRowView).Row)
            End If
        End If
    End Sub

    Private Sub BtntambahBaru_Click(sender As Object, e As EventArgs) Handles BtntambahBaru.Click
        Dim s As String = TBInisialBaru.Text.Trim
        If s.Length <= 0 Then
            MsgBox("Isikan Nama Penyayi")
            TBInisialBaru.Select()
            Exit Sub
        End If
        ' Checks for duplicate IDs with the same whole-value LIKE match used by the workers.
        Dim sr() As DataRow = DtArtistBaru.Select("ID LIKE '" + SafeFilter(s) + "'")
        If sr.Length > 0 Then
            MsgBox("ID Artis sudah terdaftar : " + sr(0).Item(0).ToString + " Alias : " + sr(0).Item(1).ToString)
            TBInisialBaru.Select()
            Exit Sub
        End If

        If TBNamaBaru.TextLength <= 0 Then
            MsgBox("Isikan Alias Penyayi")
            TBNamaBaru.Select()
            Exit Sub
        End If
        If CMBBahasa.SelectedIndex < 0 Then
            MsgBox("Pilih bahasa/negara")
            CMBBahasa.Select()
            Exit Sub
        End If
        If CMBJK.SelectedIndex < 0 Then
            MsgBox("Pilih jenis kelamin")
            CMBJK.Select()
            Exit Sub
        End If
        Dim r As DataRow = DtArtistBaru.NewRow
        r.Item(0) = s
        r.Item(1) = TBNamaBaru.Text
        r.Item(2) = CMBBahasa.SelectedItem.ToString
        r.Item(3) = CMBJK.SelectedItem.ToString
        ' Inserting at position 0 puts the new artist at the top of an unsorted grid.
        DtArtistBaru.Rows.InsertAt(r, 0)
    End Sub

    Private Sub CMBBahasa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMBBahasa.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clone copies only the columns, so this rebuilds the list from TabelJaldaLia alone and drops
    ''' all existing rows and edits.
    ''' </summary>
    Private Sub BtnDBBaru_Click(sender As Object, e As EventArgs) Handles BtnDBBaru.Click
        If Not BGWTambahDariDB.IsBusy Then
            dtDtTambah = New DataTable
            dtDtTambah = DtArtistBaru.Clone
            BtnTambahDariDB.Enabled = False
            BtnDBBaru.Enabled = False
            BtnSave.Enabled = False
            BGWTambahDariDB.RunWorkerAsync()
        End If
    End Sub
End Class
