Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.Math
Imports System.Net.Sockets
Imports System.Threading
Imports Protokolku

Partial Public Class FormGrid

    Inherits System.Windows.Forms.Form

    Private Sub PanelLagu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelLagu.MouseMove

        WIdle = Now
        JmlhIdleB1 = 0

        'Isi: Proses ketika mouse bergerak
        If PanelLaguDiDown Then 'jika panel dimouse down
            If DragMode = False Then 'Jika Belum Drag Mode
                Dim Baris As Integer
                ' Maps the pointer height to a visible row. "/" divides as Double before Int
                ' floors it, e.g. e.Y 125 on a 600 px panel with 10 rows gives Int(2.08) = 2.
                Baris = Int(e.Y / PanelTabelLagu.Height * JumlahBarisData)

                If ScrollMode = False Then 'Jika di Tabel Biasa
                    ' A move more than 30 px to the right turns the press into a drag, but only
                    ' while no scroll has started.
                    If e.X - DownX > 30 Then 'gerak ke kanan
                        ' Drag starts only over a row that has a grid. Otherwise the right-move
                        ' test runs again on the next move.
                        If Baris >= 0 And Baris < My.Forms.FormLayar.ListGridLagu.Count Then
                            'cursor harus pas di baris di saat mouse masih down
                            DragMode = True 'ganti mode
                            LastDragIdx = Baris
                            ' The source row is hidden while its copy follows the pointer. The
                            ' copy takes the size of playlist row 0, so that list must not be
                            ' empty.
                            My.Forms.FormLayar.ListGridLagu.Item(LastDragIdx).Visible = False
                            GridSeret.LabelAtas.Text = My.Forms.FormLayar.ListGridLagu.Item(LastDragIdx).LabelAtas.Text
                            GridSeret.LabelBawah.Text = My.Forms.FormLayar.ListGridLagu.Item(LastDragIdx).LabelBawah.Text
                            GridSeret.Bounds = My.Forms.FormLayar.ListGridPlayList.Item(0).Bounds
                            GridSeret.Left = Cursor.Position.X - CursorX
                            GridSeret.Top = Cursor.Position.Y - CursorY
                            GridSeret.Visible = True
                            Exit Sub
                        End If
                    End If

                    ' Moving the finger up one row shows later rows, so the list follows the
                    ' finger. IndeksDown is updated even when the list cannot scroll further, so
                    ' each row crossing is used only once.
                    If IndeksDown > Baris Then
                        ScrollMode = True 'ganti mode
                        IndeksDown = Baris
                        'lakukan scroll ke atas
                        If IndeksAwalTabelLagu + 1 < TabelLagu.Rows.Count Then
                            'kalau baris berikutnya masih ada isinya (data yg mau muncul)
                            'scroll 1 baris ke atas
                            IndeksAwalTabelLagu = IndeksAwalTabelLagu + 1
                            'isi ulang gridviewnya
                            My.Forms.FormLayar.SetIsiGridViewLagu()
                            'set row selection tepat di baris yang masih di-mouse-down
                            My.Forms.FormLayar.SelectBarisLagu(IndeksDown)
                            Exit Sub
                        End If
                    ElseIf IndeksDown < Baris Then
                        ScrollMode = True 'ganti mode
                        IndeksDown = Baris
                        'lakukan scroll ke bawah
                        If IndeksAwalTabelLagu > 0 Then
                            'scroll 1 baris ke bawah
                            IndeksAwalTabelLagu = IndeksAwalTabelLagu - 1
                            'isi ulang gridviewnya
                            My.Forms.FormLayar.SetIsiGridViewLagu()
                            'set row selection tepat di baris yang masih di-mouse-down
                            My.Forms.FormLayar.SelectBarisLagu(IndeksDown)
                            Exit Sub
                        End If
                    End If

                Else 'Jika di Tabel Scroll
                    'kalo udah dalam modscroll gak perlu ada gerakan ke kanan

                    If IndeksDown > Baris Then
                        IndeksDown = Baris
                        'lakukan scroll ke atas
                        If IndeksAwalTabelLagu + 1 < TabelLagu.Rows.Count Then
                            'kalau baris berikutnya masih ada isinya (data yg mau muncul)
                            'scroll 1 baris ke atas
                            IndeksAwalTabelLagu = IndeksAwalTabelLagu + 1
                            'isi ulang gridviewnya
                            My.Forms.FormLayar.SetIsiGridViewLagu()
                            'set row selection tepat di baris yang masih di-mouse-down
                            My.Forms.FormLayar.SelectBarisLagu(IndeksDown)
                            Exit Sub
                        End If
                    ElseIf IndeksDown < Baris Then
                        IndeksDown = Baris
                        'lakukan scroll ke bawah
                        If IndeksAwalTabelLagu > 0 Then
                            'scroll 1 baris ke bawah
                            IndeksAwalTabelLagu = IndeksAwalTabelLagu - 1
                            'isi ulang gridviewnya
                            My.Forms.FormLayar.SetIsiGridViewLagu()
                            'set row selection tepat di baris yang masih di-mouse-down
                            My.Forms.FormLayar.SelectBarisLagu(IndeksDown)
                            Exit Sub
                        Else
                            'sudah terbawah

                            My.Forms.FormLayar.SetMentok()
                            Exit Sub
                        End If
                    End If
                End If
            Else 'Jika Sudah Drag Mode
                'tampilkan gambar copy di lokasi cursor

                GridSeret.Left = Cursor.Position.X - GridSeret.Width + 20
                ' The drag copy's right edge sits 20 px right of the pointer, centred vertically
                ' on it.
                GridSeret.Top = Cursor.Position.Y - GridSeret.Height / 2

            End If
        Else 'jika panel belum didown

            ' Hover shading uses a 10 px top margin, e.g. e.Y 135 with 50 px rows gives Int(2.5) =
            ' 2. The range check keeps shading off rows past the end of the data.
            Dim i As Integer = Int((e.Y - 10) / TinggiBarisLagu)
            If i >= 0 And i < TabelLagu.Rows.Count - IndeksAwalTabelLagu And i < My.Forms.FormLayar.ListGridLagu.Count Then 'memastikan nanti ada isinya
                If i < My.Forms.FormLayar.ListGridLagu.Count Then
                    My.Forms.FormShading.PanelShadingLagu.Top = My.Forms.FormLayar.ListGridLagu.Item(i).Top - 5
                End If
            End If
        End If
    End Sub

    Private Sub PanelTabelLagu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelLagu.MouseUp
        If PanelLaguDiDown Then 'ini jaga2 aja
            ' A plain press with no drag or scroll does nothing here. Only the reset below runs.
            If Not (DragMode = False And ScrollMode = False) Then 'kalo ada yang digerakkan (drag/scroll)
                If ScrollMode = False Then


                    ' A drop counts once the copy's right edge passes the playlist panel's left
                    ' edge. A drop anywhere else just ends the drag.
                    If GridSeret.Right > PanelTabelPlayList.Left Then 'jika sampai di panel playlist
                        'tambah ke playlist
                        My.Forms.FormLayar.NambahKuPlayList()

                    End If

                Else
                    'gw pake timer scroll biar bisa terserah mouse up ama down-nya dimana aja.
                    'walau keisinya di dalem tabel aja.
                    'jadi asal mousedown di tabel dan mouseup juga di tabel, scrollnya jalan.

                    Dim EpokGESER As Integer = Now.Subtract(WDown).TotalMilliseconds
                    ' The lower bound also keeps each tick's 20% stretch at least 1 ms, since
                    ' CInt(6 * 0.2) = 1. Below 3 ms it would round to 0, and the timer would never
                    ' slow down enough to stop.
                    If EpokGESER > 5 And EpokGESER < 200 Then
                        'gw batesin 5 mili karena 
                        'ngeklik cepet sekali tu jarang, biasanya salah trigger, ada gerakan masuk tapi dikit apa itu
                        '200 mili karena waktu drag pasti lebih lama, kecuali kalo down di bawah terus
                        'moussenya diayunin cepet2.

                        TimerScroll.Interval = EpokGESER
                        ' The flick must travel more than 30% of a row, e.g. 15 px for 50 px rows.
                        ' Moving down sets KuteruhScroll, which lowers IndeksAwalTabelLagu on each
                        ' tick. Moving up sets KudatasScroll, which raises it.
                        If e.Y - DownY > TinggiBarisLagu * 30 / 100 Then
                            KuteruhScroll = True
                            TimerScroll.Start()
                        ElseIf DownY - e.Y > TinggiBarisLagu * 30 / 100 Then
                            KudatasScroll = True
                            TimerScroll.Start()
                        End If


                    End If

                End If

            End If
        End If

        PanelLaguDiDown = False
        GridSeret.Visible = False
        ' This runs on every mouse-up, even when nothing was dragged, so LastDragIdx must always
        ' be a valid index into ListGridLagu.
        My.Forms.FormLayar.ListGridLagu(LastDragIdx).Visible = True
        DragMode = False
        ScrollMode = False


    End Sub

    Private Sub TimerScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScroll.Tick

        ' Coasting slows down until it stops. Each tick first checks the interval, then stretches
        ' it by 20%, and stops once it is over 350 ms. Starting a flick at 100 ms gives ticks at
        ' 100, 120, 144, 173, 208, 250 and 300, so seven rows, and the next tick at 360 stops.
        If TimerScroll.Interval > 350 Then 'kalo melambat
            TimerScroll.Stop()
            Exit Sub
        End If

        TimerScroll.Interval += CInt(TimerScroll.Interval * 20 / 100)

        If KudatasScroll Then
            If IndeksAwalTabelLagu + 1 < TabelLagu.Rows.Count Then
                'kalau baris berikutnya masih ada isinya (data yg mau muncul)
                'scroll 1 baris ke atas
                IndeksAwalTabelLagu = IndeksAwalTabelLagu + 1
                'isi ulang gridviewnya
                My.Forms.FormLayar.SetIsiGridViewLagu()
                ' The scroll percentage is updated only while the scroll panel on FormScroll is
                ' shown.
                If My.Forms.FormScroll.PnlScrollAll.Visible Then
                    SetPersenScroll()
                End If
            Else
                TimerScroll.Stop()
                My.Forms.FormLayar.SetMentok()
                Exit Sub
            End If
        Else
            If IndeksAwalTabelLagu > 0 Then
                'scroll 1 baris ke bawah
                IndeksAwalTabelLagu = IndeksAwalTabelLagu - 1
                'isi ulang gridviewnya
                My.Forms.FormLayar.SetIsiGridViewLagu()
                If My.Forms.FormScroll.PnlScrollAll.Visible Then
                    SetPersenScroll()
                End If
            Else
                TimerScroll.Stop()
                My.Forms.FormLayar.SetMentok()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the wheel for both the song table and the scroll panel. Deltas within ±2 are
    ''' ignored. Turning toward the user (negative delta) shows later rows.
    ''' </summary>
    Private Sub PanelTabelLagu_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelLagu.MouseWheel, PnlScrollAll.MouseWheel
        If e.Delta < -2 Then
            
            ' Reversing direction stops the timer first. Turning the same way again only resets
            ' the interval to 180, which restarts the slowdown and keeps the coasting going.
            If KuteruhScroll Then
                TimerScroll.Stop() 'ganti mode
            End If

            KuteruhScroll = False
            KudatasScroll = True

            ' One notch from 180 ms gives ticks at 180, 216, 259 and 311, so four rows.
            TimerScroll.Interval = 180 'sama dengan waktu klik cepet
            If Not TimerScroll.Enabled Then
                TimerScroll.Start()
            End If
        ElseIf e.Delta > 2 Then
            If KudatasScroll Then
                TimerScroll.Stop() 'ganti mode
            End If
            KudatasScroll = False
            KuteruhScroll = True

            TimerScroll.Interval = 180 'sama dengan waktu klik cepet
            If Not TimerScroll.Enabled Then
                TimerScroll.Start()
            End If
        End If
    End Sub

    Private Sub PanelTabelLagu_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelLagu.MouseDoubleClick
        My.Forms.FormLayar.NambahKuPlayList()

    End Sub

    Private Sub TimerScrollPL_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScrollPL.Tick
        If TimerScrollPL.Interval > 350 Then 'kalo melambat
            TimerScrollPL.Stop()
            Exit Sub
        End If

        TimerScrollPL.Interval += CInt(TimerScrollPL.Interval * 20 / 100)

        If KudatasScrollPL Then
            If IndeksAwalTabelPlayList + 1 < TabelPlayList.Rows.Count Then
                'kalau baris berikutnya masih ada isinya (data yg mau muncul)
                'scroll 1 baris ke atas
                IndeksAwalTabelPlayList = IndeksAwalTabelPlayList + 1
                'isi ulang gridviewnya
                My.Forms.FormLayar.SetIsiGridViewPlayList()
            Else
                TimerScrollPL.Stop()
                My.Forms.FormLayar.SetMentokPL()
                Exit Sub
            End If
        Else
            If IndeksAwalTabelPlayList > 0 Then
                'scroll 1 baris ke bawah
                IndeksAwalTabelPlayList = IndeksAwalTabelPlayList - 1
                'isi ulang gridviewnya
                My.Forms.FormLayar.SetIsiGridViewPlayList()
            Else
                TimerScrollPL.Stop()
                My.Forms.FormLayar.SetMentokPL()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub PanelTabelPlayList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTabelPlayList.MouseEnter
        My.Forms.FormShading.PanelShadingPL.Visible = True
    End Sub

    Private Sub PanelTabelPlayList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTabelPlayList.MouseLeave
        My.Forms.FormShading.PanelShadingPL.Visible = False
    End Sub

    Private Sub PanelTabelPlayList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelPlayList.MouseDown

        ' While data is hidden, the first touch only reveals it and is then swallowed.
        If DATA_KELIHATAN = False Then
            SetDataKelihatan()
            Exit Sub
        End If

        BunikenKbdKtk()

        SetTabelLaguFokus(False)
        TblPLDiDown = True

        ' Any new touch stops coasting and clears both directions before a new gesture starts.
        TimerScrollPL.Stop()
        KudatasScrollPL = False
        KuteruhScrollPL = False

        DownXPL = e.X
        DownYPL = e.Y

        WDownPL = Now

        Dim JumData As Integer = 4 'jumlah data per play list, cuma biar keliatan gampang aja.
        Dim TotJumBarPL As Integer = (JumlahBarisPlaylist - 1) * JumData

        ' Same row mapping as the song table, using the playlist row count.
        IndeksDownPL = Int(e.Y / PanelTabelPlayList.Height * JumlahBarisPlaylist)
        My.Forms.FormLayar.SelectBarisPlayList(IndeksDownPL)

        DragModePL = False
        ScrollModePL = False

    End Sub

    Private Sub PanelTabelPlayList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelPlayList.MouseUp
        If TblPLDiDown Then 'ini jaga2 aja

            ' Cleared before the flick test, so a second mouse-up without a new press does
            ' nothing.
            TblPLDiDown = False
            Dim EpokGESER As Integer = Now.Subtract(WDownPL).TotalMilliseconds

            If EpokGESER > 5 And EpokGESER < 200 Then
                'gw batesin 5 mili karena 
                'ngeklik cepet sekali tu jarang, biasanya salah trigger, ada gerakan masuk tapi dikit apa itu
                '200 mili karena waktu drag pasti lebih lama, kecuali kalo down di bawah terus
                'moussenya diayunin cepet2.

                TimerScrollPL.Interval = EpokGESER
                If e.Y - DownYPL > TinggiBarisPlayList * 30 / 100 Then
                    KuteruhScrollPL = True
                    TimerScrollPL.Start()
                ElseIf DownYPL - e.Y > TinggiBarisPlayList * 30 / 100 Then
                    KudatasScrollPL = True
                    TimerScrollPL.Start()
                End If


            End If
        End If
    End Sub


    Private Sub PanelTabelPlayList_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelPlayList.MouseWheel
        If e.Delta < -2 Then
            If KuteruhScrollPL Then
                TimerScrollPL.Stop() 'ganti mode
            End If

            KuteruhScrollPL = False
            KudatasScrollPL = True

            TimerScrollPL.Interval = 180 'sama dengan waktu klik cepet
            If Not TimerScrollPL.Enabled Then
                TimerScrollPL.Start()
            End If
        ElseIf e.Delta > 2 Then
            If KudatasScrollPL Then
                TimerScrollPL.Stop() 'ganti mode
            End If
            KudatasScrollPL = False
            KuteruhScrollPL = True

            TimerScrollPL.Interval = 180 'sama dengan waktu klik cepet
            If Not TimerScrollPL.Enabled Then
                TimerScrollPL.Start()
            End If
        End If
    End Sub


    ''' <summary>
    ''' The playlist has no drag-out. A held press only scrolls it row by row.
    ''' </summary>
    Private Sub PanelTabelPlayList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelPlayList.MouseMove

        ' Any pointer movement restarts idle tracking.
        WIdle = Now
        JmlhIdleB1 = 0

        'Isi: Proses ketika mouse bergerak
        If TblPLDiDown Then
            Dim Baris As Integer
            Baris = Int(e.Y / PanelTabelPlayList.Height * JumlahBarisPlaylist)

            If IndeksDownPL > Baris Then
                IndeksDownPL = Baris
                'lakukan scroll ke atas
                If IndeksAwalTabelPlayList + 1 < TabelPlayList.Rows.Count Then
                    'kalau baris berikutnya masih ada isinya (data yg mau muncul)
                    'scroll 1 baris ke atas
                    IndeksAwalTabelPlayList = IndeksAwalTabelPlayList + 1
                    'isi ulang gridviewnya
                    My.Forms.FormLayar.SetIsiGridViewPlayList()
                    'set row selection tepat di baris yang masih di-mouse-down
                    My.Forms.FormLayar.SelectBarisPlayList(IndeksDownPL)
                    Exit Sub
                End If

            ElseIf IndeksDownPL < Baris Then
                IndeksDownPL = Baris
                'lakukan scroll ke bawah
                If IndeksAwalTabelPlayList > 0 Then
                    'scroll 1 baris ke bawah
                    IndeksAwalTabelPlayList = IndeksAwalTabelPlayList - 1
                    'isi ulang gridviewnya
                    My.Forms.FormLayar.SetIsiGridViewPlayList()
                    'set row selection tepat di baris yang masih di-mouse-down
                    My.Forms.FormLayar.SelectBarisPlayList(IndeksDownPL)
                    Exit Sub
                Else
                    'sudah terbawah

                    My.Forms.FormLayar.SetMentokPL()
                    Exit Sub
                End If


            End If

        Else

            Dim i As Integer = Int((e.Y - 10) / TinggiBarisPlayList)
            If i >= 0 And i < TabelPlayList.Rows.Count - IndeksAwalTabelPlayList And i < My.Forms.FormLayar.ListGridPlayList.Count Then 'memastikan nanti ada isinya
                If i < My.Forms.FormLayar.ListGridPlayList.Count Then
                    My.Forms.FormShading.PanelShadingPL.Top = My.Forms.FormLayar.ListGridPlayList.Item(i).Top - 5
                End If
            End If
        End If
    End Sub


    Private Sub PanelTombol_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTombol.MouseDown

        If DATA_KELIHATAN = False Then
            SetDataKelihatan()
            Exit Sub
        End If

        BunikenKbdKtk()

        My.Forms.FormShading.PanelShadingTombol.BackgroundImage = My.Resources.shading
        Dim PCSwitch As Boolean = False

        ' With two screens, the mode buttons are stacked and hit-tested by e.Y, edges included.
        ' With one screen they sit in a row and are hit-tested by e.X, edges excluded. Only the
        ' one-screen layout has the preview and playlist buttons.
        If JumlahLayar > 1 And Force1Screen = False Then
            'jika ada 2 layar
            If e.Y >= My.Forms.FormLayar.PanelBtnPC.Top And e.Y <= My.Forms.FormLayar.PanelBtnPC.Bottom Then
                YTMode = False
                PCSwitch = True
                DorrezaMode = False
                SetSwitchPC(PCSwitch)

            ElseIf e.Y >= My.Forms.FormLayar.PanelBtnYT.Top And e.Y <= My.Forms.FormLayar.PanelBtnYT.Bottom Then
                'jika youtubenya enable
                If YoutubeEnable Then
                    YTMode = True
                    PCSwitch = True
                    DorrezaMode = False
                    SetSwitchPC(PCSwitch)
                End If
            ElseIf e.Y >= My.Forms.FormLayar.PanelBtnDorreza.Top And e.Y <= My.Forms.FormLayar.PanelBtnDorreza.Bottom Then
                ' In client mode this button only opens or closes the chat window and never
                ' changes the mode.
                If ClientMode Then
                    If Not FmChatClient.Visible Then
                        FmChatClient.Show(Me)
                    Else
                        FmChatClient.Close()
                    End If
                Else
                    ' When BtnCW is shown it takes precedence over the drive mode.
                    If My.Forms.FormLayar.BtnCW.Visible Then
                        CWVIP()
                    ElseIf DriveEnable Then
                        YTMode = False
                        DorrezaMode = True
                        PCSwitch = True
                        SetSwitchPC(PCSwitch)
                    End If
                End If


            End If
        Else
            'jika cuma 1 layar

            If e.X < My.Forms.FormLayar.PanelBtnPC.Right And e.X > My.Forms.FormLayar.PanelBtnPC.Left Then
                YTMode = False
                DorrezaMode = False
                PCSwitch = True
                SetSwitchPC(PCSwitch)
            ElseIf e.X < My.Forms.FormLayar.PanelBtnYT.Right And e.X > My.Forms.FormLayar.PanelBtnYT.Left Then
                'jika youtubenya enable
                If YoutubeEnable Then
                    YTMode = True
                    DorrezaMode = False
                    PCSwitch = True
                    SetSwitchPC(PCSwitch)
                End If
            ElseIf e.X < My.Forms.FormLayar.PanelBtnDorreza.Right And e.X > My.Forms.FormLayar.PanelBtnDorreza.Left Then
                If ClientMode Then
                    If Not FmChatClient.Visible Then
                        FmChatClient.Show(Me)
                    Else
                        FmChatClient.Close()
                    End If
                Else
                    If My.Forms.FormLayar.BtnCW.Visible Then
                        CWVIP()
                    ElseIf DriveEnable Then
                        YTMode = False
                        DorrezaMode = True
                        PCSwitch = True
                        SetSwitchPC(PCSwitch)
                    End If
                End If
            ElseIf e.X < My.Forms.FormLayar.BtnPreview.Right And e.X > My.Forms.FormLayar.BtnPreview.Left Then
                ' PCSwitch False sends SetSwitchPC to the preview/playlist toggle instead of a
                ' mode view.
                PCSwitch = False
                ModePreview1Layar = True
                SetSwitchPC(PCSwitch)

            ElseIf e.X < My.Forms.FormLayar.BtnPLayList.Right And e.X > My.Forms.FormLayar.BtnPLayList.Left Then
                PCSwitch = False
                ModePreview1Layar = False
                SetSwitchPC(PCSwitch)

            End If

        End If
    End Sub

    Private Sub CWVIP()
        ' RunWorkerAsync throws while the worker is busy, so presses during a run are ignored.
        If Not BGWCWVIP.IsBusy Then
            BGWCWVIP.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' YTMode is checked before DorrezaMode, so callers must clear the one they don't want. Every
    ''' mode switch puts focus back on the song table.
    ''' </summary>
    Friend Sub SetSwitchPC(ByVal switchpcyt As Boolean)
        If switchpcyt Then
            If YTMode Then
                SetYTView()
            ElseIf DorrezaMode Then
                SetDorrezaView()
            Else
                SetPCView()
            End If

            SetTabelLaguFokus(True)
        Else
            SetPreview1Layar()
        End If
    End Sub

    ''' <summary>
    ''' Switches one shared area between the preview and the playlist on FormLayar, on FormShading and
    ''' on this form. The Play image marks the active button.
    ''' </summary>
    Friend Sub SetPreview1Layar()

        If ModePreview1Layar Then

            My.Forms.FormLayar.BtnPreview.BackgroundImage = TombolPlay_Rsc
            My.Forms.FormLayar.BtnPLayList.BackgroundImage = TombolPause_Rsc

            My.Forms.FormLayar.PanelPreview.Visible = True
            My.Forms.FormLayar.PanelTabelPlayList.Visible = False
            My.Forms.FormLayar.PanelTombolPlayList.Visible = False
            My.Forms.FormShading.PanelTabelPlayList.Visible = False
            My.Forms.FormShading.PanelTombolPlayList.Visible = False


            PanelPreview.Visible = True
            PanelTombolPlayList.Visible = False

        Else

            My.Forms.FormLayar.BtnPreview.BackgroundImage = TombolPause_Rsc
            My.Forms.FormLayar.BtnPLayList.BackgroundImage = TombolPlay_Rsc


            My.Forms.FormLayar.PanelPreview.Visible = False
            My.Forms.FormLayar.PanelTabelPlayList.Visible = True
            My.Forms.FormLayar.PanelTombolPlayList.Visible = True
            My.Forms.FormShading.PanelTabelPlayList.Visible = True
            My.Forms.FormShading.PanelTombolPlayList.Visible = True

            PanelPreview.Visible = False
            PanelTombolPlayList.Visible = True

            ' Leaving the preview also calls FmPreview.Nutup.
            My.Forms.FmPreview.Nutup()


        End If
    End Sub

    Private Sub SetDorrezaView()
        My.Forms.FormLayar.BtnKaraokeSearch.Visible = False

        My.Forms.FormLayar.PanelBtnPC.BackgroundImage = TombolPause_Rsc
        My.Forms.FormLayar.PanelBtnYT.BackgroundImage = TombolPause_Rsc
        My.Forms.FormLayar.PanelBtnDorreza.BackgroundImage = TombolPlay_Rsc

        My.Forms.FormShading.PanelBtnPC.BackColor = Color.Transparent
        My.Forms.FormShading.PanelBtnYT.BackColor = Color.Transparent

        My.Forms.FormLayar.BtnTitle.Visible = False
        My.Forms.FormLayar.BtnArtist.Visible = False

        My.Forms.FormLayar.BtnSmart.Text = "SEARCH"

        ' Width must be set before Left, and Left before the search box width. For example, a 100
        ' px BtnTitle gives a 140 px button. On an 800 px search panel it sits at 650, and with
        ' BtnCLR.Right at 120 the search box gets 530 px.
        My.Forms.FormLayar.BtnSmart.Width = My.Forms.FormLayar.BtnTitle.Width * 140 / 100
        My.Forms.FormLayar.BtnSmart.Left = My.Forms.FormLayar.PanelPencarian.Width - My.Forms.FormLayar.BtnSmart.Width - 10
        My.Forms.FormLayar.PanelCariTB.Left = My.Forms.FormLayar.BtnCLR.Right
        My.Forms.FormLayar.PanelCariTB.Width = My.Forms.FormLayar.BtnSmart.Left - My.Forms.FormLayar.PanelCariTB.Left
        My.Forms.FormLayar.TBCari.Width = My.Forms.FormLayar.PanelCariTB.Width

        My.Forms.FormLayar.BtnSmart.BackgroundImage = TombolSmartON_Rsc

        My.Forms.FormLayar.PanelTblFav.Enabled = True
        My.Forms.FormLayar.PanelTblNewEntry.Enabled = True
        My.Forms.FormLayar.PanelTblTag.Enabled = True
        My.Forms.FormLayar.PanelTblFlag.Enabled = True

        ' Only the first visit runs a search. Later visits just show the existing list.
        If AwalNyariDorreza Then
            AwalNyariDorreza = False
            CariDorreza()
        Else
            SetListDorreza()
        End If
    End Sub

End Class
