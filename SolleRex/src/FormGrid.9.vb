Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Web

Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form

    Private BtnScrollDiDown As Boolean = False

#Region "Kontrol pemutar"

    ''' <summary>
    ''' Pauses or resumes the running song. With nothing playing it is the PLAY press that lets the
    ''' player start the playlist when option 26 (auto run) is off.
    ''' </summary>
    Friend Sub SetPlayPause()
        If PlayerRunning Then
            FmMusikLTC.PlayPause()
            If PlayerPose Then
                FormLayar.BtnPlay.Text = "PLAY"
                If VALHALLA_MODE Then
                    FormShading.PnlPlay.BackgroundImage = TombolPlay_Rsc
                Else
                    FormLayar.BtnPlay.BackgroundImage = TombolPlay_Rsc
                End If
                Try
                    BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPlayCircle.png")
                Catch
                End Try
            Else
                FormLayar.BtnPlay.Text = "PAUSE"
                If VALHALLA_MODE Then
                    FormShading.PnlPlay.BackgroundImage = TombolPause_Rsc
                Else
                    FormLayar.BtnPlay.BackgroundImage = TombolPause_Rsc
                End If
                Try
                    BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPauseCircle.png")
                Catch
                End Try
            End If
        Else
            FmMusikLTC.SudahDipencetTombolPlay = True
        End If
    End Sub

    ''' <summary>
    ''' Starts the running song again from the beginning.
    ''' </summary>
    Friend Sub SetRewind()
        FmMusikLTC.Set_Time_Pos(0)
    End Sub

    ''' <summary>
    ''' Seek from the remote; the value is the position in percent.
    ''' </summary>
    Friend Sub SetSeek(_pos As String)
        FmMusikLTC.Set_Persen_pos(_pos)
    End Sub

    ''' <summary>
    ''' Vocal on/off: the balance jumps to one end, -100 (vocal off) or 100, as the circle Vocal
    ''' button does, and both balance thumbs follow.
    ''' </summary>
    Friend Sub SwitchVokal()
        If ChannelVal = -100 Then
            ChannelVal = 100
            FormLayar.SBBalance.Left = FormLayar.PnlBalance.Right - FormLayar.SBBalance.Width
            SBBalance.Left = PnlBalance.Right - SBBalance.Width
        Else
            ChannelVal = -100
            FormLayar.SBBalance.Left = FormLayar.PnlBalance.Left
            SBBalance.Left = PnlBalance.Left
        End If
        SetVokal()
    End Sub

    ''' <summary>
    ''' Sends ChannelVal to the player and shows the vocal state (on above -100, as GetVar reports
    ''' it).
    ''' </summary>
    Friend Sub SetVokal()
        FmMusikLTC.SetBalance()
        If ChannelVal > -100 Then
            FormLayar.BtnVokal.Text = "VOCAL : ON"
        Else
            FormLayar.BtnVokal.Text = "VOCAL : OFF"
        End If
    End Sub

    ''' <summary>
    ''' Transpose down one semitone; the player takes -7..7.
    ''' </summary>
    Friend Sub SetPitchMin()
        If PITCH > -7 Then PITCH -= 1
        FmMusikLTC.SetPitch()
        TampilPitch()
    End Sub

    Friend Sub SetPitchPlus()
        If PITCH < 7 Then PITCH += 1
        FmMusikLTC.SetPitch()
        TampilPitch()
    End Sub

    Friend Sub SetPitch0()
        PITCH = 0
        FmMusikLTC.SetPitch()
        TampilPitch()
    End Sub

    Private Sub TampilPitch()
        FormLayar.LblPitchVal.Text = PITCH.ToString
        LblPitch.Text = PITCH.ToString
    End Sub

    ''' <summary>
    ''' R90 and RM90 rotate the video and exclude each other; the player restarts the song rotated
    ''' at the position it had reached.
    ''' </summary>
    Friend Sub SetR90()
        R90 = Not R90
        If R90 Then RM90 = False
        SetRBtnView()
        FmMusikLTC.SetRotasi()
    End Sub

    Friend Sub SetRM90()
        RM90 = Not RM90
        If RM90 Then R90 = False
        SetRBtnView()
        FmMusikLTC.SetRotasi()
    End Sub

    ''' <summary>
    ''' Marks the active rotation button blue, as the aspect-ratio button is marked.
    ''' </summary>
    Friend Sub SetRBtnView()
        If R90 Then
            FormLayar.BtnR90.BackColor = Color.Blue
            BtnR90.BackColor = Color.Blue
        Else
            FormLayar.BtnR90.BackColor = Color.Transparent
            BtnR90.BackColor = Color.Transparent
        End If
        If RM90 Then
            FormLayar.BtnRM90.BackColor = Color.Blue
            BtnRM90.BackColor = Color.Blue
        Else
            FormLayar.BtnRM90.BackColor = Color.Transparent
            BtnRM90.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Volume (0..100) is the system master volume of the audio wrapper; without a usable output
    ''' device only the shown value changes.
    ''' </summary>
    Friend Sub SetVolume()
        Try
            If AudioAPI.statusSpeaker Then
                AudioAPI.OUT_MasterScalar = CSng(Volume / 100.0)
            End If
        Catch ex As Exception
            ErrLog(ex.ToString)
        End Try
        SetVolVal()
    End Sub

    Friend Sub SetVolume(_vol As Integer)
        Volume = _vol
        SetVolume()
    End Sub

    Friend Sub VolUP()
        If Volume < 95 Then Volume += 5 Else Volume = 100
        SetVolume()
    End Sub

    Friend Sub VolMin()
        If Volume > 5 Then Volume -= 5 Else Volume = 0
        SetVolume()
    End Sub

    ''' <summary>
    ''' Takes the volume from the output device when there is one, and shows it, or MUTE.
    ''' </summary>
    Friend Sub SetVolVal()
        If AudioAPI.statusSpeaker Then Volume = CInt(AudioAPI.OUT_MasterScalar * 100)
        If IsMute Then
            FormLayar.LblVolVal.Text = "MUTE"
            LblVolume.Text = "MUTE"
        Else
            FormLayar.LblVolVal.Text = Volume.ToString
            LblVolume.Text = Volume.ToString
        End If
    End Sub

#End Region

#Region "Data kelihatan"

    ''' <summary>
    ''' Shows the song screen again (the shading and the song layer) and puts the keyboard panel
    ''' back to its place.
    ''' </summary>
    Friend Sub SetDataKelihatan()
        LagiSetDataKelihatan = True
        DATA_KELIHATAN = True
        WIdle = Now
        JmlhIdleB1 = 0
        jlhShake = 0
        tEx = -1
        tEy = -1
        FormShading.Opacity = 0.8
        FormLayar.Opacity = 1
        If JumlahLayar <= 1 Or Force1Screen Then
            PanelKeyboard.Bounds = FormShading.PanelKeyboard.Bounds
        End If
        LagiSetDataKelihatan = False
    End Sub

    ''' <summary>
    ''' Hides the song screen so the video behind it shows. The keyboard panel then covers this
    ''' whole form, so a tap or a shake anywhere brings the data back.
    ''' </summary>
    Friend Sub SetDataNgilang()
        DATA_KELIHATAN = False
        BunikenKbdKtk()
        FormScroll.Nutup()
        FormShading.Opacity = 0
        FormLayar.Opacity = 0
        jlhShake = 0
        tEx = -1
        tEy = -1
        PanelKeyboard.Bounds = ClientRectangle
    End Sub

    ''' <summary>
    ''' Focus moves between the song list and the playlist; the frame marks the one in focus.
    ''' </summary>
    Friend Sub SetTabelLaguFokus(fokus As Boolean)
        TabelLaguFokus = fokus
        If fokus Then
            FormLayar.PanelTabelLagu.BackgroundImage = TabelFrame_Rsc
            FormLayar.PanelTabelPlayList.BackgroundImage = Nothing
        Else
            FormLayar.PanelTabelLagu.BackgroundImage = Nothing
            FormLayar.PanelTabelPlayList.BackgroundImage = TabelFrame_Rsc
        End If
    End Sub

    ''' <summary>
    ''' Places the scroll thumb of FormScroll between its arrows by the first shown row's place in
    ''' the song list.
    ''' </summary>
    Friend Sub SetPersenScroll()
        Dim Jarak As Integer = FormScroll.BtnDown.Top - FormScroll.BtnUp.Bottom - FormScroll.BtnScroll.Height
        Dim Persen As Double = 0
        If TabelLagu.Rows.Count > 1 Then Persen = IndeksAwalTabelLagu / (TabelLagu.Rows.Count - 1)
        If Persen > 1 Then Persen = 1
        FormScroll.BtnScroll.Top = FormScroll.BtnUp.Bottom + CInt(Jarak * Persen)
    End Sub

    ''' <summary>
    ''' Dragging the thumb: the pointer height between the arrows picks the first shown row.
    ''' </summary>
    Private Sub GeserScroll(_y As Integer)
        Dim Jarak As Integer = FormScroll.BtnDown.Top - FormScroll.BtnUp.Bottom - FormScroll.BtnScroll.Height
        If Jarak <= 0 Or TabelLagu.Rows.Count <= 1 Then Exit Sub
        Dim Persen As Double = (_y - FormScroll.BtnUp.Bottom - FormScroll.BtnScroll.Height / 2) / Jarak
        If Persen < 0 Then Persen = 0
        If Persen > 1 Then Persen = 1
        Dim Idx As Integer = CInt(Persen * (TabelLagu.Rows.Count - 1))
        If Idx <> IndeksAwalTabelLagu Then
            IndeksAwalTabelLagu = Idx
            FormLayar.SetIsiGridViewLagu()
        End If
        SetPersenScroll()
    End Sub

#End Region

#Region "Cari online"

    ''' <summary>
    ''' YouTube search for the text in TBCari (with "karaoke" added when that keyword is on); the
    ''' spinner shows until the reply is in.
    ''' </summary>
    Friend Sub CariYT()
        If BGwCariYT.IsBusy Then Exit Sub
        tSearchYt = FormLayar.TBCari.Text.Trim
        If KaraokeKeyword Then tSearchYt &= " karaoke"
        LagiNyariYT = True
        FmSpinner.ModeSpin = "NyariYT"
        If Not FmSpinner.Visible Then FmSpinner.Show(Me)
        ' The main form's own search (the one the web server answers /cariyt.htm with) does the
        ' request; the worker gets the form itself, not a default instance of its thread.
        BGwCariYT.RunWorkerAsync(FormSolleRex)
    End Sub

    Private Sub BGwCariYT_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGwCariYT.DoWork
        HasilCariYT = ""
        HasilCariYT = CType(e.Argument, FormSolleRex).CariYT(tSearchYt)
    End Sub

    Private Sub BGwCariYT_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGwCariYT.RunWorkerCompleted
        LagiNyariYT = False
        If YTMode Then
            SetListYT()
            IndeksAwalTabelLagu = 0
            FormLayar.SetIsiGridViewLagu()
            FormLayar.SelectBarisLagu(0)
        End If
    End Sub

    ''' <summary>
    ''' The song list from the last YouTube reply: rows "title&lt;td&gt;id[&lt;td&gt;...]" joined by
    ''' &lt;tr&gt;, as the server's other lists are. Kategori "YT" makes the grid and the player
    ''' treat the path as a YouTube id.
    ''' </summary>
    Friend Sub SetListYT()
        TabelLagu = TabelJaldaLia.Clone
        For Each Baris As String In Regex.Split(If(HasilCariYT, ""), "<tr>")
            Dim Kolom As String() = Regex.Split(Baris, "<td>")
            If Kolom.Length > 1 Then
                TabelLagu.Rows.Add(BarisOnline(Kolom(0), "YOUTUBE", "YT", "YOUTUBE", Kolom(1)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Search of the Dorreza catalogue for the text in TBCari.
    ''' </summary>
    Friend Sub CariDorreza()
        If BGWLoadDaftarUpdate.IsBusy Then Exit Sub
        KeywordCariUpdate = FormLayar.TBCari.Text.Trim
        LagiLoadDorreza = True
        FmSpinner.ModeSpin = "LoadDorreza"
        If Not FmSpinner.Visible Then FmSpinner.Show(Me)
        BGWLoadDaftarUpdate.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Asks the Dorreza server (a JaldaLia server) for its song list the way the program's own
    ''' server answers daftar_lagu.htm: Judul&lt;td&gt;Penyanyi&lt;td&gt;Path rows joined by &lt;tr&gt;.
    ''' </summary>
    Private Sub BGWLoadDaftarUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWLoadDaftarUpdate.DoWork
        _daftarupdate = ""
        _loadupdatesukses = True
        Using client As New WebClient()
            client.Encoding = System.Text.Encoding.UTF8
            Try
                _daftarupdate = client.DownloadString(PathServerDorreza & "daftar_lagu.htm?" & HttpUtility.UrlEncode(KeywordCariUpdate))
            Catch
                _loadupdatesukses = False
            End Try
        End Using
    End Sub

    Private Sub BGWLoadDaftarUpdate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWLoadDaftarUpdate.RunWorkerCompleted
        LagiLoadDorreza = False
        If _loadupdatesukses And DorrezaMode Then SetListDorreza()
    End Sub

    ''' <summary>
    ''' The song list from the last Dorreza reply. Paths become "_DORREZA_&lt;x&gt;server path", the
    ''' form the preview and the player take for Dorreza samples.
    ''' </summary>
    Friend Sub SetListDorreza()
        TabelLagu = TabelJaldaLia.Clone
        For Each Baris As String In Regex.Split(_daftarupdate, "<tr>")
            Dim Kolom As String() = Regex.Split(Baris, "<td>")
            If Kolom.Length > 2 Then
                TabelLagu.Rows.Add(BarisOnline(Kolom(0), Kolom(1), "DRIVE", "DRIVE", "_DORREZA_<x>" & Kolom(2)))
            End If
        Next
        IndeksAwalTabelLagu = 0
        FormLayar.SetIsiGridViewLagu()
        FormLayar.SelectBarisLagu(0)
    End Sub

    ''' <summary>
    ''' A song-table row for an online item, filled as the player fills the rows it adds
    ''' (NambahData).
    ''' </summary>
    Private Function BarisOnline(_judul As String, _penyanyi As String, _kategori As String, _sumber As String, _path As String) As DataRow
        Dim Baris As DataRow = TabelLagu.NewRow
        For k As Integer = 0 To TabelLagu.Columns.Count - 1
            Baris(k) = "0"
        Next
        Baris(0) = _judul
        Baris(1) = _penyanyi
        Baris(2) = _sumber
        Baris(3) = _kategori
        Baris(4) = _path
        Baris(5) = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Baris(7) = _sumber
        Baris(8) = "-1"
        Baris(9) = "100"
        Baris(15) = ""
        Return Baris
    End Function

    Private Sub Pcari_Exited(sender As Object, e As EventArgs) Handles Pcari.Exited
        LagiNyariYT = False
    End Sub

    ''' <summary>
    ''' Adds files picked in a file dialog to the end of the playlist.
    ''' </summary>
    Friend Sub NambahDariExplorer()
        Using Dlg As New OpenFileDialog()
            Dlg.Multiselect = True
            If Dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            For Each NamaFile As String In Dlg.FileNames
                Dim nrow As DataRow = TabelPlayList.NewRow
                nrow(0) = Path.GetFileNameWithoutExtension(NamaFile)
                nrow(1) = "File Explorer"
                nrow(2) = NamaFile
                nrow(3) = "100"
                nrow(4) = "-1"
                nrow(5) = "-1"
                nrow(6) = "0"
                TabelPlayList.Rows.Add(nrow)
            Next
            PLBerubah()
            FormLayar.SetIsiGridViewPlayList()
        End Using
    End Sub

#End Region

#Region "Event"

    ''' <summary>
    ''' Once a second: the idle counts behind the break videos (option rows 13-16). Break 1 covers
    ''' the song screen; with one screen it waits while a song plays, as FmBreak1 closes then.
    ''' Break 2 covers the player's screen and waits while a song plays.
    ''' </summary>
    Private Sub TmrIdle_Tick(sender As Object, e As EventArgs) Handles TmrIdle.Tick
        If PlayerRunning And (JumlahLayar <= 1 Or Force1Screen) Then JmlhIdleB1 = 0 Else JmlhIdleB1 += 1
        If PlayerRunning Then JmlhIdleB2 = 0 Else JmlhIdleB2 += 1

        If TabelOption(13)(1).ToString = "ON" Then
            Dim Detik As Integer = 180
            Try
                Detik = CInt(TabelOption(14)(1).ToString)
            Catch
            End Try
            If JmlhIdleB1 >= Detik Then
                JmlhIdleB1 = 0
                If Not FmBreak1.Visible Then FmBreak1.Show(Me)
            End If
        End If

        If JumlahLayar > 1 And Not Force1Screen Then
            If TabelOption(15)(1).ToString = "ON" Then
                Dim Detik As Integer = 180
                Try
                    Detik = CInt(TabelOption(16)(1).ToString)
                Catch
                End Try
                If JmlhIdleB2 >= Detik Then
                    JmlhIdleB2 = 0
                    If Not FmBreak2.Visible Then FmBreak2.Show(FmMusikLTC)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The input layer closes only with the program.
    ''' </summary>
    Private Sub FormGrid_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Tuhu2Ndarat And e.CloseReason <> CloseReason.ApplicationExitCall And e.CloseReason <> CloseReason.FormOwnerClosing Then
            e.Cancel = True
            Exit Sub
        End If
        TmrIdle.Stop()
    End Sub

    Private Sub FormGrid_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        WIdle = Now
        JmlhIdleB1 = 0
    End Sub

    Private Sub PanelTabelLagu_MouseEnter(sender As Object, e As EventArgs) Handles PanelTabelLagu.MouseEnter
        FormShading.PanelShadingLagu.Visible = True
        SetPersenScroll()
        FormScroll.BukaScroll()
    End Sub

    Private Sub PanelTabelLagu_MouseLeave(sender As Object, e As EventArgs) Handles PanelTabelLagu.MouseLeave
        FormShading.PanelShadingLagu.Visible = False
    End Sub

    ''' <summary>
    ''' The hover shading follows the control button under the pointer; a held balance or seek
    ''' thumb follows the pointer, clamped to its track, until MouseUp applies it.
    ''' </summary>
    Private Sub PanelControl_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelControl.MouseMove
        WIdle = Now
        JmlhIdleB1 = 0
        If SBBalanceDidown Then
            FormLayar.SBBalance.Left = e.X - (FormLayar.SBBalance.Width / 2)
            If FormLayar.SBBalance.Right > FormLayar.PnlBalance.Right Then FormLayar.SBBalance.Left = FormLayar.PnlBalance.Right - FormLayar.SBBalance.Width
            If FormLayar.SBBalance.Left < FormLayar.PnlBalance.Left Then FormLayar.SBBalance.Left = FormLayar.PnlBalance.Left
        ElseIf SBSeekDidown Then
            FormLayar.SBSeek.Left = e.X - (FormLayar.SBSeek.Width / 2)
            If FormLayar.SBSeek.Right > FormLayar.PnlSBSeek.Right Then FormLayar.SBSeek.Left = FormLayar.PnlSBSeek.Right - FormLayar.SBSeek.Width
            If FormLayar.SBSeek.Left < FormLayar.PnlSBSeek.Left Then FormLayar.SBSeek.Left = FormLayar.PnlSBSeek.Left
        ElseIf e.Y >= FormLayar.BtnPlay.Top And e.Y <= FormLayar.BtnPlay.Bottom Then
            For Each Tombol As Control In New Control() {FormLayar.BtnMoreLeft, FormLayar.PnlPitch, FormLayar.BtnVokal, FormLayar.BtnRewind, FormLayar.BtnPlay, FormLayar.BtnNext, FormLayar.BtnMute, FormLayar.PnlVolume, FormLayar.BtnMoreRight}
                If e.X >= Tombol.Left And e.X <= Tombol.Right Then
                    FormLayar.PanelShadingControl.Width = Tombol.Width + 10
                    FormLayar.PanelShadingControl.Left = Tombol.Left - 5
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub PnlScrollAll_MouseEnter(sender As Object, e As EventArgs) Handles PnlScrollAll.MouseEnter
        SetPersenScroll()
        FormScroll.BukaScroll()
    End Sub

    ''' <summary>
    ''' This panel lies over the scroll strip of FormScroll with the same bounds: the arrows scroll
    ''' row by row (repeating while held), the part between them moves the thumb.
    ''' </summary>
    Private Sub PnlScrollAll_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlScrollAll.MouseDown
        If DATA_KELIHATAN = False Then SetDataKelihatan() : Exit Sub
        BunikenKbdKtk()
        FormScroll.BukaScroll()
        If e.Y < FormScroll.BtnUp.Bottom Then
            FormScroll.Kudatas()
        ElseIf e.Y >= FormScroll.BtnDown.Top Then
            FormScroll.Kuteruh()
        Else
            BtnScrollDiDown = True
            GeserScroll(e.Y)
        End If
    End Sub

    Private Sub PnlScrollAll_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlScrollAll.MouseMove
        WIdle = Now
        JmlhIdleB1 = 0
        FormScroll.BukaScroll()
        If BtnScrollDiDown Then GeserScroll(e.Y)
    End Sub

    Private Sub PnlScrollAll_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlScrollAll.MouseUp
        FormScroll.StopScroll()
        BtnScrollDiDown = False
    End Sub

    ''' <summary>
    ''' The small keyboard (single screen): this panel lies over FormLayar's with the same bounds,
    ''' and the key under the pointer is found among its buttons.
    ''' </summary>
    Private Function GetIndeksKbdKtk(_x As Integer, _y As Integer) As Integer
        If FormLayar.ListTblKbdKitik Is Nothing Then Return -1
        For i As Integer = 0 To FormLayar.ListTblKbdKitik.Count - 1
            If FormLayar.ListTblKbdKitik(i).Bounds.Contains(_x, _y) Then Return i
        Next
        Return -1
    End Function

    Private Sub PnlKibodKitik_MouseEnter(sender As Object, e As EventArgs) Handles PnlKibodKitik.MouseEnter
        FormLayar.PnlShdKbdKtk.Visible = True
    End Sub

    Private Sub PnlKibodKitik_MouseLeave(sender As Object, e As EventArgs) Handles PnlKibodKitik.MouseLeave
        FormLayar.PnlShdKbdKtk.Visible = False
    End Sub

    Private Sub PnlKibodKitik_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlKibodKitik.MouseMove
        WIdle = Now
        JmlhIdleB1 = 0
        Dim i As Integer = GetIndeksKbdKtk(e.X, e.Y)
        If i >= 0 Then
            ' The shading is the key plus 2 px on each side, as SetKibodKitik sizes it.
            Dim Kotak As Rectangle = FormLayar.ListTblKbdKitik(i).Bounds
            Kotak.Inflate(2, 2)
            FormLayar.PnlShdKbdKtk.Bounds = Kotak
        End If
    End Sub

    ''' <summary>
    ''' Types the key into the chat box while the chat is open, else into the search box; the
    ''' ←BACK key (index 23) deletes one character.
    ''' </summary>
    Private Sub PnlKibodKitik_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlKibodKitik.MouseDown
        Dim i As Integer = GetIndeksKbdKtk(e.X, e.Y)
        If i < 0 Then Exit Sub
        FormLayar.PnlShdKbdKtk.BackgroundImage = My.Resources.shading
        Dim Kotak As TextBox
        If FmChatClient.Visible Then Kotak = FmChatClient.TextBoxPesan Else Kotak = FormLayar.TBCari
        If i = 23 Then
            If Kotak.Text.Length > 0 Then Kotak.Text = Strings.Left(Kotak.Text, Kotak.Text.Length - 1)
        Else
            Kotak.Text += FormLayar.ListTblKbdKitik(i).Text
        End If
        Kotak.SelectionStart = Kotak.TextLength
    End Sub

    Private Sub PnlKibodKitik_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlKibodKitik.MouseUp
        FormLayar.PnlShdKbdKtk.BackgroundImage = My.Resources.shading2
    End Sub

    ''' <summary>
    ''' Over the preview the controls strip (FmPreview) comes up again, as it does when a preview has
    ''' loaded; its buttons take their own clicks.
    ''' </summary>
    Private Sub PanelPreview_MouseEnter(sender As Object, e As EventArgs) Handles PanelPreview.MouseEnter
        If Not ((Rsl = "VIPKARAOKE") And (NAMA_OUTLET.StartsWith("Valhalla"))) Then FmPreview.Nongol()
    End Sub

    Private Sub PanelPreview_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelPreview.MouseMove
        WIdle = Now
        JmlhIdleB1 = 0
    End Sub

    Private Sub PanelPreview_MouseDown(sender As Object, e As MouseEventArgs) Handles PanelPreview.MouseDown
        If DATA_KELIHATAN = False Then SetDataKelihatan() : Exit Sub
        BunikenKbdKtk()
        If Not ((Rsl = "VIPKARAOKE") And (NAMA_OUTLET.StartsWith("Valhalla"))) Then FmPreview.Nongol()
    End Sub

    ' The circle layout's buttons.
    Private Sub BtnLokal_Click(sender As Object, e As EventArgs) Handles BtnLokal.Click
        YTMode = False
        DorrezaMode = False
        SetSwitchPC(True)
    End Sub

    Private Sub BtnCloud_Click(sender As Object, e As EventArgs) Handles BtnCloud.Click
        If YoutubeEnable Then
            YTMode = True
            DorrezaMode = False
            SetSwitchPC(True)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the circle control panel over the playlist; it is laid out on first use.
    ''' </summary>
    Private Sub BtnControl_Click(sender As Object, e As EventArgs) Handles BtnControl.Click
        If Not _sudah_setControl_circle Then
            SetControlCircle()
            _sudah_setControl_circle = True
        End If
        CircleContolVisible = Not CircleContolVisible
        PnlCtrlCircle.Visible = CircleContolVisible
        If CircleContolVisible Then PnlCtrlCircle.BringToFront()
        Try
            If CircleContolVisible Then
                BtnControl.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnControlSelect.png")
            Else
                BtnControl.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnControlUnSelect.png")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Switches the side area between the preview and the playlist; the preview closes the
    ''' control panel.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        PreviewModeCircle = Not PreviewModeCircle
        ModePreview1Layar = PreviewModeCircle
        SetPreview1Layar()
        If PreviewModeCircle And CircleContolVisible Then
            CircleContolVisible = False
            PnlCtrlCircle.Visible = False
            Try
                BtnControl.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnControlUnSelect.png")
            Catch
            End Try
        End If
        Try
            If PreviewModeCircle Then
                BtnPreview.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPreviewSelect.png")
            Else
                BtnPreview.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPreviewUnSelect.png")
            End If
        Catch
        End Try
    End Sub

    Private Sub BtnPlayC_Click(sender As Object, e As EventArgs) Handles BtnPlayC.Click
        SetPlayPause()
    End Sub

    Private Sub BtnNextC_Click(sender As Object, e As EventArgs) Handles BtnNextC.Click
        FmMusikLTC.NextVideo()
    End Sub

    Private Sub BtnPitchDn_Click(sender As Object, e As EventArgs) Handles BtnPitchDn.Click
        SetPitchMin()
    End Sub

    Private Sub BtnPitchUp_Click(sender As Object, e As EventArgs) Handles BtnPitchUp.Click
        SetPitchPlus()
    End Sub

    Private Sub LblPitch_Click(sender As Object, e As EventArgs) Handles LblPitch.Click
        SetPitch0()
    End Sub

    Private Sub BtnVolMin_Click(sender As Object, e As EventArgs) Handles BtnVolMin.Click
        VolMin()
    End Sub

    Private Sub BtnVolUp_Click(sender As Object, e As EventArgs) Handles BtnVolUp.Click
        VolUP()
    End Sub

#End Region

End Class
