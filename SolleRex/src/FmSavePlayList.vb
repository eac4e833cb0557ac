Imports System.IO
''' <summary>
''' Saves the playlist under a name and loads a saved one back in its place. Each playlist is a
''' tab-separated file in JaldaLia\playlist, in TabelPlayList's column order.
''' </summary>
Public Class FmSavePlayList
    ''' <summary>
    ''' Load sets this from PathJaldaLia, and every playlist path below is built from it, so Load
    ''' must run before any button works.
    ''' </summary>
    Dim FolderPlayList As String = ""

    Private Sub FmSavePlayList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
        FolderPlayList = PathJaldaLia & "\playlist"
        If Not Directory.Exists(FolderPlayList) Then
            ' If creating the folder fails, the error is ignored and IsiDaftar finds no folder, so
            ' the list stays empty.
            Try
                Directory.CreateDirectory(FolderPlayList)
            Catch
            End Try
        End If
        TBNama.Text = ""
        IsiDaftar()
    End Sub

    ''' <summary>
    ''' Lists the saved playlists by name.
    ''' </summary>
    Private Sub IsiDaftar()
        LBDaftar.Items.Clear()
        If Directory.Exists(FolderPlayList) Then
            For Each f As String In Directory.GetFiles(FolderPlayList, "*.pl")
                LBDaftar.Items.Add(Path.GetFileNameWithoutExtension(f))
            Next
        End If
    End Sub

    Private Sub LBDaftar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LBDaftar.SelectedIndexChanged
        ' Picking a saved name copies it into TBNama, so Simpan then writes to that same file
        ' name.
        If LBDaftar.SelectedIndex > -1 Then TBNama.Text = LBDaftar.SelectedItem.ToString
    End Sub

    Private Sub BtnSimpan_Click(sender As Object, e As EventArgs) Handles BtnSimpan.Click
        Dim nama As String = TBNama.Text.Trim
        If nama.Length = 0 Then
            MsgBox("Isikan nama playlist")
            TBNama.Focus()
            Exit Sub
        End If
        ' Any character not allowed in a file name becomes '_'. For example, "a/b" is saved as
        ' a_b.pl.
        For Each c As Char In Path.GetInvalidFileNameChars
            nama = nama.Replace(c, "_"c)
        Next
        ' The message depends only on T2F's Boolean result. On success the list is refilled so the
        ' new name appears.
        If T2F(FolderPlayList & "\" & nama & ".pl", vbTab, TabelPlayList) Then
            IsiDaftar()
            MsgBox("Playlist tersimpan.")
        Else
            MsgBox("Gagal menyimpan playlist!")
        End If
    End Sub

    ''' <summary>
    ''' The loaded rows replace the playlist; a file with other columns is not taken.
    ''' </summary>
    Private Sub BtnBuka_Click(sender As Object, e As EventArgs) Handles BtnBuka.Click
        If LBDaftar.SelectedIndex < 0 Then Exit Sub
        Dim dt As DataTable = F2T(FolderPlayList & "\" & LBDaftar.SelectedItem.ToString & ".pl", vbTab)
        ' Only the column count is compared. The column names and types are not checked.
        If dt.Columns.Count <> TabelPlayList.Columns.Count Then
            MsgBox("File playlist tidak sesuai!")
            Exit Sub
        End If
        ' The old rows are cleared first, so loading replaces the playlist instead of appending to
        ' it.
        TabelPlayList.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            TabelPlayList.Rows.Add(dt.Rows(i).ItemArray)
        Next
        PLBerubah()
        ' The refresh goes through FormLayar.SetIsiGridViewPlayList, which also updates the
        ' playlist count label.
        FormLayar.SetIsiGridViewPlayList()
        Close()
    End Sub

    Private Sub BtnTutup_Click(sender As Object, e As EventArgs) Handles BtnTutup.Click
        Close()
    End Sub
End Class
