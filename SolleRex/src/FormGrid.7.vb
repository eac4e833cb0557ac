' Filters the song catalogue on background workers and runs the on-screen playback control strip
' by hit-testing mouse positions. BGWFilter builds a DataTable filter expression from
' ArgumenFilter and the mode fields (favourite, new, title, singer, flag, tag), selects matching
' rows, caps them at 1000 in TabelFilter, and its completion handler publishes a copy as TabelLagu
' and refreshes FormLayar's grid. For the default title search it sets Bersambung and NextStep to
' 1, so BGWNextFilter then runs steps 1 to 4, one per run, each appending rows not already present
' by Path until 1000 are held. The PanelControl mouse handlers map click coordinates onto
' FormLayar's buttons for pitch, volume, playback, seek and balance, and MouseUp restores button
' images and commits seek, balance and next-video actions.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Security
Imports System.Text.Encoding
Imports System.Threading
Imports System.Windows.Forms
Imports SolleRex.Modul
Imports NAudio.CoreAudioApi
Imports Protokolku.Cuk
Imports System.IO.Ports
Imports System.Management

Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs off the UI thread as a BackgroundWorker DoWork handler. Every branch that finds rows
    ''' replaces TabelFilter with a new table from CopyToDataTable rather than filling the cleared
    ''' one, so when nothing matches TabelFilter stays the emptied table.
    ''' </summary>
    Private Sub BGWFilter_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWFilter.DoWork
        AdaErrFilter = False
        Bersambung = False
        TabelFilter.Rows.Clear()
        ' With no search text, no FAV or NEW mode, and both flag and tag at ALL, the result is
        ' TabelTake1000 re-sorted: by singer, by title, or newest TglUpdate first, in that order
        ' of precedence.
        If ArgumenFilter.Length <= 0 And ModeFAV = False And ModeNEW = False And ModeFlag.Equals("ALL") And ModeTag.Equals("ALL") Then
            If ModePenyanyi Then
                Dim BL As DataRow() = TabelTake1000.Select("", "Penyanyi Asc")
                ' CopyToDataTable throws on an empty row array, which is why each copy here and
                ' below sits behind a Length check.
                If BL.Length > 0 Then
                    TabelFilter = BL.CopyToDataTable
                    Exit Sub
                End If
            ElseIf ModeJudul Then
                Dim BL As DataRow() = TabelTake1000.Select("", "Judul Asc")
                If BL.Length > 0 Then
                    TabelFilter = BL.CopyToDataTable
                    Exit Sub
                End If
            Else
                Dim BL As DataRow() = TabelTake1000.Select("", "TglUpdate Desc")
                If BL.Length > 0 Then
                    TabelFilter = BL.CopyToDataTable
                    Exit Sub
                End If
            End If
        Else

            ' tFlag and tTag are fields, not locals, because the BGWNextFilter steps append them
            ' to their own expressions; they must be rebuilt here before any continuation runs.
            tFlag = ""
            tTag = ""
            If ModeFlag <> "ALL" Then
                ' Each semicolon-separated piece of RefFlag becomes a LIKE test on Bahasa joined
                ' by OR, so "A;B" yields " AND (Bahasa LIKE 'A' OR Bahasa LIKE 'B')". Split
                ' returns at least one element, so an empty RefFlag still produces a clause, " AND
                ' (Bahasa LIKE '')".
                Dim TFR() As String = RefFlag.Split(";")
                If TFR.Length > 0 Then
                    tFlag = " AND ("
                    For IT = 0 To TFR.Length - 1
                        tFlag &= "Bahasa" & " LIKE '" & SafeFilter(TFR(IT)) & "'"
                        If IT < TFR.Length - 1 Then
                            tFlag &= " OR "
                        End If
                    Next
                    tFlag &= ")"
                End If
            End If
            If ModeTag <> "ALL" Then
                ' For the AUDIO FILE tag a row passes when its Kategori matches any RefTag piece,
                ' or when its Path ends in mp3 or wav, so audio files are included whatever their
                ' category.
                If ModeTag = "AUDIO FILE" Then
                    If ModeTag.Length > 0 Then
                        Dim TFR() As String = RefTag.Split(";")
                        tTag = " AND (("
                        For IT = 0 To TFR.Length - 1
                            tTag &= "Kategori" & " LIKE '" & TFR(IT) & "'"
                            If IT < TFR.Length - 1 Then
                                tTag &= " OR "
                            End If
                        Next
                        tTag &= ") OR (Path LIKE '%mp3' OR Path LIKE '%wav'))"
                    Else
                        tTag = " AND (Path LIKE '%mp3' OR Path LIKE '%wav')"
                    End If
                Else
                    Dim TFR() As String = RefTag.Split(";")
                    If TFR.Length > 0 Then
                        tTag = " AND ("
                        For IT = 0 To TFR.Length - 1
                            ' Other tags get a leading wildcard, so Kategori only has to end with
                            ' a tag piece; a piece "POP" matches "POP" and "DANCE POP".
                            tTag &= "Kategori" & " LIKE '%" & SafeFilter(TFR(IT)) & "'"
                            If IT < TFR.Length - 1 Then
                                tTag &= " OR "
                            End If
                        Next
                        tTag &= ")"
                    End If
                End If
            End If
            ' In title or singer mode the favourite filter uses a prefix match and ignores tFlag
            ' and tTag; the mixed mode matches the text anywhere in title or singer and adds both
            ' clauses. The matches are re-sorted by FavCount, highest first, and capped at 1000.
            If ModeFAV Then
                Dim K As String = ""
                If ModeJudul Then
                    K = "Judul" & " LIKE '" & ArgumenFilter & "%' AND " & "FavCount" & " >= '0001'"
                ElseIf ModePenyanyi Then
                    K = "Penyanyi" & " LIKE '" & ArgumenFilter & "%' AND " & "FavCount" & " >='0001'"
                Else
                    K = "(" & "Judul" & " LIKE '%" & ArgumenFilter & "%' OR " & "Penyanyi" & " LIKE '%" & ArgumenFilter & "%') AND " & "FavCount" & " >='0001'" & tFlag & tTag
                End If
                Dim BL As DataRow() = TabelJaldaLia.Select(K)
                If BL.Length > 0 Then
                    Dim BL2 As DataRow() = BL.CopyToDataTable.Select("", "FavCount Desc")
                    If BL2.Length > 0 Then
                        TabelFilter = BL2.Take(1000).CopyToDataTable
                        Exit Sub
                    End If
                End If
            ElseIf ModeNEW Then
                ' The cutoff is one month before the current time; the filter keeps rows whose
                ' TglUpdate is later than it, and the matches are shown newest first.
                Dim d As DateTime = Now
                d = d.AddMonths(-1)
                Dim Batas As String = d.ToString("yyyy-MM-dd HH:mm:ss")
                Dim K As String = ""
                If ModeJudul Then
                    K = "Judul" & " LIKE '" & ArgumenFilter & "%' AND " & "TglUpdate" & " >'" & Batas & "'"
                ElseIf ModePenyanyi Then
                    K = "Penyanyi" & " LIKE '" & ArgumenFilter & "%' AND " & "TglUpdate" & " >'" & Batas & "'"
                Else
                    K = "(" & "Judul" & " LIKE '%" & ArgumenFilter & "%' OR " & "Penyanyi" & " LIKE '%" & ArgumenFilter & "%') AND " & "TglUpdate" & " >'" & Batas & "'" & tFlag & tTag
                End If
                ' NEW mode reads TabelNewentry rather than TabelJaldaLia.
                Dim BL As DataRow() = TabelNewentry.Select(K)
                If BL.Length > 0 Then
                    Dim BL2 As DataRow() = BL.CopyToDataTable.Select("", "TglUpdate Desc")
                    If BL2.Length > 0 Then
                        TabelFilter = BL2.Take(1000).CopyToDataTable
                        Exit Sub
                    End If
                End If
            ElseIf ModeJudul Then
                ' Title mode matches titles starting with the text and sorts by title, then
                ' singer. The intermediate table TB is only needed to sort, so it is disposed once
                ' BL2 holds its rows, and Take(1000) caps the result before copying.
                Dim K As String = "Judul" & " LIKE '" & ArgumenFilter & "%'" & tFlag & tTag
                Dim BL As DataRow() = TabelJaldaLia.Select(K)
                If BL.Length > 0 Then
                    Dim TB As DataTable = BL.CopyToDataTable
                    Dim BL2 As DataRow() = TB.Select("", "Judul Asc, Penyanyi Asc")
                    TB.Dispose()
                    If BL2.Length > 0 Then
                        TabelFilter = BL2.Take(1000).CopyToDataTable
                        Exit Sub
                    End If
                End If
            ElseIf ModePenyanyi Then
                ' Singer mode mirrors title mode with the sort keys swapped.
                Dim K As String = "Penyanyi" & " LIKE '" & ArgumenFilter & "%'" & tFlag & tTag
                Dim BL As DataRow() = TabelJaldaLia.Select(K)
                If BL.Length > 0 Then
                    Dim TB As DataTable = BL.CopyToDataTable
                    Dim BL2 As DataRow() = TB.Select("", "Penyanyi Asc, Judul Asc")
                    TB.Dispose()
                    If BL2.Length > 0 Then
                        TabelFilter = BL2.Take(1000).CopyToDataTable
                        Exit Sub
                    End If
                End If
            Else
                ' The default search first takes titles starting with the text, newest and most
                ' favourited first, via AmbilBaris. Bersambung and NextStep are set even when
                ' nothing matched, so the completion handler still starts the broader
                ' BGWNextFilter passes.
                Dim K As String = "Judul" & " LIKE '" & ArgumenFilter & "%'" & tFlag & tTag
                Dim BL2 As DataRow() = AmbilBaris(K, "TglUpdate Desc, FavCount Desc, Judul Asc, Penyanyi Asc")
                If BL2.Length > 0 Then
                    TabelFilter = BL2.Take(1000).CopyToDataTable
                End If
                Bersambung = True
                NextStep = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raised on the UI thread after BGWFilter finishes. When PencarianAdaPerubahan shows the
    ''' search changed during the run, the results are discarded and FilterTabelLagu starts over
    ''' instead of showing stale rows. Otherwise TabelLagu gets a copy, not TabelFilter itself,
    ''' because BGWNextFilter keeps importing rows into TabelFilter while the grid shows TabelLagu.
    ''' </summary>
    Private Sub BGWFilter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWFilter.RunWorkerCompleted
        If AdaErrFilter Then
            Exit Sub
        Else
            If PencarianAdaPerubahan Then

                FilterTabelLagu()
                Exit Sub
            Else
                TimerScroll.Stop()
                TabelLagu = TabelFilter.Copy
                FormLayar.SetIsiGridViewLagu()
                IndeksAwalTabelLagu = 0
                FormLayar.SelectBarisLagu(0)
                If Bersambung Then
                    ' RunWorkerAsync throws on a worker that is still busy, so the continuation is
                    ' only started when BGWNextFilter is idle.
                    If Not BGWNextFilter.IsBusy Then
                        BGWNextFilter.RunWorkerAsync()
                    End If
                ElseIf FmTutupFilter.Visible Then
                    FmTutupFilter.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each run executes the single step chosen by NextStep and only adds rows while TabelFilter
    ''' holds fewer than 1000. Step 1 matches a word inside the title, step 2 a singer prefix, step
    ''' 3 a word inside the singer, step 4 an exact Inisial. For text "love", step 1 adds "endless
    ''' love" because of the space before the word, while "lovely day" already came from the first
    ''' pass.
    ''' </summary>
    Private Sub BGWNextFilter_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWNextFilter.DoWork
        If TabelFilter.Rows.Count < 1000 Then
            If NextStep = 1 Then
                Dim Sgb As String = "Judul LIKE '% " & ArgumenFilter & "%'" & tFlag & tTag
                Dim BL2 As DataRow() = AmbilBaris(Sgb, "Judul Asc, Penyanyi Asc")
                If BL2.Length > 0 Then
                    For I = 0 To BL2.Length - 1
                        ' The fifth column's value is looked up against Path in TabelFilter, so a
                        ' row already found by an earlier pass is not imported twice.
                        Dim tPath As String = SafeFilter(BL2(I).Item(4).ToString)
                        If TabelFilter.Select("Path LIKE '" & tPath & "'").Length <= 0 Then
                            TabelFilter.ImportRow(BL2(I))
                        End If
                        ' The loop stops as soon as the cap is reached, so later steps find
                        ' TabelFilter full and add nothing.
                        If TabelFilter.Rows.Count >= 1000 Then
                            Exit For
                        End If
                    Next
                End If
            ElseIf NextStep = 2 Then
                If TabelFilter.Rows.Count < 1000 Then
                    Dim Sgb As String = "Penyanyi LIKE '" & ArgumenFilter & "%'" & tFlag & tTag
                    Dim BL2 As DataRow() = AmbilBaris(Sgb, "Penyanyi Asc, Judul Asc")
                    If BL2.Length > 0 Then
                        For I = 0 To BL2.Length - 1
                            Dim tPath As String = SafeFilter(BL2(I).Item(4).ToString)
                            If TabelFilter.Select("Path LIKE '" & tPath & "'").Length <= 0 Then
                                TabelFilter.ImportRow(BL2(I))
                            End If
                            If TabelFilter.Rows.Count >= 1000 Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf NextStep = 3 Then
                If TabelFilter.Rows.Count < 1000 Then
                    Dim Sgb As String = "Penyanyi LIKE '% " & ArgumenFilter & "%'" & tFlag & tTag
                    Dim BL2 As DataRow() = AmbilBaris(Sgb, "Penyanyi Asc, Judul Asc")
                    If BL2.Length > 0 Then
                        For I = 0 To BL2.Length - 1
                            Dim tPath As String = SafeFilter(BL2(I).Item(4).ToString)
                            If TabelFilter.Select("Path LIKE '" & tPath & "'").Length <= 0 Then
                                TabelFilter.ImportRow(BL2(I))
                            End If
                            If TabelFilter.Rows.Count >= 1000 Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf NextStep = 4 Then
                If TabelFilter.Rows.Count < 1000 Then
                    Dim Sgb As String = "Inisial LIKE '" & ArgumenFilter & "'" & tFlag & tTag
                    Dim BL2 As DataRow() = AmbilBaris(Sgb, "Judul Asc, Penyanyi Asc")
                    If BL2.Length > 0 Then
                        For I = 0 To BL2.Length - 1
                            Dim tPath As String = SafeFilter(BL2(I).Item(4).ToString)
                            If TabelFilter.Select("Path LIKE '" & tPath & "'").Length <= 0 Then
                                TabelFilter.ImportRow(BL2(I))
                            End If
                            If TabelFilter.Rows.Count >= 1000 Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Else
            ' Once TabelFilter already holds 1000 rows, NextStep jumps to 10, which is past 4, so
            ' the completion handler stops chaining and closes FmTutupFilter.
            NextStep = 10
        End If
    End Sub

    ''' <summary>
    ''' After every step the grid is refreshed from a fresh copy, so results appear to grow pass by
    ''' pass. If the search changed, the chain restarts through FilterTabelLagu; otherwise NextStep
    ''' advances and the same worker runs again until step 4 completes.
    ''' </summary>
    Private Sub BGWNextFilter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWNextFilter.RunWorkerCompleted
        TabelLagu = TabelFilter.Copy
        FormLayar.SetIsiGridViewLagu()
        If PencarianAdaPerubahan Then
            FilterTabelLagu()
        Else
            If NextStep < 4 Then
                NextStep += 1
                BGWNextFilter.RunWorkerAsync()
            Else
                If PencarianAdaPerubahan Then
                    FilterTabelLagu()
                Else
                    If FmTutupFilter.Visible Then
                        FmTutupFilter.Close()
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mute only toggles while AudioAPI reports a speaker; SetVolVal then applies the new state.
    ''' Exceptions are logged rather than rethrown, so a failing audio call does not break the click
    ''' handler that calls this.
    ''' </summary>
    Friend Sub SetMute()
        Try

            If AudioAPI.statusSpeaker Then
                AudioAPI.OUT_MUTE = Not AudioAPI.OUT_MUTE
                SetVolVal()
            End If
        Catch ex As Exception
            ErrLog(ex.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Shows the shading overlay on hover, except when Rsl holds one specific value, which also
    ''' disables the click handling below.
    ''' </summary>
    Private Sub PanelControl_MouseEnter(sender As Object, e As EventArgs) Handles PanelControl.MouseEnter
        If Rsl = "Pinewood Sound" Then Exit Sub
        FormLayar.PanelShadingControl.Visible = True
    End Sub

    Private Sub PanelControl_MouseLeave(sender As Object, e As EventArgs) Handles PanelControl.MouseLeave
        FormLayar.PanelShadingControl.Visible = False
    End Sub
    ''' <summary>
    ''' The click position is tested against FormLayar's controls. PanelControl must therefore keep the
    ''' same bounds as FormLayar.PanelControl, which is why they are copied again after each SetMore.
    ''' </summary>
    Private Sub PanelControl_MouseDown(sender As Object, e As MouseEventArgs) Handles PanelControl.MouseDown
        ' diNextVideo is cleared on every press and set only by the Next button; MouseUp reads it,
        ' so the next video starts on release.
        diNextVideo = False
        ' When the data view is hidden, the first click only makes it visible and is not treated
        ' as a button press.
        If DATA_KELIHATAN = False Then SetDataKelihatan() : Exit Sub
        If Rsl = "Pinewood Sound" Then Exit Sub
        BunikenKbdKtk()
        If VALHALLA_MODE Then
            FormLayar.PanelShadingControl.BackgroundImage = My.Resources.VhlShader
        Else
            FormLayar.PanelShadingControl.BackgroundImage = My.Resources.shading
        End If
        ' The first row is BtnPlay's vertical span; within it X is tested against each button's
        ' horizontal span in turn, and the first match wins.
        If e.Y >= FormLayar.BtnPlay.Top And e.Y <= FormLayar.BtnPlay.Bottom Then
            If e.X < FormLayar.BtnMoreLeft.Right Then
                If VALHALLA_MODE = False Then
                    FormLayar.SetMore(True)
                    PanelControl.Bounds = FormLayar.PanelControl.Bounds
                    If JumlahLayar <= 1 Or Force1Screen Then
                        PanelKeyboard.Bounds = If(DATA_KELIHATAN, FormShading.PanelKeyboard.Bounds, Me.Bounds)
                    End If
                End If
            ElseIf e.X >= FormLayar.PnlPitch.Left And e.X <= FormLayar.PnlPitch.Right Then
                If VALHALLA_MODE Then
                    ' The left half of PnlPitch lowers the pitch and the right half raises it:
                    ' with a width of 80, a click 30 pixels in gives 30 < 40 and calls
                    ' SetPitchMin. In VALHALLA_MODE the pressed image goes on FormShading's
                    ' separate minus and plus panels.
                    If e.X - FormLayar.PnlPitch.Left < FormLayar.PnlPitch.Width / 2 Then
                        FormShading.PnlPitchMin.BackgroundImage = TombolMinus_Rsc
                    Else
                        FormShading.PnlPitchPlus.BackgroundImage = TombolPlus_Rsc
                    End If
                Else
                    If e.X - FormLayar.PnlPitch.Left < FormLayar.PnlPitch.Width / 2 Then
                        FormLayar.PnlPitch.BackgroundImage = TombolMinus_Rsc
                    Else
                        FormLayar.PnlPitch.BackgroundImage = TombolPlus_Rsc
                    End If
                End If
                If e.X - FormLayar.PnlPitch.Left < FormLayar.PnlPitch.Width / 2 Then
                    SetPitchMin()
                Else
                    SetPitchPlus()
                End If
            ElseIf e.X >= FormLayar.BtnVokal.Left And e.X <= FormLayar.BtnVokal.Right Then
                SwitchVokal()
            ElseIf e.X >= FormLayar.BtnRewind.Left And e.X <= FormLayar.BtnRewind.Right Then
                If VALHALLA_MODE Then
                    FormShading.PnlRewind.BackgroundImage = TombolPlay_Rsc
                Else
                    FormLayar.BtnRewind.BackgroundImage = TombolPlay_Rsc
                End If
                ' Rewind acts only while the player runs; BtnRewDiDown stays true until MouseUp
                ' clears it.
                If PlayerRunning Then
                    BtnRewDiDown = True
                    SetRewind()
                End If
            ElseIf e.X >= FormLayar.BtnPlay.Left And e.X <= FormLayar.BtnPlay.Right Then
                SetPlayPause()
            ElseIf e.X >= FormLayar.BtnNext.Left And e.X <= FormLayar.BtnNext.Right Then
                If VALHALLA_MODE Then
                    FormShading.PnlNext.BackgroundImage = TombolPlay_Rsc
                Else
                    FormLayar.BtnNext.BackgroundImage = TombolPlay_Rsc
                End If
                diNextVideo = True
            ElseIf e.X >= FormLayar.BtnMute.Left And e.X <= FormLayar.BtnMute.Right Then
                SetMute()
            ElseIf e.X >= FormLayar.PnlVolume.Left And e.X <= FormLayar.PnlVolume.Right Then
                ' Volume moves in steps of 5 and is clamped to 0..100: 3 on minus becomes 0, and
                ' 97 on plus becomes 100.
                If e.X < FormLayar.PnlVolume.Left + (FormLayar.PnlVolume.Width / 2) Then
                    If Volume > 5 Then Volume -= 5 Else Volume = 0
                    SetVolume()
                    If Not VALHALLA_MODE Then FormLayar.PnlVolume.BackgroundImage = TombolMinus_Rsc
                Else
                    If Volume < 95 Then Volume += 5 Else Volume = 100
                    SetVolume()
                    If Not VALHALLA_MODE Then FormLayar.PnlVolume.BackgroundImage = TombolPlus_Rsc
                End If
            ElseIf e.X >= FormLayar.BtnMoreRight.Left And e.X <= FormLayar.BtnMoreRight.Right Then
                If VALHALLA_MODE = False Then
                    FormLayar.SetMore(False)
                    PanelControl.Bounds = FormLayar.PanelControl.Bounds
                    If JumlahLayar <= 1 Or Force1Screen Then
                        PanelKeyboard.Bounds = If(DATA_KELIHATAN, FormShading.PanelKeyboard.Bounds, Me.Bounds)
                    End If
                End If
            End If
        ElseIf FormLayar.PnlMore.Visible AndAlso (e.Y >= FormLayar.PnlMore.Top And e.Y <= FormLayar.PnlMore.Bottom) Then
            If e.X >= FormLayar.BtnR90.Left And e.X <= FormLayar.BtnR90.Right Then
                If FormLayar.BtnR90.Visible = True Then
                    SetR90()
                End If
            ElseIf e.X >= FormLayar.BtnRM90.Left And e.X <= FormLayar.BtnRM90.Right Then
                If FormLayar.BtnRM90.Visible = True Then
                    SetRM90()
                End If
            ElseIf e.X >= FormLayar.PnlBalance.Left And e.X <= FormLayar.PnlBalance.Right Then
                ' The balance knob is centred on the click and clamped inside PnlBalance: with a
                ' knob width of 20, a click at X 105 sets Left to 95. The value is only applied at
                ' MouseUp.
                FormLayar.SBBalance.Left = e.X - (FormLayar.SBBalance.Width / 2)
                If FormLayar.SBBalance.Right > FormLayar.PnlBalance.Right Then FormLayar.SBBalance.Left = FormLayar.PnlBalance.Right - FormLayar.SBBalance.Width
                If FormLayar.SBBalance.Left < FormLayar.PnlBalance.Left Then FormLayar.SBBalance.Left = FormLayar.PnlBalance.Left
                SBBalanceDidown = True
            ElseIf e.X >= FormLayar.PnlSBSeek.Left And e.X <= FormLayar.PnlSBSeek.Right Then
                ' The seek knob is placed the same way; WSBSDown records when the drag began, and
                ' the position is committed at MouseUp.
                FormLayar.SBSeek.Left = e.X - (FormLayar.SBSeek.Width / 2)
                If FormLayar.SBSeek.Right > FormLayar.PnlSBSeek.Right Then FormLayar.SBSeek.Left = FormLayar.PnlSBSeek.Right - FormLayar.SBSeek.Width
                If FormLayar.SBSeek.Left < FormLayar.PnlSBSeek.Left Then FormLayar.SBSeek.Left = FormLayar.PnlSBSeek.Left
                SBSeekDidown = True
                WSBSDown = Now
            ElseIf e.X >= FormLayar.BtnASR.Left And e.X <= FormLayar.BtnASR.Right Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Button images are restored on every release, whichever control was pressed, so pressed-state
    ''' images never stay shown.
    ''' </summary>
    Private Sub PanelControl_MouseUp(sender As Object, e As MouseEventArgs) Handles PanelControl.MouseUp
        If VALHALLA_MODE Then
            FormShading.PnlNext.BackgroundImage = TombolPause_Rsc
            FormShading.PnlRewind.BackgroundImage = TombolPause_Rsc
            FormLayar.PanelShadingControl.BackgroundImage = My.Resources.VhlShader
        Else
            FormLayar.PanelShadingControl.BackgroundImage = My.Resources.shading2
            FormLayar.PnlVolume.BackgroundImage = TombolPlusMinus_Rsc
            FormLayar.BtnNext.BackgroundImage = TombolPause_Rsc
            FormLayar.BtnRewind.BackgroundImage = TombolPause_Rsc
            FormLayar.PnlPitch.BackgroundImage = TombolPlusMinus_Rsc
        End If
        BtnRewDiDown = False
        BtnVokalDiDown = False
        If SBSeekDidown Then
            ' The seek fraction is the knob offset over the panel width minus half the knob width:
            ' for a panel of 200 and a knob of 20 the divisor is 190, so an offset of 95 gives 0.5
            ' for Set_Time_Pos.
            Dim V As Integer = FormLayar.SBSeek.Left - FormLayar.PnlSBSeek.Left
            If V >= 0 And V <= FormLayar.PnlSBSeek.Width - FormLayar.SBSeek.Width / 2 Then
                Dim N As Single = 0.0F
                N = V / (FormLayar.PnlSBSeek.Width - FormLayar.SBSeek.Width / 2)
                FmMusikLTC.Set_Time_Pos(N)
            End If
        End If
        If SBBalanceDidown Then
            Dim V As Integer
            ' Balance is the knob offset over its travel, as a percentage clamped to 0..100, then
            ' mapped to ChannelVal in -100..100. With a panel of 120 and a knob of 20, an offset
            ' of 25 gives 25 and a ChannelVal of -50, and a centred offset of 50 gives 0.
            V = (FormLayar.SBBalance.Left - FormLayar.PnlBalance.Left) / (FormLayar.PnlBalance.Width - FormLayar.SBBalance.Width) * 100
            If V < 0 Then V = 0 Else If V > 100 Then V = 100
            ChannelVal = (-50 + V) * 2
            SetVokal()
        End If
        ' Both drag flags are cleared after their values are committed, so a later release without
        ' a new press applies nothing.
        SBSeekDidown = False
        SBBalanceDidown = False
        WSeekDown = Now
        ' The next video starts only after the images and drag state above are reset.
        If diNextVideo Then FmMusikLTC.NextVideo()
    End Sub

End Class
