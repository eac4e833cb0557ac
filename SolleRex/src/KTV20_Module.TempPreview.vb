' Loads and runs song previews in the background for three kinds of source, then updates the
' preview form on the UI thread. BGWPreview_DoWork stops any running player, then fetches a video
' thumbnail, resolves a remote preview (cached file or server image), or finds a local file, and
' plays playable files through PlayPreviewDariBGW. BGWPreview_RunWorkerCompleted reads the flags
' DoWork left behind (FileOK, PreviewDorrezaSudahAda, InfoErrorDorrezaVM, ytbg, DorrezaBg) to
' choose the panel layout. The player process is then driven by text commands written to its
' standard input, and it reports length and position through parsed output lines.
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net
Imports System.Web


Partial Public Class FormLayar
    Inherits Form


    '----process player------
    Private WithEvents PreVid As Process

    '=========BGW=====================
    Private Sub BGWPreview_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWPreview.DoWork
        ' FileOK starts true on every run, and only the failing branches below clear it; the
        ' completion handler uses it to choose between the playback layout and the "not found"
        ' layout.
        FileOK = True

        Try
            ' The empty Catch covers the first run, when PreVid is still Nothing, and a player
            ' that has already exited.
            PreVid.Kill()
        Catch
        End Try

        If isYT Then
            tytidbg = _temp_path_preview

            ' The button image is assigned first so that ytbg still holds an image if the
            ' thumbnail download fails.
            ytbg = My.Resources.yt_btn_1
            Dim ThumbImageUrl As String = "https://img.youtube.com/vi/" & tytidbg & "/0.jpg"

            Using client As New WebClient
                Try
                    ytbg = Bitmap.FromStream(New MemoryStream(client.DownloadData(ThumbImageUrl)))
                Catch
                End Try
            End Using

        ElseIf isDorreza Then
            'DORREZA_PREVIEW separator <x>
            DorrezaBg = My.Resources.yt_btn_1
            InfoErrorDorrezaVM = ""

            ' The preview path must have the form "something<x>remotepath"; only the part after
            ' the separator is used below, and a string without the separator goes to the error
            ' branch.
            Dim _splt() As String = Regex.Split(_temp_path_preview, "<x>")
            If _splt.Length > 1 Then

                Dim OkToCotinu As Boolean = True
                Dim TempaDorrezaFolder As String = Application.StartupPath & "\JaldaLia\DORREZA_PREVIEW"
                If Not Directory.Exists(TempaDorrezaFolder) Then
                    Try
                        Directory.CreateDirectory(TempaDorrezaFolder)
                    Catch ex As Exception
                        OkToCotinu = False
                        InfoErrorDorrezaVM = "Gagal membuat temporary folder"
                    End Try
                End If

                If OkToCotinu Then
                    Dim _namafile As String = System.IO.Path.GetFileName(_splt(1))
                    ' The cached file is named only by the remote path's file name, so two remote
                    ' paths ending in the same file name map to the same local file.
                    Dim _localfile As String = TempaDorrezaFolder & "\" & _namafile
                    If System.IO.File.Exists(_localfile) Then
                        PreviewDorrezaSudahAda = True
                        ' A cached file is played right away, so the completion handler shows the
                        ' playback layout rather than a still image.
                        _localfile = Res_Scramble(_localfile, "prv")
                        PlayPreviewDariBGW(_localfile)
                    Else
                        PreviewDorrezaSudahAda = False
                        Dim pathKode As String = ""
                        Using client As New WebClient
                            Try
                                pathKode = client.DownloadString(PathServerDorreza & "ck.htm")
                            Catch
                            End Try

                            ' The response must be longer than six characters; Mid then drops the
                            ' first three and last three characters, e.g. "abc1453xyz" gives
                            ' "1453".
                            If pathKode.Length > 6 Then

                                Dim pathAngka As String = Mid(pathKode, 4, pathKode.Length - 6)
                                Dim ANGKA As Integer = -10
                                Try
                                    ANGKA = CInt(pathAngka)
                                Catch
                                End Try
                                ' Values that fail to parse stay at -10 and skip the request.
                                ' Tracing "1453": 1453 - 33 = 1420, 1420 / 71 = 20, 20 * 131 =
                                ' 2620; the division is assigned back to an Integer, so non-whole
                                ' results are rounded.
                                If ANGKA >= 33 Then

                                    ANGKA = ANGKA - 33
                                    ANGKA = ANGKA / 71

                                    ANGKA = ANGKA * 131

                                    Dim r As New Random()
                                    Dim RND_AWAL As Integer = r.Next(0, 999)
                                    Dim RND_AKHIR As Integer = r.Next(0, 999)
                                    ' The number is wrapped in two random three-digit blocks, e.g.
                                    ' 007 + 2620 + 415 gives "0072620415".
                                    Dim URIS As String = RND_AWAL.ToString("000") & ANGKA.ToString & RND_AKHIR.ToString("000")
                                    Dim _pathstream As String = HttpUtility.UrlEncode(_splt(1))

                                    Try
                                        Dim FinalPathServerDorreza As String = PathServerDorreza & "jaldalia.htm?id=" & URIS & "=9=" & _pathstream
                                        ' On success the server's image replaces the button image;
                                        ' on any failure DorrezaBg keeps the default and FileOK
                                        ' stays true.
                                        DorrezaBg = Bitmap.FromStream(New MemoryStream(client.DownloadData(FinalPathServerDorreza)))
                                    Catch
                                    End Try
                                End If
                            End If
                        End Using


                    End If
                Else
                    ' InfoErrorDorrezaVM already holds the folder error for the UI.
                    FileOK = False
                    Exit Sub
                End If

            Else
                FileOK = False
                InfoErrorDorrezaVM = "Path Dorreza tidak sesuai"
            End If



        Else
            Dim RSLTEMP As String = _temp_path_preview
            'parsing offline yt
            If RSLTEMP.StartsWith("YTOFFLINE") Then
                ' "YTOFFLINE?id" becomes PathYTOffline\id.ytd; a string that splits into any other
                ' number of parts is left unchanged and checked as a normal path.
                Dim splt() As String = RSLTEMP.Split("?")
                If splt.Length = 2 Then
                    RSLTEMP = PathYTOffline & "\" & splt(1) & ".ytd"
                End If
            End If
            '-----------

            If Not File.Exists(RSLTEMP) Then
                ' Missing files are looked up again through CekDiDriveLain, and its result is
                ' checked for existence again below.
                RSLTEMP = CekDiDriveLain(RSLTEMP)
            End If

            If File.Exists(RSLTEMP) Then

                ' Only files that CekScramble accepts go through Res_Scramble before playback; all
                ' others are played from their own path.
                If CekScramble(RSLTEMP) Then
                    RSLTEMP = Res_Scramble(RSLTEMP, "prv")
                End If

                PlayPreviewDariBGW(RSLTEMP)
            Else
                FileOK = False
            End If

        End If


    End Sub

    Private Sub BGWPreview_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWPreview.RunWorkerCompleted
        ' This records the requested path, not the resolved or scrambled one, so the extension
        ' check below sees the name the caller passed in.
        LastPreviewPath = _temp_path_preview
        ' An exception thrown in DoWork arrives here through e.Error and is shown as a missing
        ' file.
        If e.Error IsNot Nothing Then FileOK = False

        ' For one particular Rsl and outlet-name combination, the form is not brought up through
        ' Nongol; the rest of the layout still runs.
        If (Rsl = "VIPKARAOKE") And (NAMA_OUTLET.StartsWith("Valhalla")) Then

        Else
            My.Forms.FmPreview.Nongol()
        End If

        My.Forms.FmPreview.LblPreview.Visible = False

        If isYT Then
            My.Forms.FmPreview.PanelControl.Visible = True
            PanelInnerPreview.BackgroundImage = ytbg
            My.Forms.FmPreview.LblPreview.Visible = False
            My.Forms.FmPreview.PanelSeekBar.Visible = False
            My.Forms.FmPreview.BtnPlayPause.Visible = False
            ' Shrinking the panel to just below the add button hides the seek area, because a
            ' thumbnail preview has no playback to control.
            My.Forms.FmPreview.PanelBG2.Height = My.Forms.FmPreview.BtnAddToPlaylist.Bottom + 20

            LagiLoadPreiew = False
        ElseIf isDorreza Then

            ' A cached preview that is already playing and a failed lookup both use the
            ' playback-sized layout; only a server image without a local file falls to the
            ' image-only layout.
            If PreviewDorrezaSudahAda OrElse Not FileOK Then

                previewrun = True
                PreviewPose = False
                My.Forms.FmPreview.BtnPlayPause.BackgroundImage = My.Resources.tblpause

                My.Forms.FmPreview.PanelBG2.Height = My.Forms.FmPreview.PanelSeekBar.Bottom + 10

                If FileOK Then
                    My.Forms.FmPreview.PanelControl.Visible = True
                    My.Forms.FmPreview.PanelSeekBar.Visible = True
                    My.Forms.FmPreview.BtnPlayPause.Visible = True

                    PanelInnerPreview.BackgroundImage = Nothing
                    If InfoErrorDorrezaVM.Length > 0 Then
                        My.Forms.FmPreview.LblPreview.Text = InfoErrorDorrezaVM
                    Else
                        My.Forms.FmPreview.LblPreview.Text = "DORREZA PREVIEW"
                    End If

                Else
                    If InfoErrorDorrezaVM.Length > 0 Then
                        My.Forms.FmPreview.LblPreview.Text = InfoErrorDorrezaVM
                    Else
                        My.Forms.FmPreview.LblPreview.Text = "File not found!"
                    End If

                    My.Forms.FmPreview.PanelControl.Visible = False
                    PanelInnerPreview.BackgroundImage = Nothing
                    My.Forms.FmPreview.LblPreview.Visible = True
                End If

            Else
                My.Forms.FmPreview.PanelControl.Visible = True
                PanelInnerPreview.BackgroundImage = DorrezaBg
                My.Forms.FmPreview.LblPreview.Visible = False
                My.Forms.FmPreview.PanelSeekBar.Visible = False
                My.Forms.FmPreview.BtnPlayPause.Visible = False
                My.Forms.FmPreview.PanelBG2.Height = My.Forms.FmPreview.BtnAddToPlaylist.Bottom + 20

                LagiLoadPreiew = False
            End If


        Else


            previewrun = True
            PreviewPose = False
            My.Forms.FmPreview.BtnPlayPause.BackgroundImage = My.Resources.tblpause

            My.Forms.FmPreview.PanelBG2.Height = My.Forms.FmPreview.PanelSeekBar.Bottom + 10

            If FileOK Then
                My.Forms.FmPreview.PanelControl.Visible = True
                My.Forms.FmPreview.PanelSeekBar.Visible = True
                My.Forms.FmPreview.BtnPlayPause.Visible = True


                ' The extension match is case-sensitive, so only lower-case ".mp3" and ".wav" get
                ' the audio background.
                If LastPreviewPath.EndsWith(".mp3") Or LastPreviewPath.EndsWith(".wav") Then
                    PanelInnerPreview.BackgroundImage = My.Resources.AudioBG
                    My.Forms.FmPreview.LblPreview.Text = "Preview : Audio"
                Else
                    PanelInnerPreview.BackgroundImage = Nothing
                    My.Forms.FmPreview.LblPreview.Text = "Preview"
                End If


            Else
                My.Forms.FmPreview.LblPreview.Text = "Preview : File not found!"
                My.Forms.FmPreview.PanelControl.Visible = False
                PanelInnerPreview.BackgroundImage = Nothing
                My.Forms.FmPreview.LblPreview.Visible = True
            End If
        End If


        My.Forms.FmPreview.PBLoading.Visible = False
    End Sub

    Private Sub PlayPreviewDariBGW(_path As String)

        ' The old Process object is released before it is replaced; the player itself was already
        ' killed at the start of DoWork.
        If PreVid IsNot Nothing Then PreVid.Dispose()
        PreVid = New Process
        PreVid.StartInfo.FileName = PathPlayer

        PreVid.StartInfo.UseShellExecute = False
        PreVid.StartInfo.RedirectStandardInput = True
        PreVid.StartInfo.RedirectStandardOutput = True
        PreVid.StartInfo.CreateNoWindow = True
        PreVid.EnableRaisingEvents = True

        ' The aspect ratio is formatted with the invariant culture, so it always uses a dot as the
        ' decimal separator whatever the system locale. The window handle vHandle embeds the video
        ' in the form, slave mode accepts commands on standard input, and the identify level makes
        ' the player print the ID_ lines parsed in PreVid_OutputDataReceived.
        PreVid.StartInfo.Arguments = " -nofontconfig -noautosub -nosub -wid " & vHandle &
            " -osdlevel 0 -slave -msglevel identify=6 -quiet -fs -aspect " & AR.ToString(System.Globalization.CultureInfo.InvariantCulture) & " -ao null -vo direct3d """ & _path & """ -af scaletempo=scale=1:speed=tempo -speed 1 -loop 0"
        PreVid.Start()
        Try
            ' Asynchronous reading must start after Start; it is what raises
            ' PreVid_OutputDataReceived for each output line.
            PreVid.BeginOutputReadLine()
        Catch
        End Try

    End Sub

    '------pause preview---
    Friend Sub PausePreview()
        ' The flag is flipped before the command is sent; the same "pause" command is written in
        ' both directions, and the icon follows the flag.
        PreviewPose = Not PreviewPose
        Try
            PreVid.StandardInput.Write("pause" & vbCrLf)
        Catch
        End Try

        If PreviewPose Then
            My.Forms.FmPreview.BtnPlayPause.BackgroundImage = My.Resources.tblplay
        Else
            My.Forms.FmPreview.BtnPlayPause.BackgroundImage = My.Resources.tblpause
        End If

    End Sub

    ''' <summary>
    ''' This handler runs off the UI thread, so it only updates fields and touches no controls.
    ''' </summary>
    Private Sub PreVid_OutputDataReceived(sender As Object, e As System.Diagnostics.DataReceivedEventArgs) Handles PreVid.OutputDataReceived
        Try
            If Not IsNothing(e.Data) Then

                Dim STR As String = e.Data


                If STR.StartsWith("ID_LENGTH=") Then
                    Dim data() As String = e.Data.Split("=")
                    Dim PVLen As String = data(1)

                    ' The fraction is dropped whichever decimal separator the player prints, e.g.
                    ' "183.52" or "183,52" both give "183".
                    If PVLen.Contains(".") Then
                        PVLen = PVLen.Split(".")(0)
                    ElseIf PVLen.Contains(",") Then
                        PVLen = PVLen.Split(",")(0)
                    End If

                    ' The length falls back to 100 when the text cannot be converted, so seeking
                    ' still has a non-zero scale.
                    preview_length = 100

                    Try
                        preview_length = CInt(PVLen)

                    Catch

                    End Try
                ElseIf STR.StartsWith("Starting playback") Then
                    LagiLoadPreiew = False
                ElseIf STR.StartsWith("ANS_TIME_POSITION=") Then
                    Dim data() As String = e.Data.Split("=")
                    Dim PVpos As String = data(1)
                    Try
                        ' A value that cannot be converted leaves preview_pos at its previous
                        ' value.
                        preview_pos = CInt(PVpos)
                    Catch
                    End Try

                End If
            End If
        Catch
        End Try

    End Sub


    '-----------------------------------------------interaksi player--ini 1 process
    Private Sub FormLayar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Friend Sub PreviewSetTimePos(_persen As Single)
        If preview_length > 0 Then
            ' _persen is a fraction of the whole length, e.g. 0.25 of a 200-second preview seeks
            ' to 50; nothing happens while the length is still zero.
            preview_pos = _persen * preview_length

            Try
                ' The seek command is prefixed with pausing_keep_force so that seeking does not
                ' change whether the preview is paused or playing.
                PreVid.StandardInput.Write("pausing_keep_force set_property time_pos " & preview_pos.ToString & vbCrLf)
            Catch
            End Try
        End If

    End Sub

    Friend Sub BlinkBlink()
        ' Resetting the counter while the timer is running restarts the blink sequence instead of
        ' starting a second one.
        ctr_ = 0
        If Not TmrBlinkBlink.Enabled Then
            TmrBlinkBlink.Start()
        End If
    End Sub

    Private Sub TmrBlinkBlink_Tick(sender As System.Object, e As System.EventArgs) Handles TmrBlinkBlink.Tick

        ' Starting from 0, the label is toggled on 11 ticks; the next tick stops the timer and
        ' always leaves the label visible.
        If ctr_ > 10 Then
            TmrBlinkBlink.Stop()
            LblUserVhl.Visible = True
            Exit Sub

        End If

        ctr_ += 1

        LblUserVhl.Visible = Not LblUserVhl.Visible

    End Sub

End Class
