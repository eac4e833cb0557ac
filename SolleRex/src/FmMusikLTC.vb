Imports System.Threading
Imports System.Text
Imports System.ComponentModel
Imports System.IO
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Security.Cryptography
''' <summary>
''' Plays the head row of TabelPlayList through up to three external player processes, which draw
''' into PanelVid, PanelAud and PanelAud2 by window handle and are driven by text commands written
''' to their standard input. AturTampilan must run first: it captures the panel handles, prepares
''' the processes and starts the fade-in. After that, TimerRende calls PlayVideo, which either takes
''' the next song and hands it to BGWPlayVideo, or asks the running player for its position.
''' BGWPlayVideo resolves the playable path (device download, YouTube cache, Dorreza download, other
''' drive, scrambled file) and calls StartProcessPlayer. Output parsing keeps VIDEO_LENGTH and
''' VIDEO_POS current, and VidProcess_Exited marks the player stopped so the next tick starts the
''' next song. IndeksLagu counts finished songs; above two, PlayVideo starts no more songs until
''' BGWCekIndeksLagu's completion handler resets it.
''' </summary>
Public Class FmMusikLTC
#Region "VideoPlayback"
    ''' <summary>
    ''' The player whose Exited and OutputDataReceived events drive playback state; it is replaced
    ''' by a new Process on every start, and WithEvents moves the handlers to the new instance.
    ''' </summary>
    Dim WithEvents VidProcess As Process
    ''' <summary>
    ''' In video mode this plays the same file muted, with a pitch-keeping speed filter, so SetPitch
    ''' and SetBalance can make it the audible copy; in audio mode it plays the visualizer video
    ''' instead.
    ''' </summary>
    Dim AudProcess As Process
    ''' <summary>
    ''' Started only in TRACK_MODE; it plays the vocal-off track as a muted copy that can be
    ''' pitch-shifted.
    ''' </summary>
    Dim AudProcess2 As Process
    ''' <summary>
    ''' Panel handles kept as decimal text because they are passed straight into the player's -wid
    ''' option.
    ''' </summary>
    Dim VidHandle As String
    Dim AudHandle As String
    Dim AudHandle2 As String
    ''' <summary>
    ''' Width divided by height of PanelVid; it is recomputed in AturTampilan and before each video
    ''' start, so this default only matters before then.
    ''' </summary>
    Dim AspekRasio As Double = 1.7777777777777777
    ''' <summary>
    ''' Taken from playlist column 3 for normal rows and fixed at "100" for YouTube rows; used as
    ''' the -softvol-max argument.
    ''' </summary>
    Dim SOFTVOLMAX As String = "100"
    Friend PathPlay As String = ""
    Dim YTMode As Boolean = False
    ''' <summary>
    ''' Only the value "1" has an effect: SetBalance then inverts the balance sign.
    ''' </summary>
    Dim Channel As String = "-1"
    ''' <summary>
    ''' Playlist column 5; when it splits on ";" into exactly four parts, the song plays in
    ''' TRACK_MODE.
    ''' </summary>
    Dim AudioTrack As String = "0"
    ''' <summary>
    ''' TRK_VCL_OFF is given to VidProcess and AudProcess2, and TRK_VCL_ON to AudProcess, as their
    ''' -aid audio track.
    ''' </summary>
    Dim TRK_VCL_OFF As String = "0"
    Dim CHN_VCL_OFF As String = "0"
    Dim TRK_VCL_ON As String = "0"
    Dim CHN_VCL_ON As String = "0"
    Dim TRACK_MODE As Boolean = False
    ''' <summary>
    ''' Equalizer text from playlist column 6; SetEQ ignores it when it is five characters or
    ''' shorter.
    ''' </summary>
    Dim EQ As String = "0"
    ''' <summary>
    ''' True from the moment a song is taken until "Starting playback" is seen, the player exits, or
    ''' the worker completes.
    ''' </summary>
    Friend LagiLoadVideo As Boolean = False
    ''' <summary>
    ''' Incremented once per song that ends without a rotation restart; PlayVideo stops starting
    ''' songs while it is above 2.
    ''' </summary>
    Friend IndeksLagu As Integer = 0
    ''' <summary>
    ''' Keeps PlayVideo from starting BGWCekIndeksLagu again while a check is pending; only the
    ''' completion handler clears it.
    ''' </summary>
    Friend LagiCekIndeksLagu As Boolean = False
    Dim VIDEO_WIDTH As Integer = 400
    Dim VIDEO_HEIGHT As Integer = 300
    ''' <summary>
    ''' True sizes the picture to the panel's ratio; false uses the video's own width and height
    ''' read from the player output.
    ''' </summary>
    Friend AR_MONITOR As Boolean = True
    ''' <summary>
    ''' Collects every output line of the current song's player; PlayVideo empties it when a new
    ''' song starts.
    ''' </summary>
    Friend VIDEO_ID_INFO As String = ""
    ''' <summary>
    ''' Set when the playlist path starts with "/storage"; the file is then fetched over HTTP from
    ''' IP_DEVICE into a local file.
    ''' </summary>
    Dim DARI_DEVICE As Boolean = False
    Dim IP_DEVICE As String = ""
    Dim LOKASI_FILE_DVC As String = ""
    ' The download of the last device song, which may still run when the next one starts.
    Dim UnduhDevice As System.Net.WebClient
    ''' <summary>
    ''' Set by SetRotasi to restart the same song with rotation and seek. The worker then skips path
    ''' resolution, and VidProcess_Exited skips its end-of-song handling while it is set.
    ''' </summary>
    Dim RestartRotasi As Boolean = False
    ''' <summary>
    ''' Makes StartingPlayBack run once per song; only PlayVideo resets it.
    ''' </summary>
    Dim PLAYBACK_SUDAH_START As Boolean = False
    Dim AUDIO_MODE As Boolean = False
    ''' <summary>
    ''' Position in the visualizer folder listing, advanced on each audio-mode start so visualizers
    ''' rotate.
    ''' </summary>
    Dim IDX_AV As Integer = 0
    Dim LAGI_FADE_OUT As Boolean = False
    ''' <summary>
    ''' Makes FmTimerKiosk.Ngcredit run at most once per song.
    ''' </summary>
    Dim KioskSudahDiCredit As Boolean = False
    Friend SudahDipencetTombolPlay As Boolean = False
    ''' <summary>
    ''' The path actually handed to the player; it can differ from PathPlay after download, cache
    ''' lookup or scramble resolution.
    ''' </summary>
    Dim ACT_PATH As String = ""
    ''' <summary>
    ''' Percentage of the form height that PanelVid takes when Switch_Rasio is not asked for full
    ''' height.
    ''' </summary>
    Const TG_PNL_NO_FS As Integer = 65
    Dim LAGI_FADE_OPACITY As Boolean = False
    ''' <summary>
    ''' Must run before any playback, because StartProcessPlayer reuses AudProcess and AudProcess2
    ''' as configured here and all three need the handles taken below.
    ''' </summary>
    Friend Sub AturTampilan()
        PanelVid.Left = 0
        PanelVid.Width = Me.Width
        PanelVid.Top = 0
        PanelVid.Height = Me.Height
        ' The handles are read only after the panels are sized to the form, so the player windows
        ' fill the final panel area.
        VidHandle = CInt(PanelVid.Handle).ToString
        AudHandle = CInt(PanelAud.Handle).ToString
        AudHandle2 = CInt(PanelAud2.Handle).ToString
        PanelVid.Cursor = KURSOR
        Me.Cursor = KURSOR
        'Konfigurasi Video Playback
        VidProcess = New Process
        VidProcess.StartInfo.FileName = PathPlayer
        VidProcess.StartInfo.UseShellExecute = False
        VidProcess.StartInfo.RedirectStandardInput = True
        VidProcess.StartInfo.RedirectStandardOutput = True
        VidProcess.StartInfo.CreateNoWindow = True
        VidProcess.EnableRaisingEvents = True
        AudProcess = New Process
        AudProcess.StartInfo.FileName = PathPlayer
        AudProcess.StartInfo.UseShellExecute = False
        AudProcess.StartInfo.RedirectStandardInput = True
        AudProcess.StartInfo.RedirectStandardOutput = True
        AudProcess.StartInfo.CreateNoWindow = True
        ' Only VidProcess raises Exited, so the end of the secondary players never advances the
        ' playlist.
        AudProcess.EnableRaisingEvents = False
        AudProcess2 = New Process
        AudProcess2.StartInfo.FileName = PathPlayer
        AudProcess2.StartInfo.UseShellExecute = False
        AudProcess2.StartInfo.RedirectStandardInput = True
        AudProcess2.StartInfo.RedirectStandardOutput = True
        AudProcess2.StartInfo.CreateNoWindow = True
        AudProcess2.EnableRaisingEvents = False
        ' For example, a 1920 by 1080 panel gives 1.7777.
        AspekRasio = PanelVid.Width / PanelVid.Height
        ' For one Rsl value the check is not started at form setup; PlayVideo can still start it
        ' later.
        If Rsl <> "KARAOKEANDA" Then
            If Not BGWCekIndeksLagu.IsBusy Then
                BGWCekIndeksLagu.RunWorkerAsync()
            End If
        End If
        ' FmLayar2 is shown only with more than one screen and no forced single screen;
        ' TimerNongol fades it in together with this form.
        If JumlahLayar > 1 And Not Force1Screen Then FmLayar2.Show()
        TimerNongol.Start()
    End Sub
    ''' <summary>
    ''' Nothing is started or polled while the score form is up; SedangTampilScore is set near the
    ''' end of a song when ScoreON is on.
    ''' </summary>
    Private Sub TimerRende_Tick(sender As Object, e As EventArgs) Handles TimerRende.Tick
        If SedangTampilScore Then Return
        PlayVideo()
    End Sub
    Private Sub PlayVideo()
        ' After three finished songs no new song starts. In client mode and for two Rsl values the
        ' counter is simply reset. Otherwise the background check runs once, and its completion
        ' handler decides whether the counter is reset. Either way this tick returns.
        If IndeksLagu > 2 Then
            If ClientMode Or Rsl = "VIPKARAOKE" Or Rsl = "KARAOKEANDA" Then
                IndeksLagu = 0
            Else
                If Not LagiCekIndeksLagu Then
                    LagiCekIndeksLagu = True
                    If Not BGWCekIndeksLagu.IsBusy Then
                        BGWCekIndeksLagu.RunWorkerAsync()
                    End If
                End If
            End If
            Return
        End If
        ' With no player running, the next song starts only when no lock form is visible, the
        ' playlist has rows, and either option row 26 is "1" (auto play) or the play button was
        ' pressed.
        If Not PlayerRunning Then
            If Not FmVipLock.Visible And Not FormLock.Visible Then
                If TabelPlayList.Rows.Count > 0 Then
                    Dim PencetPLAY As Boolean = False
                    If TabelOption(26).Item(1).ToString = "1" Then
                        PencetPLAY = True
                    Else
                        If SudahDipencetTombolPlay Then PencetPLAY = True
                    End If
                    If PencetPLAY Then
                        ' While the previous worker is still busy nothing happens, and a later
                        ' tick retries.
                        If Not BGWPlayVideo.IsBusy Then
                            ' Leftover processes are killed before PlayerRunning is set, so their
                            ' exit cannot be taken for the new song's end.
                            KillProcess()
                            PlayerRunning = True
                            PlayerPose = False
                            LagiLoadVideo = True
                            ' Every song starts at normal pitch and without rotation.
                            PITCH = 0
                            R90 = False
                            RM90 = False
                            FormGrid.SetRBtnView()
                            If FmSpinner.Visible Then
                                FmSpinner.Close()
                            End If
                            AUDIO_MODE = False
                            ' Device rows carry the device IP in column 5 instead of a track spec;
                            ' .mp3, .m4a and .ogg device files play in audio mode.
                            If TabelPlayList(0).Item(2).ToString.StartsWith("/storage") Then
                                DARI_DEVICE = True
                                LOKASI_FILE_DVC = TabelPlayList(0).Item(2).ToString
                                IP_DEVICE = TabelPlayList(0).Item(5).ToString
                                If LOKASI_FILE_DVC.EndsWith(".mp3") Or LOKASI_FILE_DVC.EndsWith(".m4a") Or LOKASI_FILE_DVC.EndsWith(".ogg") Then
                                    AUDIO_MODE = True
                                End If
                            Else
                                DARI_DEVICE = False
                            End If
                            ' A column 5 starting with "YT" marks a YouTube row whose column 2 is
                            ' the video id; it gets fixed volume and channel, and no track or
                            ' equalizer settings.
                            If TabelPlayList(0).Item(5).ToString.StartsWith("YT") Then
                                PlayYT = True
                                PlayDorreza = False
                                SOFTVOLMAX = "100"
                                Channel = "0"
                                AudioTrack = ""
                                EQ = ""
                            Else
                                PlayYT = False
                                SOFTVOLMAX = TabelPlayList(0).Item(3).ToString
                                Channel = TabelPlayList(0).Item(4).ToString
                                AudioTrack = TabelPlayList(0).Item(5).ToString
                                EQ = TabelPlayList(0).Item(6).ToString
                                ' The "_DORREZA_" path prefix sends the worker down the
                                ' download-from-server branch.
                                If TabelPlayList(0).Item(2).ToString.StartsWith("_DORREZA_") Then
                                    PlayDorreza = True
                                Else
                                    PlayDorreza = False
                                End If
                            End If
                            JdlNowPlay = TabelPlayList(0).Item(0).ToString
                            PenyanyiNowPlay = TabelPlayList(0).Item(1).ToString
                            ' PATHNOWPLAY must be set before UpdateFavCount below, which looks
                            ' rows up by it.
                            PATHNOWPLAY = TabelPlayList(0).Item(2).ToString
                            PathPlay = TabelPlayList(0).Item(2).ToString
                            ' Checked on every path, so a device .mp3 matches both tests, .wav is
                            ' caught only here, and .ogg only on device paths.
                            If PathPlay.EndsWith(".mp3") Or PathPlay.EndsWith(".m4a") Or PathPlay.EndsWith(".wav") Then
                                AUDIO_MODE = True
                            End If
                            ' For example, "1;0;2;0" gives four parts, so track 1 plays with
                            ' vocals off and track 2 with vocals on. An empty YouTube spec gives
                            ' one part and turns track mode off.
                            Dim Audio() As String = AudioTrack.Split(";")
                            If Audio.Length = 4 Then
                                TRACK_MODE = True
                                TRK_VCL_OFF = Audio(0)
                                CHN_VCL_OFF = Audio(1)
                                TRK_VCL_ON = Audio(2)
                                CHN_VCL_ON = Audio(3)
                            Else
                                TRACK_MODE = False
                            End If
                            ' A song enters the history at the top only when no history row has
                            ' its path yet, so replays do not duplicate it.
                            If TabelHistoryPlayList.Select("Path LIKE '" & SafeFilter(TabelPlayList(0).Item(2).ToString) & "'").Count <= 0 Then
                                Dim rwNew As DataRow = TabelHistoryPlayList.NewRow
                                rwNew.ItemArray = TabelPlayList.Rows(0).ItemArray
                                TabelHistoryPlayList.Rows.InsertAt(rwNew, 0)
                            End If
                            UpdateFavCount()
                            ' The playlist works as a queue: the head row is copied into the
                            ' fields above, then removed, and the next tick takes the new head.
                            TabelPlayList.Rows.RemoveAt(0)
                            FormLayar.SetIsiGridViewPlayList()

                            ' Per-song flags are reset before the worker starts, so the output
                            ' handler sees a fresh song.
                            KioskSudahDiCredit = False
                            VIDEO_ID_INFO = ""
                            PLAYBACK_SUDAH_START = False
                            If Rsl = "Circle Multimedia" Then
                                FormLayar.LblNowPlay.Text = "Now Playing : " & JdlNowPlay & " - " & PenyanyiNowPlay
                            End If
                            ' When the bumper video file exists, FmBumper is shown and the worker
                            ' is not started here; otherwise the spinner shows while the worker
                            ' resolves and starts the song.
                            If PakeBumper Then
                                If File.Exists(PathVidBumper) Then
                                    If Not FmBumper.Visible Then
                                        FmBumper.Show(Me)
                                    End If
                                Else
                                    FmSpinner.ModeSpin = "PlayVid"
                                    FmSpinner.Show(Me)
                                    BGWPlayVideo.RunWorkerAsync()
                                End If
                            Else
                                FmSpinner.ModeSpin = "PlayVid"
                                FmSpinner.Show(Me)
                                BGWPlayVideo.RunWorkerAsync()
                            End If
                        End If
                    End If
                Else
                    ' With an empty playlist, the play request is dropped and each tick flips the
                    ' button image using Tag: "1" shows the play image and sets "0", anything else
                    ' shows the pause image and sets "1".
                    SudahDipencetTombolPlay = False
                    FormLayar.BtnPlay.Text = "PLAYLIST EMPTY"
                    If FormLayar.BtnPlay.Tag.ToString = "1" Then
                        If VALHALLA_MODE Then
                            FormShading.PnlPlay.BackgroundImage = TombolPlay_Rsc
                        Else
                            FormLayar.BtnPlay.BackgroundImage = TombolPlay_Rsc
                        End If
                        FormLayar.BtnPlay.Tag = "0"
                        ' A missing or unreadable circle image leaves the button image unchanged.
                        Try
                            FormGrid.BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPlayCircle.png")
                        Catch
                        End Try

                    Else
                        If VALHALLA_MODE Then
                            FormShading.PnlPlay.BackgroundImage = TombolPause_Rsc
                        Else
                            FormLayar.BtnPlay.BackgroundImage = TombolPause_Rsc
                        End If
                        FormLayar.BtnPlay.Tag = "1"
                        Try
                            FormGrid.BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPauseCircle.png")
                        Catch
                        End Try
                    End If
                End If
            End If
        Else
            ' The answer arrives later as an ANS_TIME_POSITION line in
            ' VidProcess_OutputDataReceived, so VIDEO_POS reflects the previous poll. The
            ' pausing_keep_force prefix leaves a paused player paused.
            Try
                VidProcess.StandardInput.Write("pausing_keep_force get_time_pos" & vbCrLf)
            Catch
            End Try
            ' In the song-based kiosk modes, a song is credited once after more than 15 seconds of
            ' it have played, e.g. at a position of 16.
            If VIDEO_POS > 15 AndAlso FmTimerKiosk.Visible AndAlso (FmTimerKiosk.ModeKiosk = "SONG PACKAGE" Or FmTimerKiosk.ModeKiosk = "SONG COUNT") AndAlso Not KioskSudahDiCredit Then
                KioskSudahDiCredit = True
                FmTimerKiosk.Ngcredit()
            End If
            ' In the last two seconds the form fades out (not for Dorreza songs, which loop) and
            ' the score form is shown once.
            If VIDEO_LENGTH - VIDEO_POS <= 2 Then
                If Not PlayDorreza Then FadeOpacity()
                If ScoreON Then
                    If Not SedangTampilScore Then
                        SedangTampilScore = True
                        If Not FmScore.Visible Then
                            FmScore.Show(Me)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub BGWPlayVideo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWPlayVideo.DoWork
        ' A rotation restart skips all path resolution and reuses ACT_PATH from the previous
        ' start.
        If Not RestartRotasi Then
            Dim TempPath As String = PathPlay
            If DARI_DEVICE Then
                ' One fixed file receives every device song, which is why a download still running
                ' must be stopped first.
                Dim AVFPath As String = System.Windows.Forms.Application.StartupPath & "\JaldaLia\tools\storage.avf"
                ' A download left running by a skipped device song still holds the file: it is
                ' cancelled, and waited for, before the file is used again.
                If UnduhDevice IsNot Nothing Then
                    UnduhDevice.CancelAsync()
                    While UnduhDevice.IsBusy : Thread.Sleep(10) : End While
                    UnduhDevice.Dispose()
                End If
                ' A one-byte write creates or truncates the target before the download fills it;
                ' failures are ignored.
                Try
                    File.WriteAllBytes(AVFPath, New Byte() {0})
                Catch
                End Try
                Dim DURL_YT As New Uri("http://" & IP_DEVICE & ":14611" & LOKASI_FILE_DVC)
                UnduhDevice = New System.Net.WebClient
                Try
                    UnduhDevice.DownloadFileAsync(DURL_YT, AVFPath)
                Catch
                End Try
                Dim WaktuTungguDulu As DateTime = Now
                Dim FileYTLength As Long = 0
                ' Playback starts on a partly downloaded file, as soon as it reaches 100000 bytes
                ' or after five seconds, while the download keeps running.
                While Now.Subtract(WaktuTungguDulu).TotalSeconds < 5 AndAlso FileYTLength < 100000
                    Try
                        FileYTLength = FileLen(AVFPath)
                    Catch
                    End Try
                End While
                TempPath = AVFPath
            ElseIf PlayYT Then
                ' YouTube videos are cached as PathYTOffline\<id>.ytd and downloaded only when
                ' that file is missing.
                TempPath = PathYTOffline & "\" & PathPlay & ".ytd"
                If Not File.Exists(TempPath) Then
                    Dim PathBat As String = System.Windows.Forms.Application.StartupPath & "\JaldaLia\tools\cariyt\_yt.bat"
                    Dim StrBatch As New Text.StringBuilder
                    ' The batch line runs PathYTDownloader with output to stdout and redirects
                    ' that output into the cache file.
                    StrBatch.AppendLine("""" & PathYTDownloader & """ -o - "" https://www.youtube.com/watch?v=" & PathPlay & """>""" & TempPath & """")
                    ' The id is used only if it contains just letters, digits, "_" and "-";
                    ' anything else, such as a quote or "&", means no batch is written or run.
                    Dim bKeLookKreator As Boolean = Regex.IsMatch(PathPlay, "^[A-Za-z0-9_\-]+$")
                    If bKeLookKreator Then
                        Try
                            File.WriteAllText(PathBat, StrBatch.ToString)
                        Catch
                            bKeLookKreator = False
                        End Try
                    End If

                    If bKeLookKreator Then
                        Try
                            ' Creates the cache file before the download starts, so the size
                            ' polling below finds it.
                            File.WriteAllBytes(TempPath, New Byte() {0})
                        Catch
                        End Try
                        Dim ProcessDownloaderYT As New Process
                        ProcessDownloaderYT.StartInfo.UseShellExecute = False
                        ProcessDownloaderYT.StartInfo.CreateNoWindow = True
                        ProcessDownloaderYT.StartInfo.FileName = PathBat
                        ProcessDownloaderYT.Start()
                        Dim WaktuTungguDulu As DateTime = Now
                        Dim FileYTLength As Long = 0
                        ' Waits until the downloader exits, 20 seconds pass, or the file reaches
                        ' 900000 bytes, and then plays what is there.
                        While Not ProcessDownloaderYT.HasExited AndAlso Now.Subtract(WaktuTungguDulu).TotalSeconds < 20 AndAlso FileYTLength < 900000
                            If File.Exists(TempPath) Then
                                Try
                                    FileYTLength = FileLen(TempPath)
                                Catch
                                End Try
                            End If
                        End While
                    End If

                End If
                ' Registers the cache path in TabelJaldaLia whether or not a download ran;
                ' NambahData adds it only once.
                NambahData(TempPath)
            ElseIf PlayDorreza Then
                If TempPath.StartsWith("_DORREZA_") Then
                    ' The part after "<x>" names the remote file; its file name is the local
                    ' copy's name in DORREZA_PREVIEW.
                    Dim ListHexPath As String() = Regex.Split(TempPath, "<x>")
                    If ListHexPath.Length > 1 Then
                        Dim bKeLookKreator As Boolean = True
                        Dim sPathSample As String = Application.StartupPath & "\JaldaLia\DORREZA_PREVIEW"
                        If Not Directory.Exists(sPathSample) Then
                            Try
                                Directory.CreateDirectory(sPathSample)
                            Catch ex As Exception
                                bKeLookKreator = False
                            End Try
                        End If
                        Dim NamaFile As String = Path.GetFileName(ListHexPath(1))
                        Dim PathYMpl As String = sPathSample & "\" & NamaFile
                        ' A local copy is not fetched again; the path returned by Res_Scramble is
                        ' played instead.
                        If File.Exists(PathYMpl) Then
                            TempPath = Res_Scramble(PathYMpl, "utama")
                        Else
                            ' NextVideo sets this flag, so it is cleared before a new fetch.
                            SampleDicancel = False
                            Dim PingDorreza As String = ""
                            Using webClient_download As New System.Net.WebClient
                                Try
                                    PingDorreza = webClient_download.DownloadString(PathServerDorreza & "ck.htm")
                                Catch
                                End Try
                                ' The reply must be longer than six characters; Mid drops its
                                ' first three and last three characters, e.g. "abc1234xyz" gives
                                ' "1234". A reply that does not parse keeps -10 and skips the
                                ' fetch.
                                If PingDorreza.Length > 6 Then
                                    Dim AngkaTxt As String = Mid(PingDorreza, 4, PingDorreza.Length - 6)
                                    Dim AngkaBol As Integer = -10
                                    Try
                                        AngkaBol = CType(AngkaTxt, Integer)
                                    Catch
                                    End Try
                                    If AngkaBol >= 33 Then
                                        ' The parsed number goes through fixed arithmetic before
                                        ' use, e.g. 1453 gives 1420, then 20, then 2620.
                                        AngkaBol = AngkaBol - 33
                                        AngkaBol = AngkaBol / 71
                                        AngkaBol = AngkaBol * 131
                                        Dim MathRand As New Random
                                        Dim rnd_1 As Integer = MathRand.Next(0, 999)
                                        Dim rnd_2 As Integer = MathRand.Next(0, 999)
                                        ' The id parameter is the derived number between two
                                        ' random three-digit numbers, e.g. 42, 2620 and 7 give
                                        ' "0422620007".
                                        Dim SdTecKey As String = rnd_1.ToString("000") & AngkaBol.ToString & rnd_2.ToString("000")
                                        Dim PathUrlcode As String = HttpUtility.UrlEncode(ListHexPath(1))
                                        Dim InTerFetCode As Byte() = {}
                                        Try
                                            InTerFetCode = webClient_download.DownloadData(PathServerDorreza & "jaldalia.htm?id=" & SdTecKey & "=8=" & PathUrlcode)
                                        Catch

                                        End Try
                                        ' Only replies over 1000 bytes are saved and passed to
                                        ' ScrDorrezaVM; TempPath is taken from Res_Scramble even
                                        ' when nothing was saved.
                                        If InTerFetCode.Length > 1000 Then
                                            Try
                                                File.WriteAllBytes(PathYMpl, InTerFetCode)
                                            Catch
                                            End Try
                                            ScrDorrezaVM(PathYMpl)
                                        End If
                                        TempPath = Res_Scramble(PathYMpl, "utama")
                                    End If
                                End If
                            End Using
                        End If
                    End If
                End If
            Else
                ' "YTOFFLINE?<id>" paths point to the YouTube cache file of that id; a path with
                ' any other number of "?" parts is left unchanged.
                If TempPath.StartsWith("YTOFFLINE") Then
                    Dim SplitYTOff() As String = TempPath.Split("?")
                    If SplitYTOff.Length = 2 Then
                        TempPath = PathYTOffline & "\" & SplitYTOff(1) & ".ytd"
                    End If

                End If
                ' A local file that is not found is looked up through CekDiDriveLain.
                If Not TempPath.ToUpper.StartsWith("HTTP") Then
                    If Not File.Exists(TempPath) Then
                        TempPath = CekDiDriveLain(TempPath)
                    End If
                End If
            End If
            ' Local files other than YouTube and device files go through CekScramble, and if it
            ' reports true, the Res_Scramble result is played.
            If Not PlayYT And Not DARI_DEVICE And Not TempPath.ToUpper.StartsWith("HTTP") Then
                If CekScramble(TempPath) Then
                    TempPath = Res_Scramble(TempPath, "utama")
                End If
            End If
            ACT_PATH = TempPath
            If ACT_PATH.StartsWith("http") Then
                StartProcessPlayer()
            Else
                If File.Exists(ACT_PATH) Then
                    ' A found file's play count in TabelJaldaLia column 6 goes up by one, written
                    ' with four digits, e.g. "0007" becomes "0008"; a non-numeric count counts as
                    ' 0.
                    Dim RowDataPlay As DataRow() = TabelJaldaLia.Select("Path LIKE '" & SafeFilter(PathPlay) & "'")
                    If RowDataPlay.Length > 0 Then
                        Dim JmlhHistory As String = RowDataPlay(0).Item(6).ToString
                        Dim IdxJmlhHistory As Integer = 0
                        Try
                            IdxJmlhHistory = CInt(JmlhHistory)
                        Catch
                        End Try
                        IdxJmlhHistory += 1
                        RowDataPlay(0).Item(6) = IdxJmlhHistory.ToString("0000")
                    End If
                    StartProcessPlayer()
                Else
                    ' The song has already left the playlist, so clearing PlayerRunning lets the
                    ' next tick move on to the next song.
                    PlayerRunning = False
                End If
            End If
        Else
            StartProcessPlayer()
            ' The flag is cleared only after the start, because StartProcessPlayer reads it to add
            ' rotation and seek.
            RestartRotasi = False
        End If
    End Sub
    Private Sub StartProcessPlayer()
        Dim PathRotate As String = ""
        Dim PathSeek As String = ""
        ' Rotation and seek are added only on a rotation restart: RM90 gives rotate=1, otherwise
        ' R90 gives rotate=2, and the player seeks to the last polled VIDEO_POS.
        If RestartRotasi Then
            If RM90 Then
                PathRotate = " -vf rotate=1"
            ElseIf R90 Then
                PathRotate = " -vf rotate=2"
            End If
            PathSeek = " -ss " & VIDEO_POS
        End If
        ' A fresh Process is needed because a Process object that has already run cannot be
        ' started again for a new song.
        VidProcess = New Process
        VidProcess.StartInfo.FileName = PathPlayer
        VidProcess.StartInfo.UseShellExecute = False
        VidProcess.StartInfo.RedirectStandardInput = True
        VidProcess.StartInfo.RedirectStandardOutput = True
        VidProcess.StartInfo.CreateNoWindow = True
        VidProcess.EnableRaisingEvents = True
        ' Visualizer files are used in turn, e.g. with three files IDX_AV goes 0, 1, 2, and the
        ' fourth start uses file 0 and sets 1.
        If AUDIO_MODE Then
            Dim SPathAvusual As String = ""
            Dim PathAvisualizer As String = PathTools & "\avisualizer"
            If Directory.Exists(PathAvisualizer) Then
                Dim sAVFiles As String() = Directory.GetFiles(PathAvisualizer)
                If sAVFiles.Length > 0 Then
                    If IDX_AV < sAVFiles.Length Then
                        SPathAvusual = sAVFiles(IDX_AV)
                        IDX_AV += 1
                    Else
                        SPathAvusual = sAVFiles(0)
                        IDX_AV = 1
                    End If
                End If
            End If
            ' In audio mode VidProcess only plays sound (-vo null) and keeps the time and exit
            ' reporting.
            VidProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & AudHandle & " -vo null -slave -osdlevel 0 -msglevel identify=6 -quiet -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 100 """ & ACT_PATH & """ -af scaletempo=scale=1:speed=pitch" & PathSeek
            VidProcess.Start()
            If File.Exists(SPathAvusual) Then
                ' The visualizer plays muted (-ao null) and looping in the video panel; it is
                ' started only when a visualizer file was found.
                AudProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & VidHandle & " -slave -osdlevel 0 -really-quiet -fs -aspect " & AspekRasio.ToString(System.Globalization.CultureInfo.InvariantCulture) & " -ao null -vo direct3d """ & SPathAvusual & """ -loop 0" & PathRotate
                AudProcess.Start()
            End If
        Else
            ' In video mode VidProcess shows the picture and plays at tempo speed, while
            ' AudProcess plays the same file at volume 0 with speed=pitch, so SetPitch can change
            ' its speed and make it the audible copy.
            AspekRasio = PanelVid.Width / PanelVid.Height
            If PlayDorreza Then
                ' Dorreza songs loop in both players (-loop 0) and have no track selection.
                VidProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & VidHandle & " -slave -osdlevel 0 -msglevel identify=6 -quiet -aspect " & AspekRasio.ToString(System.Globalization.CultureInfo.InvariantCulture) & " -fs -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 100 -vo direct3d """ & ACT_PATH & """ -af scaletempo=scale=1:speed=tempo -speed 1" & PathRotate & PathSeek & " -loop 0"
                AudProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & AudHandle & " -vo null -slave -osdlevel 0 -really-quiet -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 0 """ & ACT_PATH & """ -af scaletempo=scale=1:speed=pitch" & PathSeek & " -loop 0"
            ElseIf TRACK_MODE Then
                ' Track mode adds AudProcess2 so that vocal-off audio exists both at the original
                ' speed (VidProcess) and as a pitchable copy (AudProcess2).
                VidProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & VidHandle & " -slave -osdlevel 0 -msglevel identify=6 -quiet -aspect " & AspekRasio.ToString(System.Globalization.CultureInfo.InvariantCulture) & " -aid " & TRK_VCL_OFF & " -fs -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 100 -vo direct3d """ & ACT_PATH & """ -af scaletempo=scale=1:speed=tempo -speed 1" & PathRotate & PathSeek
                AudProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & AudHandle & " -vo null -slave -osdlevel 0 -really-quiet -aid " & TRK_VCL_ON & " -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 0 """ & ACT_PATH & """ -af scaletempo=scale=1:speed=pitch" & PathSeek
                AudProcess2.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & AudHandle2 & " -vo null -slave -osdlevel 0 -really-quiet -aid " & TRK_VCL_OFF & " -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 0 """ & ACT_PATH & """ -af scaletempo=scale=1:speed=pitch" & PathSeek
            Else
                VidProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & VidHandle & " -slave -osdlevel 0 -msglevel identify=6 -quiet -aspect " & AspekRasio.ToString(System.Globalization.CultureInfo.InvariantCulture) & " -fs -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 100 -vo direct3d """ & ACT_PATH & """ -af scaletempo=scale=1:speed=tempo -speed 1" & PathRotate & PathSeek
                AudProcess.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & AudHandle & " -vo null -slave -osdlevel 0 -really-quiet -ao dsound,win32, -softvol -softvol-max " & SOFTVOLMAX & " -volume 0 """ & ACT_PATH & """ -af scaletempo=scale=1:speed=pitch" & PathSeek
            End If
            ' VidProcess starts first; AudProcess2 starts only in track mode.
            VidProcess.Start()
            AudProcess.Start()
            If TRACK_MODE Then
                AudProcess2.Start()
            End If
        End If
        Try
            ' Only VidProcess output is read; the try ignores an error from starting the
            ' asynchronous read.
            VidProcess.BeginOutputReadLine()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Waits one second on the calling thread, kills the players, waits for the worker to finish,
    ''' then restarts through the worker with RestartRotasi set, so playback resumes at VIDEO_POS
    ''' with the rotation flags applied.
    ''' </summary>
    Friend Sub SetRotasi()
        If PlayerRunning Then
            Dim waktu As DateTime = Now
            Dim Dt As TimeSpan
            Do
                Dim now1 As DateTime = Now
                Dt = now1.Subtract(waktu)
            Loop While Dt.TotalMilliseconds < 1000
            RestartRotasi = True
            Try
                KillProcess()
            Catch
            End Try
            Do
            Loop While BGWPlayVideo.IsBusy
            BGWPlayVideo.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' SampleDicancel is set before the fade; once the fade kills the player, VidProcess_Exited
    ''' advances the playlist.
    ''' </summary>
    Friend Sub NextVideo()
        SampleDicancel = True
        ProsesFadeOut()

    End Sub
    ''' <summary>
    ''' Sends the volume to whichever copy is audible. Audio mode uses VidProcess. In track mode,
    ''' ChannelVal below 0 means VidProcess at pitch 0 and AudProcess2 otherwise, while 0 or more
    ''' means AudProcess. Without track mode, pitch 0 means VidProcess and AudProcess otherwise.
    ''' This follows the audible copy that SetBalance and SetPitch select.
    ''' </summary>
    Private Sub SetVolume(_vol As Integer)
        If AUDIO_MODE Then
            Try
                VidProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
            Catch
            End Try
        Else
            If TRACK_MODE Then
                If PITCH = 0 Then
                    If ChannelVal < 0 Then
                        Try
                            VidProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                        Catch
                        End Try
                    Else
                        Try
                            AudProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                        Catch
                        End Try
                    End If
                Else
                    If ChannelVal < 0 Then
                        Try
                            AudProcess2.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                        Catch
                        End Try
                    Else
                        Try
                            AudProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                        Catch
                        End Try
                    End If
                End If

            Else
                If PITCH = 0 Then
                    Try
                        VidProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                    Catch
                    End Try

                Else
                    Try
                        AudProcess.StandardInput.Write("pausing_keep_force set_property volume " & _vol.ToString & vbCrLf)
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lowers this form's opacity by 0.1 about every 100 ms in a loop on the calling thread, until
    ''' it is 0.1 or less or the player stops, then sets 0; from 1.0 this takes about 900 ms.
    ''' </summary>
    Private Sub FadeOpacity()
        If LAGI_FADE_OPACITY Then
            LAGI_FADE_OPACITY = True
            Return
        End If
        Dim waktu As DateTime = Now
        Dim Dt As TimeSpan
        ' Returns without fading when FormGrid.LagiSetDataKelihatan is set.
        If FormGrid.LagiSetDataKelihatan Then Return
        Do While PlayerRunning And Opacity > 0.1
            Dim now1 As DateTime = Now
            Dt = now1.Subtract(waktu)
            If Dt.TotalMilliseconds > 100 Then
                waktu = Now
                If Opacity > 0.1 Then
                    Opacity -= 0.1
                End If
            End If
        Loop
        Opacity = 0
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke: the volume goes 90, 80 and so on down to 0, one step
    ''' about every 100 ms (about one second), then the form fades, and the player is killed if it
    ''' is still running.
    ''' </summary>
    Private Sub ProsesFadeOut()
        LAGI_FADE_OUT = True
        Dim VolSkrg As Integer = 100
        Dim waktu As DateTime = Now
        Dim Dt As TimeSpan
        Me.Invoke(Sub()
                      Do While PlayerRunning And VolSkrg >= 10
                          Dim now1 As DateTime = Now
                          Dt = now1.Subtract(waktu)
                          If Dt.TotalMilliseconds > 100 Then
                              waktu = Now
                              VolSkrg -= 10
                              SetVolume(VolSkrg)
                          End If
                      Loop
                      FadeOpacity()
                      If PlayerRunning Then
                          KillProcess()
                      End If
                  End Sub)
        LAGI_FADE_OUT = False
    End Sub
    ''' <summary>
    ''' Each kill has its own try, so a player that never started or already exited does not keep
    ''' the others from being killed.
    ''' </summary>
    Private Sub KillProcess()
        Try
            VidProcess.Kill()
        Catch
        End Try
        Try
            AudProcess.Kill()
        Catch
        End Try
        Try
            AudProcess2.Kill()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Every running copy gets the same "pause" toggle so the muted copies stay in step with
    ''' VidProcess.
    ''' </summary>
    Friend Sub PlayPause()
        If PlayerRunning Then
            PlayerPose = Not PlayerPose
            Try
                VidProcess.StandardInput.Write("pause" & vbCrLf)
            Catch
            End Try
            Try
                AudProcess.StandardInput.Write("pause" & vbCrLf)
            Catch
            End Try
            If TRACK_MODE Then
                Try
                    AudProcess2.StandardInput.Write("pause" & vbCrLf)
                Catch
                End Try
            End If
        End If
    End Sub
#End Region
#Region "Youtube"
    ''' <summary>
    ''' Adds a YouTube song to TabelJaldaLia under its cache path once, with the title and singer of
    ''' the song being played, a timestamp, a count of "1", channel "-1" and volume "100".
    ''' </summary>
    Private Sub NambahData(_ytPath As String)
        Dim DtRowKetemuLagi As DataRow() = TabelJaldaLia.Select("Path Like '" & SafeFilter(_ytPath) & "'")
        If DtRowKetemuLagi.Length > 0 Then Return
        Dim rwNew As DataRow = TabelJaldaLia.NewRow
        rwNew(0) = JdlNowPlay
        rwNew(1) = PenyanyiNowPlay
        rwNew(2) = "YOUTUBE"
        rwNew(3) = "YOUTUBE"
        rwNew(4) = _ytPath
        rwNew(5) = Now.ToString("yyyy-MM-dd HH:mm:ss")
        rwNew(6) = "1"
        rwNew(7) = "YOUTUBE"
        rwNew(8) = "-1"
        rwNew(9) = "100"
        rwNew(10) = "0"
        rwNew(11) = "0"
        rwNew(12) = "0"
        rwNew(13) = "0"
        rwNew(14) = "0"
        rwNew(15) = ""
        TabelJaldaLia.Rows.Add(rwNew)
    End Sub


#End Region
#Region "CekIndeksLagu"
    ''' <summary>
    ''' Result of the check worker: true only when the key read from the file matches one of the
    ''' entries collected from the WMI results.
    ''' </summary>
    Dim CtrlLoad As Boolean = False
    ReadOnly AudioAwal As New List(Of String)
    ReadOnly ChannelKiri As New List(Of String)
    ''' <summary>
    ''' Thirty-six characters; IndexOf maps a character to a position from 0 to 35, used for both
    ''' substitution directions below.
    ''' </summary>
    ReadOnly tHuruf As String = "0123456789abcdefghijklmnopqrstuvwxyz"
    Dim tTengah As String = ""
    ReadOnly DtAudioAwal As New DataTable
    Dim isiPerBaris As String()
    Dim tRand As New Random
    Private Sub BGWCekIndeksLagu_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGWCekIndeksLagu.DoWork
        ' Results are reset first, so a failed or skipped step leaves CtrlLoad false and
        ' KioskLevel at "o".
        CtrlLoad = False
        tRand = New Random
        KioskLevel = "o"
        AudioAwal.Clear()
        ChannelKiri.Clear()
        DtAudioAwal.Rows.Clear()
        DtAudioAwal.Columns.Clear()
        DtAudioAwal.Columns.Add("Judul")
        DtAudioAwal.Columns.Add("Isi")
        Dim PathSilangit As String = Application.StartupPath & "\JaldaLia\tools\silangit.flv"
        If File.Exists(PathSilangit) Then
            Dim IsiSilangit As Byte() = File.ReadAllBytes(PathSilangit)
            ' Fixed byte ranges: 181248 bytes after the first 10000 form the text block, and 1024
            ' bytes from offset 191248 (the block's end) form the trailer.
            Dim DataText As Byte() = IsiSilangit.Skip(10000).Take(181248).ToArray
            Dim Halimun As String = System.Text.Encoding.UTF8.GetString(DataText)
            ' The undecrypted block is kept, because Halimun is cleared before the second
            ' decryption further down.
            tTengah = Halimun
            Dim bBerhasil As Boolean = True
            Dim dList As New AudioLoader
            Dim ArrDesKripsi() As String = {}
            Try
                Halimun = dList.DecryptData(Halimun)
            Catch
                bBerhasil = False
            End Try
            If bBerhasil Then
                isiPerBaris = Regex.Split(Halimun, System.Environment.NewLine)
                ArrDesKripsi = Regex.Split(System.Text.Encoding.UTF8.GetString(IsiSilangit.Skip(191248).Take(1024).ToArray), "14617")
                IsiSilangit = {0}
                DataText = {0}
                ' The decrypted block must have exactly 36 lines; otherwise it is emptied, so the
                ' later steps have nothing to use.
                If isiPerBaris.Count <> 36 Then
                    IsiSilangit = {0}
                    DataText = {0}
                    Halimun = ""
                End If
            Else
                IsiSilangit = {0}
                DataText = {0}
                Halimun = ""
            End If

            ' The rest runs only when the trailer splits on "14617" into three parts with the
            ' expected first part.
            If ArrDesKripsi.Length = 3 AndAlso ArrDesKripsi(0) = "androidRemotePort" Then
                Dim ArrCaption() As String = Regex.Split(Halimun.Replace(System.Environment.NewLine, vbTab), vbTab)
                Halimun = ""
                AudioAwal.Clear()
                DtAudioAwal.Rows.Clear()
                Dim Deskripsi As String = ""
                Dim CaptionAudio As String = ""
                ' The WMI query text and the property names read below are produced by dList at
                ' run time.
                Dim QryAsal As System.Management.ManagementObjectSearcher = New ManagementObjectSearcher(dList.DecryptData(""))
                For Each hasil As ManagementBaseObject In QryAsal.Get()
                    Deskripsi = ""
                    CaptionAudio = ""
                    Try
                        Deskripsi = hasil.Item(dList.DecryptData("")).ToString.Trim
                    Catch
                    End Try
                    Deskripsi = Regex.Replace(Deskripsi, "[^a-zA-Z0-9\s\-]", "")
                    ' An entry qualifies with a description longer than three characters that does
                    ' not start with "Generic", a caption of 6 to 99 letters and digits, and a
                    ' size over 3 GB after rounding to whole GB.
                    If Deskripsi.Length > 3 And Not Deskripsi.StartsWith("Generic") Then
                        Try
                            CaptionAudio = hasil.Item(dList.DecryptData("")).ToString.Trim
                        Catch
                        End Try
                        CaptionAudio = Regex.Replace(CaptionAudio, "[^a-zA-Z0-9]", "")
                        If CaptionAudio.Length > 5 And CaptionAudio.Length < 100 Then
                            Dim Ukuran As Long = 0
                            Try
                                Ukuran = CType(hasil.Item(dList.DecryptData("")).ToString, Long)
                            Catch
                            End Try
                            If Ukuran > 0 Then
                                Dim TEnd As String = ""
                                Dim SGB As Long = 0
                                ' Bytes to GB with rounding, e.g. 500107862016 bytes gives 466.
                                SGB = CType((Ukuran / 1024) / 1024 / 1024, Long)
                                If SGB > 3 Then
                                    CaptionAudio = CaptionAudio.ToLower
                                    ' Next excludes its upper bound, so the chosen line is never
                                    ' the last one; the chosen line is the substitution alphabet
                                    ' for this entry.
                                    Dim IdxAcak As Integer = tRand.Next(0, ArrCaption.Count - 1)
                                    Dim Gedangna As String = Ukuran.ToString("000000000000000")
                                    Dim HexUba2 As Integer = CaptionAudio.Length
                                    ' The 15-digit size followed by the 2-digit caption length,
                                    ' e.g. size 500107862016 and length 12 give
                                    ' "00050010786201612".
                                    Dim Playjana As String = Gedangna & HexUba2.ToString("00")
                                    Dim Halo As String = System.Text.RegularExpressions.Regex.Replace(Deskripsi, "[^a-zA-Z0-9]", "")
                                    Halo = Halo.ToLower
                                    Dim BabeA As String = ""
                                    TEnd = CaptionAudio
                                    For vv As Integer = 0 To CaptionAudio.Length - 1
                                        ' Each character is replaced by the character at the same
                                        ' tHuruf position in the chosen line, e.g. "b" is position
                                        ' 11 and becomes that line's 12th character.
                                        Dim lhHuruf As Integer = tHuruf.IndexOf(CaptionAudio.Chars(vv))
                                        BabeA &= ArrCaption(IdxAcak).Chars(lhHuruf)
                                    Next
                                    CaptionAudio = BabeA
                                    BabeA = ""
                                    TEnd &= Halo
                                    For vv As Integer = 0 To Halo.Length - 1
                                        Dim lhHuruf As Integer = tHuruf.IndexOf(Halo.Chars(vv))
                                        BabeA &= ArrCaption(IdxAcak).Chars(lhHuruf)
                                    Next
                                    Halo = BabeA
                                    BabeA = ""
                                    TEnd &= Ukuran.ToString("000000000000000")
                                    For vv As Integer = 0 To Playjana.Length - 1
                                        Dim lhHuruf As Integer = tHuruf.IndexOf(Playjana.Chars(vv))
                                        BabeA &= ArrCaption(IdxAcak).Chars(lhHuruf)
                                    Next
                                    Playjana = BabeA
                                    Dim AcakStr As String = IdxAcak.ToString("0000")
                                    ' Layout: first two digits of the 4-digit line index, encoded
                                    ' caption, encoded description, third digit, encoded size
                                    ' text, fourth digit; e.g. index 7 gives "00" at the start,
                                    ' "0" in the middle and "7" at the end.
                                    Dim HasilFinal As String = AcakStr.Chars(0) & AcakStr.Chars(1) & CaptionAudio & Halo & AcakStr.Chars(2) & Playjana & AcakStr.Chars(3)
                                    Deskripsi &= " (" & SGB & " GB)"
                                    AudioAwal.Add(HasilFinal.ToLower)
                                    ' TEnd is the plain lowercase caption, description and
                                    ' 15-digit size; the key decoded below is compared with these
                                    ' entries.
                                    ChannelKiri.Add(TEnd.ToLower)
                                    DtAudioAwal.Rows.Add(Deskripsi, dList.EncryptData(HasilFinal))
                                End If
                            End If

                        End If
                    End If
                Next

                Dim CPPembayaran As String = ""
                ' The second trailer part is decrypted and reduced to lowercase letters and
                ' digits; a result of 25 characters or fewer ends the check without a match.
                CPPembayaran = dList.DecryptData(ArrDesKripsi(1))
                CPPembayaran = Regex.Replace(CPPembayaran, "[^a-zA-Z0-9]", "")
                CPPembayaran = CPPembayaran.ToLower
                If CPPembayaran.Length > 25 Then
                    Dim BabeAz As Boolean = False
                    Dim StrFungsi As String = ""
                    Dim DATASTR As String = ""
                    Try
                        DATASTR = dList.DecryptData(tTengah)
                    Catch
                    End Try
                    If DATASTR.Length > 0 Then
                        DATASTR = Regex.Replace(DATASTR, System.Environment.NewLine, vbTab)
                        Dim ListCaption() As String = Regex.Split(DATASTR, vbTab)
                        Dim IdxA As Integer = tHuruf.IndexOf(CPPembayaran.Chars(0))
                        Dim IdxB As Integer = tHuruf.IndexOf(CPPembayaran.Chars(CPPembayaran.Length - 1))
                        ' The first and last key characters choose the entry, e.g. "a" (10) and
                        ' "5" (5) give 10*36+5 = 365, which must be within ListCaption.
                        Dim ChannelRead As Integer = IdxA * 36 + IdxB
                        If ChannelRead >= 0 And ChannelRead < ListCaption.Length Then
                            Dim Putu As String = ""
                            ' The inner characters are mapped back: each one's position in the
                            ' chosen entry gives the tHuruf character at that position.
                            For BB As Integer = 1 To CPPembayaran.Length - 2
                                Dim PardibastardA As Integer = ListCaption(ChannelRead).IndexOf(CPPembayaran.Chars(BB))
                                Putu &= tHuruf(PardibastardA)
                            Next
                            ' Characters at positions 5 and 6 give a two-digit length that must be
                            ' from 5 to 255; otherwise nothing is set and the check fails.
                            Dim KioSken As String = Putu.Chars(5) & Putu.Chars(6)
                            Dim LevelBolKioSk As Integer = -1
                            Try
                                LevelBolKioSk = CInt(KioSken)
                            Catch
                            End Try
                            If LevelBolKioSk >= 5 And LevelBolKioSk < 256 Then
                                ' The last decoded character becomes KioskLevel.
                                Dim C_LV As String = Putu.Chars(Putu.Length - 1)
                                KioskLevel = C_LV
                                ' Kont is that many characters from position 8. The pieces around
                                ' it are reordered into Kont, then PdDebleh2, then PdDebleh1, to
                                ' form the key compared with ChannelKiri and kept in
                                ' FungsiKeyboardVM.
                                Dim Kont As String = Mid(Putu, 8, LevelBolKioSk)
                                Dim PdDebleh1 As String = Microsoft.VisualBasic.Left(Putu, 5)
                                Dim PdDebleh2 As String = Mid(Putu, 8 + LevelBolKioSk + 5, Putu.Length - LevelBolKioSk - 18)
                                PdDebleh1 &= Mid(Putu, 8 + LevelBolKioSk, 5)
                                PdDebleh1 &= Mid(Putu, Putu.Length - 5, 5)
                                StrFungsi = Putu & " -> " & KioSken & " -> " & Kont & " -> " & PdDebleh1 & " -> " & C_LV & " -> " & PdDebleh2
                                CPPembayaran = Kont & PdDebleh2 & PdDebleh1
                                StrFungsi = CPPembayaran
                                FungsiKeyboardVM = StrFungsi
                                BabeAz = True

                            End If
                        End If
                    End If
                    ' Any matching entry is enough to set CtrlLoad.
                    If BabeAz Then
                        Dim ADaLah As Boolean = False
                        For vv As Integer = 0 To ChannelKiri.Count - 1
                            If ChannelKiri(vv) = StrFungsi Then
                                ADaLah = True
                            End If
                        Next
                        If ADaLah Then
                            CtrlLoad = True
                            Return
                        End If
                    End If
                Else
                    CPPembayaran = ""
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs on the UI thread. TangtangLoad clears all counters at once. Otherwise a match clears
    ''' them so playback resumes; without a match FmRegistrasi is shown and LagiCekIndeksLagu stays
    ''' true, so PlayVideo neither starts songs nor starts another check.
    ''' </summary>
    Private Sub BGWCekIndeksLagu_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGWCekIndeksLagu.RunWorkerCompleted

        If TangtangLoad Then
            TangtangLoad = False
            LagiCekIndeksLagu = False
            BuenaBarisLagu = 0
            IndeksLagu = 0
        Else
            If CtrlLoad Then
                BuenaBarisLagu = 0
                IndeksLagu = 0
                LagiCekIndeksLagu = False
                Return
            End If
            If Not FmRegistrasi.Visible Then
                FmRegistrasi._Index = True
                FmRegistrasi.Show(Me)
            End If
            FormSolleRex.CatatBuena()
        End If
    End Sub
#End Region

#Region "PlayerOutput"
    ''' <summary>
    ''' Runs on a thread-pool thread, so UI changes go through Invoke; the outer try keeps a bad
    ''' line from breaking the read loop.
    ''' </summary>
    Private Sub VidProcess_OutputDataReceived(sender As Object, e As DataReceivedEventArgs) Handles VidProcess.OutputDataReceived
        Try
            If IsNothing(e.Data) Then Return
            VIDEO_ID_INFO &= e.Data & System.Environment.NewLine
            ' The fractional part is dropped at "." or ",", whichever the player prints, e.g.
            ' "ID_LENGTH=215.34" gives 215; text that does not parse leaves 100.
            If e.Data.StartsWith("ID_LENGTH=") Then
                Dim FileLength As String = e.Data.Split("=")(1)
                If FileLength.Contains(".") Then
                    FileLength = FileLength.Split(".")(0)
                ElseIf FileLength.Contains(",") Then
                    FileLength = FileLength.Split(",")(0)
                End If
                VIDEO_LENGTH = 100
                Try
                    VIDEO_LENGTH = CInt(FileLength)
                Catch
                End Try
                Me.Invoke(Sub()
                              Try
                                  FormLayar.LabelVidLength.Text = TimeSpan.FromSeconds(VIDEO_LENGTH).ToString
                                  FormGrid.LabelVidLength.Text = TimeSpan.FromSeconds(VIDEO_LENGTH).ToString
                              Catch
                              End Try

                          End Sub)
            ElseIf e.Data.StartsWith("ID_VIDEO_WIDTH=") Then
                Dim PV_WIDTH() As String = e.Data.Split("=")
                Try
                    VIDEO_WIDTH = CInt(PV_WIDTH(1))
                Catch
                End Try
            ElseIf e.Data.StartsWith("ID_VIDEO_HEIGHT=") Then
                Dim PV_HIGHT() As String = e.Data.Split("=")
                Try
                    VIDEO_HEIGHT = CInt(PV_HIGHT(1))
                Catch
                End Try
            ElseIf e.Data.StartsWith("Starting playback") Then
                ' The player has begun playing, so loading is over; StartingPlayBack applies the
                ' per-song settings only on the first such line.
                LagiLoadVideo = False
                If Not PLAYBACK_SUDAH_START Then
                    StartingPlayBack()
                End If
            ElseIf e.Data.StartsWith("ANS_TIME_POSITION=") Then
                ' Whole seconds of the polled position, e.g. "ANS_TIME_POSITION=73.9" gives 73;
                ' unparsable text gives 0.
                Dim PosVid As String = e.Data.Split("=")(1)
                If PosVid.Contains(".") Then
                    PosVid = PosVid.Split(".")(0)
                ElseIf PosVid.Contains(",") Then
                    PosVid = PosVid.Split(",")(0)
                End If
                VIDEO_POS = 0
                Try
                    VIDEO_POS = CInt(PosVid)
                Catch
                End Try
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Needs the new processes running, because the settings commands go to their standard input;
    ''' it is called from the output thread, so UI work is invoked.
    ''' </summary>
    Private Sub StartingPlayBack()
        PLAYBACK_SUDAH_START = True
        PLBerubah()
        SetEQ()
        SetBalance()
        If RestartRotasi Then
            If PITCH <> 0 Then

                SetPitch()
            End If

        End If
        ' The rest runs on the UI thread, so this form's fade-in blocks it until the opacity
        ' reaches 0.9, taking about 900 ms.
        Me.Invoke(Sub()
                      FormLayar.LblPitchVal.Text = PITCH.ToString
                      FormGrid.LblPitch.Text = PITCH.ToString
                      FormLayar.BtnPlay.Text = "PAUSE"

                      If VALHALLA_MODE Then
                          FormShading.PnlPlay.BackgroundImage = TombolPause_Rsc
                      Else
                          FormLayar.BtnPlay.BackgroundImage = TombolPause_Rsc
                      End If

                      Try
                          FormGrid.BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPauseCircle.png")
                      Catch
                      End Try

                      If Not AR_MONITOR Then
                          If Not AUDIO_MODE Then
                              ' Invariant culture keeps "." as the decimal separator, e.g. 1280 by
                              ' 720 gives "1.7777777777777777".
                              Dim ASR_Str As String = (VIDEO_WIDTH / VIDEO_HEIGHT).ToString(System.Globalization.CultureInfo.InvariantCulture)
                              Try
                                  VidProcess.StandardInput.Write("switch_ratio " & ASR_Str & vbCrLf)
                              Catch
                              End Try

                          End If
                      End If
                      Dim waktu As DateTime = Now
                      Dim Dt As TimeSpan
                      While Opacity < 0.9
                          Dim now1 As DateTime = Now
                          Dt = now1.Subtract(waktu)
                          If Dt.TotalMilliseconds > 100 Then
                              Opacity += 0.1
                              waktu = Now
                          End If
                      End While
                      Opacity = 1

                      FormRT.Show(Me)
                  End Sub)
    End Sub
    ''' <summary>
    ''' Sends the equalizer to VidProcess, and to AudProcess only outside audio mode, where
    ''' AudProcess plays the same song.
    ''' </summary>
    Private Sub SetEQ()
        If Not PlayerRunning Then Return
        If EQ.Length <= 5 Then Return
        Try
            VidProcess.StandardInput.Write("af_add equalizer=" & EQ & vbCrLf)
        Catch
        End Try
        If AUDIO_MODE Then Return
        Try
            AudProcess.StandardInput.Write("af_add equalizer=" & EQ & vbCrLf)
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' The fraction is scaled by the length, e.g. 0.25 of 200 seconds seeks to 50. All copies get
    ''' the same seek so they stay aligned.
    ''' </summary>
    Friend Sub Set_Time_Pos(_persen As Single)
        If Not PlayerRunning Then Return
        If VIDEO_LENGTH <= 0 Then Return
        VIDEO_POS = _persen * VIDEO_LENGTH
        If AUDIO_MODE Then
            Try

                VidProcess.StandardInput.Write("set_property time_pos " & VIDEO_POS.ToString & vbCrLf)
            Catch
            End Try
        Else
            Try
                VidProcess.StandardInput.Write("set_property time_pos " & VIDEO_POS.ToString & vbCrLf)
            Catch
            End Try
            Try
                AudProcess.StandardInput.Write("set_property time_pos " & VIDEO_POS.ToString & vbCrLf)
            Catch
            End Try
            If TRACK_MODE Then
                Try
                    AudProcess2.StandardInput.Write("set_property time_pos " & VIDEO_POS.ToString & vbCrLf)
                Catch
                End Try
            End If
        End If
        ' The button is set to the playing state, since these seek commands, unlike most others
        ' here, lack the pausing_keep_force prefix.
        SetButtonGakPose()
    End Sub
    ''' <summary>
    ''' The percent text goes to the player unchanged; the copies are kept in step as in
    ''' Set_Time_Pos.
    ''' </summary>
    Friend Sub Set_Persen_pos(_pos As String)
        If Not PlayerRunning Then Return

        If AUDIO_MODE Then
            Try
                VidProcess.StandardInput.Write("set_property percent_pos " & _pos & vbCrLf)
            Catch
            End Try
        Else
            Try
                VidProcess.StandardInput.Write("set_property percent_pos " & _pos & vbCrLf)
            Catch
            End Try
            Try
                AudProcess.StandardInput.Write("set_property percent_pos " & _pos & vbCrLf)
            Catch
            End Try
            If TRACK_MODE Then
                Try
                    AudProcess2.StandardInput.Write("set_property percent_pos " & _pos & vbCrLf)
                Catch
                End Try
            End If
        End If
        SetButtonGakPose()
    End Sub
    Private Sub VidProcess_ErrorDataReceived(sender As Object, e As DataReceivedEventArgs) Handles VidProcess.ErrorDataReceived
    End Sub
    Friend Sub Switch_Rasio(_full As Boolean)
        ' Resizing applies only when the video shares the single screen with the controls, and
        ' only while playing.
        If (JumlahLayar <= 1 Or Force1Screen) AndAlso PlayerRunning Then
            If _full Then
                PanelVid.Height = Me.Height
                PanelVid.Top = 0
            Else
                ' For example, a form 1080 high with a 100-high control panel gives a panel height
                ' of 702 and a top of 278.
                PanelVid.Height = Me.Height * TG_PNL_NO_FS / 100
                PanelVid.Top = Me.Height - PanelVid.Height - FormLayar.PanelControl.Height
            End If
            Dim ASR_Str As String = (PanelVid.Width / PanelVid.Height).ToString(System.Globalization.CultureInfo.InvariantCulture)
            If Not AR_MONITOR Then
                ASR_Str = (VIDEO_WIDTH / VIDEO_HEIGHT).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            SetButtonGakPose()
            ' In audio mode the picture is the visualizer in AudProcess, so the ratio goes there.
            If AUDIO_MODE Then
                Try
                    AudProcess.StandardInput.Write("switch_ratio " & ASR_Str & vbCrLf)
                Catch
                End Try
            Else
                Try
                    VidProcess.StandardInput.Write("switch_ratio " & ASR_Str & vbCrLf)
                Catch
                End Try
            End If
        End If
    End Sub
    Private Sub SetButtonGakPose()
        PlayerPose = False
        FormLayar.BtnPlay.Text = "PAUSE"

        If VALHALLA_MODE Then
            FormShading.PnlPlay.BackgroundImage = TombolPause_Rsc
        Else
            FormLayar.BtnPlay.BackgroundImage = TombolPause_Rsc
        End If
        Try
            FormGrid.BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPauseCircle.png")
        Catch
        End Try
    End Sub
    Friend Sub Switch_ASR_Video()
        If Not PlayerRunning Then Return
        ' The panel ratio is taken before the toggle and replaced by the video's own ratio when
        ' the new mode is video ratio.
        Dim ASR_Str As String = (PanelVid.Width / PanelVid.Height).ToString(System.Globalization.CultureInfo.InvariantCulture)
        AR_MONITOR = Not AR_MONITOR
        If AR_MONITOR Then
            FormLayar.BtnASR.BackColor = Color.Transparent
            FormLayar.BtnASR.Text = "A_RASIO MONITOR"
        Else
            FormLayar.BtnASR.BackColor = Color.Blue
            FormLayar.BtnASR.Text = "A_RASIO VIDEO"
            ASR_Str = (VIDEO_WIDTH / VIDEO_HEIGHT).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        If AUDIO_MODE Then
            Try
                AudProcess.StandardInput.Write("switch_ratio " & ASR_Str & vbCrLf)
            Catch
            End Try
        Else
            Try
                VidProcess.StandardInput.Write("switch_ratio " & ASR_Str & vbCrLf)
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' In track mode exactly one copy is made audible. ChannelVal below 0 selects vocals off:
    ''' VidProcess at pitch 0, AudProcess2 when pitched. Otherwise AudProcess plays the vocal track
    ''' at any pitch. Without track mode, ChannelVal/100 becomes the balance.
    ''' </summary>
    Friend Sub SetBalance()
        If TRACK_MODE Then
            If ChannelVal < 0 Then
                If PITCH = 0 Then

                    Try
                        VidProcess.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess2.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                Else

                    Try
                        VidProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess2.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                    Catch
                    End Try
                End If
            Else
                If PITCH = 0 Then

                    Try
                        VidProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess2.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                Else

                    Try
                        VidProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                    Catch
                    End Try
                    Try
                        AudProcess2.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                    Catch
                    End Try
                End If

            End If

        Else
            Dim BalanceVal As Double = ChannelVal / 100
            ' For example, ChannelVal 50 gives 0.5, and -0.5 when Channel is "1".
            If Channel = "1" Then BalanceVal = -BalanceVal
            Dim BalStr As String = BalanceVal.ToString(System.Globalization.CultureInfo.InvariantCulture)
            If AUDIO_MODE Then
                Try
                    VidProcess.StandardInput.Write("pausing_keep_force set_property balance " & BalStr & vbCrLf)
                Catch
                End Try
            Else
                Try
                    VidProcess.StandardInput.Write("pausing_keep_force set_property balance " & BalStr & vbCrLf)
                Catch
                End Try
                Try
                    AudProcess.StandardInput.Write("pausing_keep_force set_property balance " & BalStr & vbCrLf)
                Catch
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each PITCH step is one semitone, e.g. PITCH 2 gives a speed of about 1.1225 and -2 about
    ''' 0.8909; values outside -7 to 7 send nothing except in audio mode.
    ''' </summary>
    Friend Sub SetPitch()
        If Not PlayerRunning Then Return
        ' In audio mode VidProcess was started with the pitch speed filter, so its own speed is
        ' changed.
        If AUDIO_MODE Then
            Dim AudioSpeed As Double = 1.0594630943592953 ^ PITCH
            Try
                VidProcess.StandardInput.Write("pausing_keep_force set_property speed " & AudioSpeed.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf)
            Catch
            End Try
            Return
        End If
        ' Both pitchable copies get the speed, then SetBalance picks which copy is heard for the
        ' new PITCH.
        If TRACK_MODE Then
            If PITCH >= -7 And PITCH <= 7 Then

                Dim AudioSpeed As Double = 1.0594630943592953 ^ PITCH
                Try
                    AudProcess.StandardInput.Write("pausing_keep_force set_property speed " & AudioSpeed.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf)
                Catch
                End Try
                Try
                    AudProcess2.StandardInput.Write("pausing_keep_force set_property speed " & AudioSpeed.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf)
                Catch
                End Try
                SetBalance()
            End If
        Else
            ' Back at pitch 0, the original-speed VidProcess is made audible again, and AudProcess
            ' keeps its last speed but is muted.
            If PITCH = 0 Then

                Try
                    VidProcess.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                Catch
                End Try
                Try
                    AudProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                Catch
                End Try
            ElseIf PITCH >= -7 And PITCH <= 7 Then
                Dim AudioSpeed As Double = 1.0594630943592953 ^ PITCH
                Try
                    AudProcess.StandardInput.Write("pausing_keep_force set_property speed " & AudioSpeed.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf)
                Catch
                End Try

                Try
                    VidProcess.StandardInput.Write("pausing_keep_force set_property volume 0" & vbCrLf)
                Catch
                End Try
                Try
                    AudProcess.StandardInput.Write("pausing_keep_force set_property volume 100" & vbCrLf)
                Catch
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread. A rotation restart kills the player without ending the song;
    ''' otherwise the song counts as finished and the next tick can start the next one.
    ''' </summary>
    Private Sub VidProcess_Exited(sender As Object, e As EventArgs) Handles VidProcess.Exited
        LagiLoadVideo = False
        If Not RestartRotasi Then
            Try
                AudProcess.Kill()
            Catch
            End Try
            VIDEO_POS = 0
            VIDEO_LENGTH = 100
            IndeksLagu += 1
            PlayerRunning = False
            Try
                Me.Invoke(Sub()


                              FormLayar.BtnPlay.Text = "PLAY"

                              If VALHALLA_MODE Then
                                  FormShading.PnlPlay.BackgroundImage = TombolPlay_Rsc
                              Else
                                  FormLayar.BtnPlay.BackgroundImage = TombolPlay_Rsc
                              End If

                              Try
                                  FormGrid.BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPlayCircle.png")
                              Catch
                              End Try

                          End Sub)
            Catch
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Also clears the flag when the worker started no player, e.g. for a missing file.
    ''' </summary>
    Private Sub BGWPlayVideo_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGWPlayVideo.RunWorkerCompleted
        LagiLoadVideo = False
    End Sub
#End Region
#Region "ScrVM"
    ''' <summary>
    ''' Rewrites a file in place unless it already starts with the marker. A temporary copy gets the
    ''' marker, then the file in 1 MiB blocks. In each full block the 256 pieces of 4 KiB are put in
    ''' reverse order, while a shorter last block stays as read. The copy then replaces the file
    ''' content, and any exception deletes the file.
    ''' </summary>
    Private Sub ScrDorrezaVM(_path As String)
        Dim BisaDeleteNonScrFile As Boolean = True
        Try
            Dim PathFile As String = _path
            Dim ScrMark As String = "JaldaLia" & vbTab & ScramblePass
            Dim ScrMarkByte As Byte() = System.Text.Encoding.Unicode.GetBytes(ScrMark)
            Dim RresultCek(ScrMarkByte.Length) As Byte
            Dim GagalBlas As String = "OK"
            Dim fInfo As FileInfo = New FileInfo(PathFile)
            Dim numBytes As Long = fInfo.Length
            ' Files no longer than the marker are left untouched.
            If numBytes > ScrMarkByte.Length Then
                Dim fStream As New FileStream(PathFile, FileMode.Open, FileAccess.Read)
                Using fStream
                    fStream.Seek(0, SeekOrigin.Begin)
                    fStream.Read(RresultCek, 0, ScrMarkByte.Length)
                End Using
                Dim bDibikin As Boolean = False
                If Not System.Text.Encoding.Unicode.GetString(RresultCek).StartsWith(ScrMark) Then
                    bDibikin = True
                End If
                If bDibikin Then
                    Dim PathTemp As String = System.IO.Path.GetTempPath
                    Dim NamaFile As String = System.IO.Path.GetFileName(PathFile)
                    Dim TempScr As String = PathTemp & NamaFile
                    File.WriteAllBytes(TempScr, ScrMarkByte)
                    fStream = New FileStream(PathFile, FileMode.Open, FileAccess.Read)
                    Using fStream
                        Dim GedeBatas As Integer = &H100000
                        Dim JmlhByte As Integer = &H1000
                        Dim ChByte(GedeBatas) As Byte
                        Dim DupChByte(GedeBatas) As Byte
                        fStream.Seek(0, SeekOrigin.Begin)
                        Dim bytesRead = fStream.Read(ChByte, 0, GedeBatas)
                        Do While 0 < bytesRead
                            Dim readJstKiri As String
                            ' For example, a 2.5 MiB file has two full blocks reordered and a 0.5
                            ' MiB tail copied as it is.
                            If bytesRead = GedeBatas Then
                                For bb As Integer = 0 To 255
                                    Array.Copy(ChByte, JmlhByte * (255 - bb), DupChByte, JmlhByte * bb, JmlhByte)
                                Next
                                Array.Copy(DupChByte, ChByte, GedeBatas)
                            End If
                            readJstKiri = ProsesScramble(ChByte, bytesRead, TempScr)
                            If Not readJstKiri.Equals("OK") Then
                                GagalBlas = readJstKiri
                                bytesRead = 0
                            Else
                                bytesRead = fStream.Read(ChByte, 0, GedeBatas)
                            End If
                        Loop
                    End Using
                    If GagalBlas.Equals("OK") Then
                        ' The original is emptied first and then refilled by appending the
                        ' temporary copy block by block.
                        File.WriteAllBytes(PathFile, New Byte() {})
                        fStream = New FileStream(TempScr, FileMode.Open, FileAccess.Read)
                        Using fStream

                            Dim GedeBatas As Integer = &H100000
                            Dim ChByte(GedeBatas) As Byte
                            fStream.Seek(0, SeekOrigin.Begin)
                            Dim bytesRead = fStream.Read(ChByte, 0, GedeBatas)
                            Do While 0 < bytesRead
                                Try
                                    Dim fStrOri As New FileStream(PathFile, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                                    fStrOri.Write(ChByte, 0, bytesRead)
                                    fStrOri.Close()
                                    bytesRead = fStream.Read(ChByte, 0, GedeBatas)
                                Catch ex As Exception
                                    GagalBlas = ex.ToString
                                    bytesRead = 0
                                End Try

                            Loop
                        End Using
                        Try
                            File.Delete(TempScr)
                        Catch
                        End Try
                    End If
                End If
            End If
        Catch
            BisaDeleteNonScrFile = False

        End Try
        If Not BisaDeleteNonScrFile Then
            Try
                File.Delete(_path)
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Appends the given number of bytes to the temporary file and returns "OK", or the exception
    ''' text, which ends the caller's loop.
    ''' </summary>
    Private Function ProsesScramble(buffer As Byte(), gedangna As Integer, TempPathScr As String) As String
        Try
            Dim fStrKanan As New FileStream(TempPathScr, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
            fStrKanan.Write(buffer, 0, gedangna)
            fStrKanan.Close()
            Return "OK"
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Raises this form, and FmLayar2 when it is in use, by 0.1 per tick until 0.9, then sets both
    ''' to 1 and stops.
    ''' </summary>
    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.9 Then
            If JumlahLayar > 1 And Not Force1Screen Then
                If FmLayar2.Opacity < 0.9 Then
                    FmLayar2.Opacity += 0.1
                End If
            End If
            Opacity += 0.1
        Else
            TimerNongol.Stop()
            Opacity = 1
            If JumlahLayar > 1 And Not Force1Screen Then
                FmLayar2.Opacity = 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Raises the count in column 6 of the first row with the playing path in TabelTake1000 and
    ''' TabelJaldaLia, written with five digits, e.g. "00012" becomes "00013"; a non-numeric count
    ''' becomes 1.
    ''' </summary>
    Private Sub UpdateFavCount()
        Dim Data_Baris_TT() As DataRow = TabelTake1000.Select("Path LIKE '" & SafeFilter(PATHNOWPLAY) & "'")
        If Data_Baris_TT.Length > 0 Then
            Dim NewFav As Integer = 0
            Try
                NewFav = CInt(Data_Baris_TT(0).Item(6))
            Catch
            End Try
            NewFav += 1
            Data_Baris_TT(0).Item(6) = NewFav.ToString("00000")
        End If
        Dim Data_Baris_XX() As DataRow = TabelJaldaLia.Select("Path LIKE '" & SafeFilter(PATHNOWPLAY) & "'")
        If Data_Baris_XX.Length > 0 Then
            Dim NewFav As Integer = 0
            Try
                NewFav = CInt(Data_Baris_XX(0).Item(6))
            Catch
            End Try
            NewFav += 1
            Data_Baris_XX(0).Item(6) = NewFav.ToString("00000")

        End If

        ' In client mode or for one Rsl value, the top-mixes table is also updated, or gets a copy
        ' of the TabelJaldaLia row with its raised count, and the server is told.
        If Rsl = "VIPKARAOKE" Or ClientMode Then
            Dim Data_Baris() As DataRow = TabelVipTopMixes.Select("Path LIKE '" & SafeFilter(PATHNOWPLAY) & "'")
            If Data_Baris.Length > 0 Then
                Dim NewFav As Integer = 0
                Try
                    NewFav = CInt(Data_Baris(0).Item(6))
                Catch
                End Try
                NewFav += 1
                Data_Baris(0).Item(6) = NewFav.ToString("00000")

            Else
                If Data_Baris_XX.Length > 0 Then
                    TabelVipTopMixes.Rows.Add(Data_Baris_XX(0).ItemArray)
                End If
            End If
            ' Only one report runs at a time, so a song that starts while one is still running is
            ' not reported.
            If Not BGWUpdateFavCountVIP.IsBusy Then
                BGWUpdateFavCountVIP.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BGWUpdateFavCountVIP_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGWUpdateFavCountVIP.DoWork
        Using webClient_download As New System.Net.WebClient
            Try
                ' Port 14600 with the URL-encoded path; the reply and any failure are ignored.
                webClient_download.DownloadString("http://" & VIPKARAOKESERVERIP & ":14600/update_fav_count.htm?path=" & HttpUtility.UrlEncode(PATHNOWPLAY))
            Catch
            End Try
        End Using
    End Sub

    Private Sub PanelVid_Click(sender As Object, e As EventArgs) Handles PanelVid.Click, Me.Click
        If Rsl = "VIP Karaoke" Then
            ' For one Rsl value, an Alt-click opens FmSetRoomIndeks, closing and reopening it when
            ' it is already shown.
            If My.Computer.Keyboard.AltKeyDown Then

                If Not FmSetRoomIndeks.Visible Then
                    FmSetRoomIndeks.Show(Me)
                Else
                    FmSetRoomIndeks.Close()
                    FmSetRoomIndeks.Show(Me)
                End If
            End If
        End If
    End Sub
End Class
