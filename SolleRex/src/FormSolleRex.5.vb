Partial Public Class FormSolleRex

    ''' <summary>
    ''' FormLoading calls this when the intro has run. It goes on from Lanjutkan, which has chosen
    ''' this form's screen and the player's: loads the tables, lays out the song screen's layers on
    ''' this form's bounds (FormShading shading, FormLayar songs, FormScroll scroll strip, FormGrid input on
    ''' top) and the player, shows them and starts what the edition and the mode need.
    ''' </summary>
    Friend Sub LanjutInit()
        CekToolLain()
        InitDb()

        ' The player's area, copied for /stream_player.htm and the Valhalla clone view.
        Gambar = New Bitmap(LebarPlayer, TinggiPlayer)
        Gbr = New Bitmap(LebarPlayer, TinggiPlayer)

        ' PathBG1 is the player's background (option row 0, or the VIP and client-mode files).
        Try
            FmMusikLTC.BackgroundImage = Image.FromFile(PathBG1)
        Catch
        End Try

        FormShading.Bounds = Bounds
        FormLayar.Bounds = Bounds
        FormScroll.Bounds = Bounds
        FormGrid.Bounds = Bounds

        ' FormShading makes its row grids first: FormLayar's layout gives them their bounds. The scroll
        ' strip and the small keyboard follow the song list, and FormGrid copies them all.
        FormShading.AturTampilan()
        FormLayar.AturTampilan()
        FormLayar.SetKibodKitik()
        FormScroll.AturTampilan()
        FormGrid.AturTampilan()
        FormLayar.InitPreveiewVid()
        FmMusikLTC.AturTampilan()

        ' Each layer is owned by the one below it, so they stay in this order.
        FmMusikLTC.Show(Me)
        FormShading.Show(FmMusikLTC)
        FormLayar.Show(FormShading)
        FormScroll.Show(FormLayar)
        FormGrid.Show(FormScroll)
        ' With a screen of its own for the player, FmLayar2 is the song screen's backdrop; the
        ' player fades it in with itself.
        If JumlahLayar > 1 And Not Force1Screen Then
            FmLayar2.Show()
        End If
        FormGrid.Opacity = 1
        FormGrid.SetDataKelihatan()

        FmMusikLTC.TimerRende.Start()
        ' As FmAdmin restarts it: not while the Valhalla clone view takes the idle screen.
        If VALHALLA_MODE = False Or VALHALLA_SS = False Then
            FormGrid.TmrIdle.Start()
        End If

        If Rsl = "VIPKARAOKE" Then
            TimerVIPRoom.Start()
        End If
        If ClientMode Then
            TimerLive.Start()
            If Not BGWLoadDBLaguClient.IsBusy Then BGWLoadDBLaguClient.RunWorkerAsync()
        End If
        If Rsl = "KARAOKEANDA" Then
            PeriksaPengaturanSRvAnda()
        End If
        ' The Dorreza server address is needed only for the DRIVE source.
        If DriveEnable Then
            If Not BGWCekServer.IsBusy Then BGWCekServer.RunWorkerAsync()
        End If

        lagi_loading = False
        FormLoading.Nutup()
    End Sub

    ''' <summary>
    ''' The player calls this when the song-index (licence) check fails. It counts the failures;
    ''' the player sets the count back to 0 when the check passes or is cut short.
    ''' </summary>
    Friend Sub CatatBuena()
        BuenaBarisLagu += 1
    End Sub

End Class
