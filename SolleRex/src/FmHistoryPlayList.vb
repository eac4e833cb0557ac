''' <summary>
''' Shows the play history in a grid laid out over FormGrid's area, and lets the user copy the
''' selected history row into the shared playlist table Modul.TabelPlayList. The grid is bound
''' straight to TabelHistoryPlayList, and only its first two columns are visible, as Title and
''' Artist. IndeksDGV gives the selected row index, and the buttons act only when it is not
''' negative. BtnAddToPlaylist appends the row and BtnInsertToPL puts it at the head, both then
''' refreshing FormLayar's playlist view. BtnPlay puts it at the head and calls
''' FmMusikLTC.NextVideo.
''' </summary>
Public Class FmHistoryPlayList
    Private Sub FmHistoryPlayList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = FormGrid.Width
        Me.Height = FormGrid.Height
        Me.Left = 0
        Me.Top = FormGrid.Top

        BtnClose.Top = 5
        BtnClose.Left = 5

        BtnPlayedList.Top = BtnClose.Top
        BtnPlayedList.Left = BtnClose.Right + 2
        BtnPlayedList.Width = Me.Width - BtnPlayedList.Left - 5

        DGVPlaylist.Left = 5
        DGVPlaylist.Top = BtnClose.Bottom + 5
        ' The grid's width leaves room on the right for the action buttons: the width of
        ' FormGrid's playlist panel plus 15 px of margins.
        DGVPlaylist.Width = Me.Width - FormGrid.PanelTabelPlayList.Width - 15
        DGVPlaylist.Height = Me.Height - DGVPlaylist.Top - 25
        DGVPlaylist.DataSource = TabelHistoryPlayList

        ' Hides every column from index 2 onward. If the table has two or fewer columns, the loop
        ' body never runs.
        For i As Integer = 2 To DGVPlaylist.Columns.Count - 1
            DGVPlaylist.Columns(i).Visible = False
        Next
        ' Splits the grid 60/40 between the two visible columns, with 20 px less for the second.
        ' For example, a 1000 px grid gives 600 and 380.
        DGVPlaylist.Columns(0).Width = (DGVPlaylist.Width * 60) / 100
        DGVPlaylist.Columns(1).Width = ((DGVPlaylist.Width * 40) / 100) - 20
        DGVPlaylist.Columns(0).HeaderText = "Title"
        DGVPlaylist.Columns(1).HeaderText = "Artist"

        BtnAddToPlaylist.Top = DGVPlaylist.Top
        BtnAddToPlaylist.Left = DGVPlaylist.Right + 5
        BtnAddToPlaylist.Width = Me.Width - BtnAddToPlaylist.Left - 10

        ' Copies the add button's size and position, then changes only Top, so the buttons stack
        ' 20 px apart.
        BtnInsertToPL.Bounds = BtnAddToPlaylist.Bounds
        BtnInsertToPL.Top = BtnAddToPlaylist.Bottom + 20

        BtnPlay.Bounds = BtnAddToPlaylist.Bounds
        BtnPlay.Top = BtnInsertToPL.Bottom + 20


        PanelTransparant.Bounds = FormGrid.PanelTabelPlayList.Bounds
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnAddToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddToPlaylist.Click
        Dim Indeks As Integer = IndeksDGV(DGVPlaylist)
        If Indeks > -1 Then
            ' ItemArray copies the history row's values by position, so both tables need the same
            ' column layout.
            Modul.TabelPlayList.Rows.Add(TabelHistoryPlayList.Rows(Indeks).ItemArray)
            FormLayar.SetIsiGridViewPlayList()
        End If
    End Sub

    Private Sub BtnInsertToPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsertToPL.Click
        Dim Indeks As Integer = IndeksDGV(DGVPlaylist)
        If Indeks > -1 Then
            Dim Row As DataRow = Modul.TabelPlayList.NewRow
            Row.ItemArray = TabelHistoryPlayList.Rows(Indeks).ItemArray
            ' Index 0 puts the copied row first in the playlist.
            Modul.TabelPlayList.Rows.InsertAt(Row, 0)
            FormLayar.SetIsiGridViewPlayList()
        End If
    End Sub

    Private Sub BtnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlay.Click
        Dim Indeks As Integer = IndeksDGV(DGVPlaylist)
        If Indeks > -1 Then
            Dim Row As DataRow = Modul.TabelPlayList.NewRow
            Row.ItemArray = TabelHistoryPlayList.Rows(Indeks).ItemArray
            Modul.TabelPlayList.Rows.InsertAt(Row, 0)
            ' Unlike the insert button, this does not refresh FormLayar's view; it calls NextVideo
            ' once the row is at the head.
            FmMusikLTC.NextVideo()
        End If
    End Sub

End Class
