' Handles the layout, fonts and feedback effects of the main screen, plus the start of song
' previews. The control panel is laid out first (SetIsiPnlControl, then SetPnlMore), and fonts are
' sized from the resulting control sizes, so SetFont and SetFontCtrl must run after layout.
' SetMore ties these steps together and then fits the keyboard into the space above the control
' panel. Timestamps such as WMentok, WMentokPL and WNambahKuPlayList drive blinking timers that
' stop a fixed time after the most recent trigger. Previews run through a worker started by
' PlayPreview, which TimerPreview_Tick calls repeatedly; the flags previewrun and LagiLoadPreiew
' are shared between them.
Imports System.IO
Imports System.Xml.XPath
Imports System.Data.OleDb

Partial Public Class FormLayar
    Inherits Form

    ''' <summary>
    ''' Moves the highlight from row IndeksTabelPlayList to row tIdx. The old row gets the normal
    ''' grid background and white labels, and the new row gets the selected background and wheat
    ''' labels. Backgrounds are set on FormShading's grid, while label colours are set on this
    ''' form's grid. The old index is repainted without a range check, so it must already be a valid
    ''' row.
    ''' </summary>
    Friend Sub SelectBarisPlayList(tIdx As Integer)
        If tIdx < 0 Then Exit Sub
        If tIdx >= ListGridPlayList.Count Then Exit Sub
        ' Selecting the row that is already selected would repaint nothing new, so the method
        ' returns here.
        If tIdx = IndeksTabelPlayList Then Exit Sub
        FormShading.ListGridPlayList(IndeksTabelPlayList).BackgroundImage = TabelGrid_Rsc
        ListGridPlayList(IndeksTabelPlayList).LabelAtas.ForeColor = Color.White
        ListGridPlayList(IndeksTabelPlayList).LabelBawah.ForeColor = Color.White
        IndeksTabelPlayList = tIdx
        FormShading.ListGridPlayList(IndeksTabelPlayList).BackgroundImage = TabelGridSelect_Rsc
        ListGridPlayList(IndeksTabelPlayList).LabelAtas.ForeColor = Color.Wheat
        ListGridPlayList(IndeksTabelPlayList).LabelBawah.ForeColor = Color.Wheat
    End Sub
    ''' <summary>
    ''' Keeps the selection valid after the playlist loses rows. If the first-visible-row offset now
    ''' lies at or past the row count, the view moves back one page (not below 0) and the last
    ''' remaining row is selected. Example: 12 rows, offset 12, page size 10 gives offset 2, then
    ''' row 12-2-1=9. Otherwise the selection moves up one row, unless it is already at the top.
    ''' </summary>
    Friend Sub CekSelect()
        If IndeksAwalTabelPlayList >= TabelPlayList.Rows.Count Then
            IndeksAwalTabelPlayList -= JumlahBarisPlaylist
            If IndeksAwalTabelPlayList < 0 Then
                IndeksAwalTabelPlayList = 0
            End If
            ' The index passed here is relative to the page start, not to the table.
            SelectBarisPlayList(TabelPlayList.Rows.Count - IndeksAwalTabelPlayList - 1)
        Else
            If IndeksTabelPlayList > 0 Then
                SelectBarisPlayList(IndeksTabelPlayList - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each font size in points is a percentage of a control's current height or width, so this
    ''' must run after layout. The empty Catch swallows any exception, so one failing assignment
    ''' leaves every control after it with its old font.
    ''' </summary>
    Friend Sub SetFont()
        Try
            ' All three labels use LabelFav's height; for example, a height of 40 gives a 14 pt
            ' font.
            LabelFav.Font = New Drawing.Font(Fontku, (LabelFav.Height * 35) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelNewEntry.Font = New Drawing.Font(Fontku, (LabelFav.Height * 35) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelFlag.Font = New Drawing.Font(Fontku, (LabelFav.Height * 35) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelTag.Font = New Drawing.Font(Fontku, (LabelTag.Height * 35) / 100, FontStyle.Regular, GraphicsUnit.Point)
            ' When both flags are set, the keyboard fonts are left alone. Otherwise all keys share
            ' one Font object sized from the first key's height.
            If Not (VIPZensavik And Oke86BigOnMonitor1) Then
                Dim fontTombol As Font = New Drawing.Font(Fontku, (ListTombolKibod(0).Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
                For i = 0 To ListTombolKibod.Count - 1
                    ListTombolKibod(i).Font = fontTombol
                Next
            End If
            SetFontCtrl()
            TBCari.Font = New Drawing.Font(Fontku, (PanelCariTB.Height * 48) / 100, FontStyle.Regular, GraphicsUnit.Point)
            ' With both flags set, the search box gets a larger bold font instead of the 48% one.
            If VIPZensavik And Oke86BigOnMonitor1 Then
                TBCari.Font = New Drawing.Font(Fontku, (PanelCariTB.Height * 60) / 100, FontStyle.Bold, GraphicsUnit.Point)
            End If
            ' The TextBox height follows its font, so it is re-centred in its panel only after the
            ' font is chosen.
            TBCari.Top = (PanelCariTB.Height - TBCari.Height) / 2
            BtnSmart.Font = New Drawing.Font(Fontku, (BtnSmart.Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
            BtnKaraokeSearch.Font = New Drawing.Font(Fontku, (BtnKaraokeSearch.Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
            BtnTitle.Font = New Drawing.Font(Fontku, (BtnTitle.Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
            BtnArtist.Font = New Drawing.Font(Fontku, (BtnArtist.Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
            BtnCLR.Font = New Drawing.Font(Fontku, (BtnCLR.Height * 30) / 100, FontStyle.Regular, GraphicsUnit.Point)
            ' With several screens (not forced to one), the reseller check chooses the same
            ' 9/12/14 width percentages as the single-screen branch; other resellers use 14 for
            ' all three.
            If JumlahLayar > 1 And Not Force1Screen Then
                If Rsl = "Northwind Reseller" Then
                    PanelBtnPC.Font = New Drawing.Font(Fontku, (PanelBtnPC.Width * 9) / 100, FontStyle.Regular, GraphicsUnit.Point)
                    PanelBtnYT.Font = New Drawing.Font(Fontku, (PanelBtnYT.Width * 12) / 100, FontStyle.Regular, GraphicsUnit.Point)
                    PanelBtnDorreza.Font = New Drawing.Font(Fontku, (PanelBtnDorreza.Width * 14) / 100, FontStyle.Regular, GraphicsUnit.Point)
                Else
                    PanelBtnPC.Font = New Drawing.Font(Fontku, (PanelBtnPC.Width * 14) / 100, FontStyle.Regular, GraphicsUnit.Point)
                    PanelBtnYT.Font = New Drawing.Font(Fontku, (PanelBtnYT.Width * 14) / 100, FontStyle.Regular, GraphicsUnit.Point)
                    PanelBtnDorreza.Font = New Drawing.Font(Fontku, (PanelBtnDorreza.Width * 14) / 100, FontStyle.Regular, GraphicsUnit.Point)
                End If
            Else
                PanelBtnPC.Font = New Drawing.Font(Fontku, (PanelBtnPC.Width * 9) / 100, FontStyle.Regular, GraphicsUnit.Point)
                PanelBtnYT.Font = New Drawing.Font(Fontku, (PanelBtnYT.Width * 12) / 100, FontStyle.Regular, GraphicsUnit.Point)
                PanelBtnDorreza.Font = New Drawing.Font(Fontku, (PanelBtnDorreza.Width * 14) / 100, FontStyle.Regular, GraphicsUnit.Point)
            End If
            BtnPLayList.Font = New Drawing.Font(Fontku, (BtnPLayList.Width * 10) / 100, FontStyle.Regular, GraphicsUnit.Point)
            BtnPreview.Font = New Drawing.Font(Fontku, (BtnPreview.Width * 10) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelPlaylist.Font = New Drawing.Font(Fontku, (PanelTombolPlayList.Height * 20) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LblClrPL.Font = New Drawing.Font(Fontku, (LblClrPL.Height * 20) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelDelPlayList.Font = New Drawing.Font(Fontku, (LabelDelPlayList.Height * 20) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelTopPlayList.Font = New Drawing.Font(Fontku, (LabelTopPlayList.Height * 20) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LabelUpPlayList.Font = New Drawing.Font(Fontku, (LabelUpPlayList.Height * 50) / 100, FontStyle.Regular, GraphicsUnit.Point)
            LblDnPL.Font = New Drawing.Font(Fontku, (LblDnPL.Height * 50) / 100, FontStyle.Regular, GraphicsUnit.Point)
            ' The loops are bounded by JumlahBarisData and JumlahBarisPlaylist, so both grid lists
            ' need at least that many entries.
            For i = 0 To JumlahBarisData - 1
                ListGridLagu(i).SetFont()
            Next
            For i = 0 To JumlahBarisPlaylist - 1
                ListGridPlayList(i).SetFont()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the control-panel fonts from control heights: 30% for captions, 50% for minus/plus,
    ''' 55% for values, 25% for the rotate buttons. There is no Try here, so errors reach
    ''' SetBGControl or SetMore; only SetFont's call is guarded.
    ''' </summary>
    Public Sub SetFontCtrl()
        LblPitchLbl.Font = New Drawing.Font(Fontku, LblPitchLbl.Height * 30 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblPitchMin.Font = New Drawing.Font(Fontku, LblPitchMin.Height * 50 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblPitchPlus.Font = New Drawing.Font(Fontku, LblPitchPlus.Height * 50 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblPitchVal.Font = New Drawing.Font(Fontku, LblPitchVal.Height * 55 / 100, FontStyle.Regular, GraphicsUnit.Point)
        ' One shared percentage for the transport buttons; a 60 px button gets 10.8 pt.
        Dim fs As Integer = 18
        BtnMoreRight.Font = New Drawing.Font(Fontku, BtnMoreRight.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnMute.Font = New Drawing.Font(Fontku, BtnMute.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnNext.Font = New Drawing.Font(Fontku, BtnNext.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnPlay.Font = New Drawing.Font(Fontku, BtnPlay.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnRewind.Font = New Drawing.Font(Fontku, BtnRewind.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnVokal.Font = New Drawing.Font(Fontku, BtnVokal.Height * fs / 100, FontStyle.Regular, GraphicsUnit.Point)

        LblVolLbl.Font = New Drawing.Font(Fontku, LblVolLbl.Height * 30 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblVolMin.Font = New Drawing.Font(Fontku, LblVolMin.Height * 50 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblVolPlus.Font = New Drawing.Font(Fontku, LblVolPlus.Height * 50 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LblVolVal.Font = New Drawing.Font(Fontku, LblVolVal.Height * 55 / 100, FontStyle.Regular, GraphicsUnit.Point)

        BtnR90.Font = New Drawing.Font(Fontku, BtnR90.Height * 25 / 100, FontStyle.Regular, GraphicsUnit.Point)
        BtnRM90.Font = New Drawing.Font(Fontku, BtnRM90.Height * 25 / 100, FontStyle.Regular, GraphicsUnit.Point)
    End Sub

    ''' <summary>
    ''' Each call resets the start time, so repeated calls keep the blink going until 1 second after
    ''' the latest one.
    ''' </summary>
    Friend Sub SetMentok()
        WMentok = Date.Now
        If TimerMentok.Enabled = False Then
            TimerMentok.Start()
        End If
    End Sub
    ''' <summary>
    ''' Each tick toggles the song table's frame, which makes it blink. Once a second has passed
    ''' since WMentok, the timer stops and the frame stays only if the song table has focus. The
    ''' tick interval sets the blink rate.
    ''' </summary>
    Private Sub TimerMentok_Tick(sender As Object, e As EventArgs) Handles TimerMentok.Tick
        If Date.Now.Subtract(WMentok).TotalMilliseconds >= 1000 Then
            TimerMentok.Stop()
            If FormGrid.TabelLaguFokus Then
                PanelTabelLagu.BackgroundImage = TabelFrame_Rsc
            Else
                PanelTabelLagu.BackgroundImage = Nothing
            End If
        Else
            If IsNothing(PanelTabelLagu.BackgroundImage) Then
                PanelTabelLagu.BackgroundImage = TabelFrame_Rsc
            Else
                PanelTabelLagu.BackgroundImage = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors TimerMentok_Tick for the playlist panel. The final state is inverted: the frame
    ''' stays when the song table does not have focus.
    ''' </summary>
    Private Sub TimerMentokPL_Tick(sender As Object, e As EventArgs) Handles TimerMentokPL.Tick
        If Date.Now.Subtract(WMentokPL).TotalMilliseconds >= 1000 Then
            TimerMentokPL.Stop()
            If FormGrid.TabelLaguFokus Then
                PanelTabelPlayList.BackgroundImage = Nothing
            Else
                PanelTabelPlayList.BackgroundImage = TabelFrame_Rsc
            End If
        Else
            If IsNothing(PanelTabelPlayList.BackgroundImage) Then
                PanelTabelPlayList.BackgroundImage = TabelFrame_Rsc
            Else
                PanelTabelPlayList.BackgroundImage = Nothing
            End If
        End If
    End Sub

    Private Sub TBCari_TextChanged(sender As Object, e As EventArgs) Handles TBCari.TextChanged
        ' Every text change, including each keystroke, refilters the song table.
        FormGrid.FilterTabelLagu()
    End Sub

    ''' <summary>
    ''' Blinks the shading panel around a button for 2 seconds after WNambahKuPlayList, then hides
    ''' it. The panel extends 5 px beyond each side of FormGrid.BtnControl for the matching
    ''' reseller, or of BtnPLayList otherwise. Its position is recomputed on every tick, so it
    ''' follows the button if the layout changes.
    ''' </summary>
    Private Sub TimerNambahKuPlayList_Tick(sender As Object, e As EventArgs) Handles TimerNambahKuPlayList.Tick
        If Date.Now.Subtract(WNambahKuPlayList).TotalMilliseconds >= 2000 Then
            TimerNambahKuPlayList.Stop()
            FormShading.PanelShadingTombol.Visible = False
        Else
            If Rsl = "Northwind Reseller" Then
                FormShading.PanelShadingTombol.Width = FormGrid.BtnControl.Width + 10
                FormShading.PanelShadingTombol.Left = FormGrid.BtnControl.Left - 5
            Else
                FormShading.PanelShadingTombol.Width = BtnPLayList.Width + 10
                FormShading.PanelShadingTombol.Left = BtnPLayList.Left - 5
            End If
            FormShading.PanelShadingTombol.Visible = Not FormShading.PanelShadingTombol.Visible
        End If
    End Sub

    ''' <summary>
    ''' Same restartable trigger as SetMentok, for the playlist blink timer.
    ''' </summary>
    Friend Sub SetMentokPL()
        WMentokPL = Date.Now
        If TimerMentokPL.Enabled = False Then
            TimerMentokPL.Start()
        End If
    End Sub

    Private Sub TBCari_LostFocus(sender As Object, e As EventArgs) Handles TBCari.LostFocus
        ' TBCariFokus records whether the search box currently has focus.
        TBCariFokus = False
    End Sub

    Private Sub TBCari_GotFocus(sender As Object, e As EventArgs) Handles TBCari.GotFocus
        TBCariFokus = True
    End Sub

    ''' <summary>
    ''' Assigns the control images, then calls SetPnlMore and SetFontCtrl. Both read current bounds,
    ''' so the buttons should already be placed by SetIsiPnlControl.
    ''' </summary>
    Public Sub SetBGControl()
        BtnPlay.BackgroundImage = TombolPlay_Rsc
        BtnNext.BackgroundImage = TombolPause_Rsc
        BtnRewind.BackgroundImage = TombolPause_Rsc
        BtnVokal.BackgroundImage = TombolPause_Rsc
        PnlPitch.BackgroundImage = TombolPlusMinus_Rsc
        BtnMute.BackgroundImage = TombolPause_Rsc
        PnlVolume.BackgroundImage = TombolPlusMinus_Rsc
        SetPnlMore()
        SetFontCtrl()
    End Sub

    ''' <summary>
    ''' Lays out the transport row around a centred Play button. Every other control copies Play's
    ''' bounds, so all share its top and height. Example with a 700 px panel: Play 300–400, Next
    ''' 400–488, Mute 488–576, Volume 576–676, MoreRight 676–700; on the left, Rewind 212–300, Vokal
    ''' 124–212, Pitch 24–124, MoreLeft 0–24.
    ''' </summary>
    Public Sub SetIsiPnlControl()
        'ini di petakan berdasarkan ukuran panel

        ''a' sesuaiin ukuran dan posisi panel 'control sama 'more' berdasarkan ukuran user control
        PanelControl.Top = Me.Height - PanelControl.Height
        If PnlMore.Visible Then
            ' A top of 5 is the value SetMoreLeft sets, meaning the extra panel sits above, so
            ' Play fills the space below it.
            If PnlMore.Top = 5 Then
                BtnPlay.Top = PnlMore.Bottom + 5
                BtnPlay.Height = PanelControl.Height - BtnPlay.Top - 5
            Else
                BtnPlay.Top = 5
                BtnPlay.Height = PnlMore.Top - BtnPlay.Top - 5
            End If
        Else
            BtnPlay.Top = 5
            BtnPlay.Height = PanelControl.Height - BtnPlay.Top - 5
        End If

        ''b'mulai ploting berdasarkan ukurann

        ' Normal Mode
        'lbt 1:Play
        BtnPlay.Width = PanelControl.Width / 7
        ' The result is a Double and is converted to an integer when assigned to Left.
        BtnPlay.Left = 1 / 2 * (PanelControl.Width - BtnPlay.Width)
        '2: Next
        BtnNext.Bounds = BtnPlay.Bounds
        BtnNext.Width = BtnPlay.Width * 88 / 100
        BtnNext.Left = BtnPlay.Right
        '3: Rwd
        BtnRewind.Bounds = BtnPlay.Bounds
        BtnRewind.Width = BtnPlay.Width * 88 / 100
        BtnRewind.Left = BtnPlay.Left - BtnRewind.Width
        '4: Vokal
        BtnVokal.Bounds = BtnRewind.Bounds
        BtnVokal.Left = BtnRewind.Left - BtnVokal.Width

        '5:Pitch
        PnlPitch.Bounds = BtnPlay.Bounds
        PnlPitch.Left = BtnVokal.Left - PnlPitch.Width
        ' plus min
        LblPitchMin.Width = PnlPitch.Width * 40 / 100
        LblPitchMin.Height = PnlPitch.Height * 45 / 100
        LblPitchMin.Top = 0
        LblPitchMin.Left = PnlPitch.Width / 2 - LblPitchMin.Width
        LblPitchPlus.Bounds = LblPitchMin.Bounds
        LblPitchPlus.Left = LblPitchMin.Right
        LblPitchLbl.Bounds = LblPitchMin.Bounds
        LblPitchLbl.Top = LblPitchMin.Bottom
        LblPitchLbl.Height = PnlPitch.Height - LblPitchLbl.Top
        LblPitchVal.Bounds = LblPitchLbl.Bounds
        LblPitchVal.Left = LblPitchLbl.Right


        '6:Mute
        BtnMute.Bounds = BtnNext.Bounds
        BtnMute.Left = BtnNext.Right

        '7:Volume
        PnlVolume.Bounds = BtnPlay.Bounds
        PnlVolume.Left = BtnMute.Right
        ' The volume labels reuse the pitch labels' bounds because both panels are the same size
        ' and the bounds are relative to each panel.
        LblVolLbl.Bounds = LblPitchLbl.Bounds
        LblVolMin.Bounds = LblPitchMin.Bounds
        LblVolPlus.Bounds = LblPitchPlus.Bounds
        LblVolVal.Bounds = LblPitchVal.Bounds

        ' Append Mode 
        '8:MoreLeft
        BtnMoreLeft.Bounds = BtnPlay.Bounds
        BtnMoreLeft.Left = 0
        ' MoreLeft fills the gap from the panel's left edge to the pitch panel.
        BtnMoreLeft.Width = PnlPitch.Left

        '9:MoreRight 
        BtnMoreRight.Bounds = BtnMoreLeft.Bounds
        BtnMoreRight.Left = PnlVolume.Right
        ' MoreRight fills the gap from the volume panel to the right edge.
        BtnMoreRight.Width = PanelControl.Width - BtnMoreRight.Left

        PnlMore.Left = 0
        PnlMore.Width = PanelControl.Width
        BtnMoreLeft.BackgroundImage = TombolPause_Rsc
        BtnMoreRight.BackgroundImage = TombolPause_Rsc
    End Sub

    ''' <summary>
    ''' Puts the extra panel at the top, then re-lays out so Play moves below it.
    ''' </summary>
    Public Sub SetMoreLeft()
        PnlMore.Top = 5
        SetIsiPnlControl()
    End Sub

    ''' <summary>
    ''' Puts the extra panel at the bottom with a 5 px margin, then re-lays out so Play sits above
    ''' it.
    ''' </summary>
    Public Sub SetMoreRight()
        PnlMore.Top = PanelControl.Height - PnlMore.Height - 5
        SetIsiPnlControl()
    End Sub
    ''' <summary>
    ''' Lays out the extra panel at 5% of the form height. It reads the Rewind, Next and Vokal
    ''' columns, so it must follow SetIsiPnlControl. Those x positions are in PanelControl
    ''' coordinates, and they line up because PnlMore starts at left 0 with the full panel width.
    ''' </summary>
    Public Sub SetPnlMore()
        PnlMore.Height = Me.Height * 5 / 100
        LabelTimePos.Left = BtnRewind.Left + BtnRewind.Width / 12
        LabelTimePos.Top = (PnlMore.Height - LabelTimePos.Height) / 2
        LabelVidLength.Bounds = LabelTimePos.Bounds
        ' The seek track spans from just inside Rewind's left edge to just inside Next's right
        ' edge, between the time labels.
        LabelVidLength.Left = BtnNext.Right - LabelVidLength.Width - BtnNext.Width / 12
        PnlSBSeek.Left = LabelTimePos.Right
        PnlSBSeek.Width = LabelVidLength.Left - PnlSBSeek.Left
        PnlSBSeek.Height = 4
        PnlSBSeek.Top = (PnlMore.Height - PnlSBSeek.Height) / 2
        PnlSBSeek.BackgroundImage = My.Resources.sbar1
        ' The seek thumb is a square 70% of the panel height, centred, and starts at the track's
        ' left end.
        SBSeek.Height = PnlMore.Height * 70 / 100
        SBSeek.Width = SBSeek.Height
        SBSeek.Left = PnlSBSeek.Left
        SBSeek.Top = (PnlMore.Height - SBSeek.Height) / 2
        SBSeek.BackgroundImage = My.Resources.kibul_biru
        SBSeek.BringToFront()
        '
        PnlBalance.Left = BtnVokal.Left + BtnVokal.Width / 12
        PnlBalance.Height = PnlSBSeek.Height
        PnlBalance.Width = BtnVokal.Width - BtnVokal.Width / 6
        PnlBalance.Top = PnlSBSeek.Top
        PnlBalance.BackgroundImage = My.Resources.sbar1
        SBBalance.Bounds = SBSeek.Bounds
        ' The balance thumb is 6 px wide and starts at the left end of its track.
        SBBalance.Width = 6
        SBBalance.Left = PnlBalance.Left
        SBBalance.BringToFront()

        'layar inner
        BtnR90.Left = 0
        BtnR90.Top = 0
        BtnR90.Height = PnlMore.Height
        ' Both rotate buttons are twice as wide as they are tall and sit side by side at the left;
        ' BtnASR copies their size and sits at the right with a 5 px margin.
        BtnR90.Width = BtnR90.Height * 2
        BtnRM90.Bounds = BtnR90.Bounds
        BtnRM90.Left = BtnR90.Right
        BtnR90.BackgroundImage = My.Resources.rccw
        BtnRM90.BackgroundImage = My.Resources.rcw
        BtnASR.Bounds = BtnR90.Bounds
        BtnASR.Left = PnlMore.Width - BtnASR.Width - 5
        PanelShadingControl.BringToFront()
    End Sub
    ''' <summary>
    ''' Shows or hides the extra panel. Hiding shrinks the control panel to 10% of the form height
    ''' (100 px on a 1000 px form); showing grows it to 14% (140 px), with the extra panel at the
    ''' top or bottom. A cover panel hides the controls during re-layout. One reseller/outlet
    ''' combination returns at once.
    ''' </summary>
    Friend Sub SetMore(_left As Boolean)
        If Rsl = "RESELLERB" And NAMA_OUTLET.StartsWith("Bluebay") Then Exit Sub
        PanelTutupControl.BringToFront()
        PanelTutupControl.Visible = True
        If PnlMore.Visible Then
            PanelControl.Height = Me.Height * 10 / 100
            PnlMore.Visible = False
            ' SetIsiPnlControl recomputes PanelControl.Top from the new height, which the keyboard
            ' sizing below depends on.
            SetIsiPnlControl()
        Else
            PanelControl.Height = Me.Height * 14 / 100
            PnlMore.Visible = True
            If _left Then
                SetMoreLeft()
            Else
                SetMoreRight()
            End If
            BtnMoreLeft.BackgroundImage = TombolPlay_Rsc
            BtnMoreRight.BackgroundImage = TombolPlay_Rsc
        End If

        SetFontCtrl()
        ' The keyboard is shrunk to end 5 px above the control panel before its keys are laid out
        ' again. The result is then copied to FormShading's panels.
        PanelKeyboard.Height = PanelControl.Top - PanelKeyboard.Top - 5
        ' Re-spreads the key rows over the new keyboard height.
        ResetTinggiKeyboard()
        FormShading.PanelKeyboard.Bounds = PanelKeyboard.Bounds
        FormShading.PanelControl.Bounds = PanelControl.Bounds
        ' With a single screen, FormShading's keyboard spans the whole width.
        If (JumlahLayar <= 1 Or Force1Screen) Then
            FormShading.PanelKeyboard.Width = Me.Width
        End If
        ' The cover panel is removed only after every bound has been updated.
        PanelTutupControl.Visible = False
    End Sub
    ''' <summary>
    ''' Places three key rows of 10, 9 and 7 keys (indexes 0–9, 10–18, 19–25) with 7 px margins. For
    ''' a 300 px keyboard, each key is (300-28)/3 rounded to 91 px, with rows at tops 7, 105 and
    ''' 203. Keys 26–28 are aligned to existing rows, so the list needs at least 29 entries. Only
    ''' Top and Height change.
    ''' </summary>
    Public Sub ResetTinggiKeyboard()
        Dim _Margin As Integer = 7
        Dim _jBaris As Integer = 3
        Dim _jKolom As Integer = 10
        Dim _TinggiTombol As Integer = (PanelKeyboard.Height - (_jBaris + 1) * _Margin) / _jBaris
        For i = 0 To _jKolom - 1
            ListTombolKibod(i).Top = _Margin
            ListTombolKibod(i).Height = _TinggiTombol
        Next
        For j = 0 To _jKolom - 2
            ListTombolKibod(j + _jKolom).Top = _Margin * 2 + _TinggiTombol
            ListTombolKibod(j + _jKolom).Height = _TinggiTombol
        Next
        For i = 0 To _jKolom - 4
            ListTombolKibod(i + _jKolom * 2 - 1).Top = _Margin * 3 + _TinggiTombol * 2
            ListTombolKibod(i + _jKolom * 2 - 1).Height = _TinggiTombol
        Next
        ListTombolKibod(26).Height = ListTombolKibod(7).Height
        ListTombolKibod(26).Top = ListTombolKibod(25).Top
        ListTombolKibod(27).Height = ListTombolKibod(9).Height
        ListTombolKibod(27).Top = ListTombolKibod(10).Top
        ListTombolKibod(28).Height = ListTombolKibod(9).Height
        ListTombolKibod(28).Top = ListTombolKibod(20).Top
    End Sub

    ''' <summary>
    ''' Prepares the player process with redirected standard input and output but does not start it.
    ''' It records the preview panel's handle and aspect ratio, clears previewrun, and starts the
    ''' timer that drives previews. It must run before Req_time_pos or TimerPreview_Tick uses
    ''' PreVid.
    ''' </summary>
    Friend Sub InitPreveiewVid()
        vHandle = PanelInnerPreview.Handle
        AR = PanelInnerPreview.Width / PanelInnerPreview.Height
        PreVid = New Process
        PreVid.StartInfo.FileName = PathPlayer
        PreVid.StartInfo.UseShellExecute = False
        PreVid.StartInfo.RedirectStandardInput = True
        PreVid.StartInfo.RedirectStandardOutput = True
        PreVid.StartInfo.CreateNoWindow = True
        PreVid.EnableRaisingEvents = True
        previewrun = False
        TimerPreview.Start()
    End Sub


    ''' <summary>
    ''' While a load is in progress, the tick only waits; LagiLoadPreiew is cleared 2 s after
    ''' WLoadPreview. Otherwise, if the preview panel is shown and the selected row is valid, the
    ''' tick classifies the row by its "YT" track prefix or its path prefix. It then starts a
    ''' preview when the path differs from LastPreviewPath, or when the path is the same, nothing is
    ''' running and the row is not "YT".
    ''' </summary>
    Private Sub TimerPreview_Tick(sender As Object, e As EventArgs) Handles TimerPreview.Tick
        If Not LagiLoadPreiew Then
            If PanelPreview.Visible Then
                If IndeksTabelLagu >= 0 And IndeksTabelLagu < ListGridLagu.Count Then
                    If ListGridLagu(IndeksTabelLagu).AudioTrack.StartsWith("YT") Then
                        isYT = True
                        isDorreza = False
                    Else
                        isYT = False
                        If ListGridLagu(IndeksTabelLagu).Path.StartsWith("_DORREZA_") Then
                            isDorreza = True
                        Else
                            isDorreza = False
                        End If
                    End If
                    If LastPreviewPath <> ListGridLagu(IndeksTabelLagu).Path Then
                        PlayPreview(ListGridLagu(IndeksTabelLagu).Path)
                    Else
                        If Not previewrun And Not isYT Then
                            PlayPreview(ListGridLagu(IndeksTabelLagu).Path)
                        End If
                    End If
                End If
            Else
                ' Hiding the panel stops a running preview; any exception from Kill is ignored,
                ' and the flag is reset either way.
                If previewrun Then
                    Try
                        PreVid.Kill()
                    Catch ex As Exception
                    End Try
                    previewrun = False
                End If
            End If
        Else
            If Date.Now.Subtract(WLoadPreview).TotalSeconds > 2 Then LagiLoadPreiew = False
        End If
    End Sub

    Friend Sub Req_time_pos()
        Try
            ' Sends a time-position query to the player through its standard input; any failure to
            ' write is ignored.
            PreVid.StandardInput.Write("pausing_keep_force get_time_pos" & vbCrLf)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while the QR panel is shown or the worker is busy. Otherwise it sets the
    ''' loading flag and timestamp that TimerPreview_Tick uses for its 2 s wait, and stores the path
    ''' in _temp_path_preview for the worker. It then shows the loading indicator and starts
    ''' BGWPreview.
    ''' </summary>
    Public Sub PlayPreview(_path As String)
        If PnlQROke86.Visible Then Exit Sub
        If BGWPreview.IsBusy Then
            Exit Sub
        End If
        LagiLoadPreiew = True
        WLoadPreview = Date.Now
        _temp_path_preview = _path
        FmPreview.PBLoading.Visible = True
        BGWPreview.RunWorkerAsync()
    End Sub

End Class
