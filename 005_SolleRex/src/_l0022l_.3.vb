Imports System.Data.OleDb
Imports com.google.zxing
Imports com.google.zxing.common
Imports com.google.zxing.client.j2se
Imports System.Net.Mime.MediaTypeNames
Imports NAudio.Wave
Imports NAudio.CoreAudioApi
Imports NAudio.Utils
Imports System.ComponentModel.Design
Imports Microsoft.Win32
Imports System.Web
Imports Protokolku

Partial Public Class _l0022l_

#Region "Form And Panel Control"


#Region "Panel Controls"

    Public Sub LayoutPanelControlValhalla()

        'Button kiri bawah-atas
        _l0023l_.BtnMoreLeft.Height = CInt(_l0023l_.PanelControl.Height * 62 / 100)
        _l0023l_.BtnMoreLeft.Top = CInt((_l0023l_.PanelControl.Height - _l0023l_.BtnMoreLeft.Height) / 2)
        _l0023l_.BtnMoreLeft.Width = _l0023l_.BtnMoreLeft.Height
        _l0023l_.BtnMoreLeft.FlatStyle = FlatStyle.Flat
        _l0023l_.BtnMoreLeft.BackgroundImage = Nothing
        _l0023l_.BtnMoreLeft.Left = 5
        _l0023l_.BtnMoreLeft.Text = "*"
        _l0023l_.BtnMoreLeft.Font = _l0023l_.LabelFav.Font


        _l0023l_.PnlPitch.BackgroundImage = Nothing
        ' PnlPitch must get its height here before the labels copy it. Its final width is only set
        ' once LblPitchPlus is placed.
        _l0023l_.PnlPitch.Bounds = _l0023l_.BtnMoreLeft.Bounds
        _l0023l_.PnlPitch.Left = _l0023l_.BtnMoreLeft.Right + 5

        _l0023l_.LblPitchMin.Left = 5
        _l0023l_.LblPitchMin.Height = _l0023l_.PnlPitch.Height
        _l0023l_.LblPitchMin.Top = 0
        _l0023l_.LblPitchMin.Width = _l0023l_.LblPitchMin.Height

        _l0023l_.LblPitchLbl.Bounds = _l0023l_.LblPitchMin.Bounds
        _l0023l_.LblPitchLbl.Left = _l0023l_.LblPitchMin.Right + 5
        _l0023l_.LblPitchLbl.Width = _l0023l_.LblPitchMin.Width * 2

        _l0023l_.LblPitchVal.Bounds = _l0023l_.LblPitchMin.Bounds
        _l0023l_.LblPitchVal.Left = _l0023l_.LblPitchLbl.Right

        _l0023l_.LblPitchPlus.Bounds = _l0023l_.LblPitchMin.Bounds
        _l0023l_.LblPitchPlus.Left = _l0023l_.LblPitchVal.Right + 5

        _l0023l_.PnlPitch.Width = _l0023l_.LblPitchPlus.Right + 5

        'tombol vokal, rewind play next mute
        _l0023l_.BtnVokal.Bounds = _l0023l_.BtnMoreLeft.Bounds
        _l0023l_.BtnVokal.Left = _l0023l_.PnlPitch.Right + 5
        ' The Double result is rounded into the Integer width. With a 50 px square this gives 155.
        _l0023l_.BtnVokal.Width = _l0023l_.BtnMoreLeft.Width * 3.1
        _l0023l_.BtnVokal.BackgroundImage = Nothing

        _l0023l_.BtnRewind.Bounds = _l0023l_.BtnVokal.Bounds
        _l0023l_.BtnRewind.Left = _l0023l_.BtnVokal.Right + 5
        _l0023l_.BtnRewind.BackgroundImage = Nothing
        _l0023l_.BtnRewind.Width = _l0023l_.BtnMoreLeft.Width * 2.1

        _l0023l_.BtnPlay.Bounds = _l0023l_.BtnVokal.Bounds
        _l0023l_.BtnPlay.Left = _l0023l_.BtnRewind.Right + 5
        _l0023l_.BtnPlay.Width = _l0023l_.BtnMoreLeft.Width * 3.8
        _l0023l_.BtnPlay.BackgroundImage = Nothing

        _l0023l_.BtnNext.Bounds = _l0023l_.BtnRewind.Bounds
        _l0023l_.BtnNext.Left = _l0023l_.BtnPlay.Right + 5
        _l0023l_.BtnNext.BackgroundImage = Nothing


        ''Button kanan bawah-atas
        _l0023l_.BtnMoreRight.Bounds = _l0023l_.BtnMoreLeft.Bounds
        _l0023l_.BtnMoreRight.Left = _l0023l_.PanelControl.Width - _l0023l_.BtnMoreRight.Width - 5
        _l0023l_.BtnMoreRight.FlatStyle = FlatStyle.Flat
        _l0023l_.BtnMoreRight.BackgroundImage = Nothing
        _l0023l_.BtnMoreRight.Text = "*"
        _l0023l_.BtnMoreRight.Font = _l0023l_.LabelFav.Font

        _l0023l_.PnlVolume.Bounds = _l0023l_.PnlPitch.Bounds
        _l0023l_.PnlVolume.BackgroundImage = Nothing

        _l0023l_.LblVolMin.Bounds = _l0023l_.LblPitchMin.Bounds
        _l0023l_.LblVolPlus.Bounds = _l0023l_.LblPitchPlus.Bounds
        _l0023l_.LblVolLbl.Bounds = _l0023l_.LblPitchLbl.Bounds
        _l0023l_.LblVolVal.Bounds = _l0023l_.LblPitchVal.Bounds
        ' The volume value is 1.5 squares wide, wider than the pitch value, so LblVolPlus is moved
        ' after it.
        _l0023l_.LblVolVal.Width = _l0023l_.BtnMoreLeft.Width * 1.5
        _l0023l_.LblVolPlus.Left = _l0023l_.LblVolVal.Right
        _l0023l_.PnlVolume.Width = _l0023l_.LblVolPlus.Right + 5

        ' This right-aligns the volume panel with a 5 px gap before BtnMoreRight.
        _l0023l_.PnlVolume.Left = _l0023l_.BtnMoreRight.Left - _l0023l_.PnlVolume.Width - 5

        _l0023l_.BtnMute.Bounds = _l0023l_.BtnNext.Bounds
        _l0023l_.BtnMute.Left = _l0023l_.PnlVolume.Left - _l0023l_.BtnMute.Width - 5
        _l0023l_.BtnMute.BackgroundImage = Nothing

        ' BtnNext was first placed after BtnPlay; here it is moved to sit left of BtnMute, so this
        ' must run after BtnMute is placed. The right-hand group is built leftwards from the
        ' panel's right edge.
        _l0023l_.BtnNext.Left = _l0023l_.BtnMute.Left - _l0023l_.BtnNext.Width - 5

        ' BtnPlay only grows to fill the gap up to BtnNext, with 5 px spacing. It is never shrunk,
        ' so a narrow PanelControl can leave it overlapping BtnNext.
        Dim NilaiLebarBtnPlay As Integer = _l0023l_.BtnNext.Left - 5 - _l0023l_.BtnPlay.Left
        If NilaiLebarBtnPlay > _l0023l_.BtnPlay.Width Then _l0023l_.BtnPlay.Width = NilaiLebarBtnPlay

        ' PanelControl takes the form's TransparencyKey colour, so it shows through to the
        ' PanelCtrlValhalla overlay sized to match below.
        FormShading.PanelControl.BackColor = FormShading.TransparencyKey
        FormShading.PanelCtrlValhalla.Left = 0
        FormShading.PanelCtrlValhalla.Top = 0
        FormShading.PanelCtrlValhalla.Width = FormShading.PanelControl.Width
        FormShading.PanelCtrlValhalla.Height = FormShading.PanelControl.Height
        FormShading.PanelCtrlValhalla.Visible = True

        ''Button kiri bawah-atas
        FormShading.PnlMoreLeft.Bounds = _l0023l_.BtnMoreLeft.Bounds
        FormShading.PnlMoreLeft.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlPitchMin.Bounds = _l0023l_.LblPitchMin.Bounds
        ' The labels' bounds are relative to PnlPitch. Adding PnlPitch's offset puts the overlay
        ' in PanelControl coordinates, so it lines up with the label on the other screen.
        FormShading.PnlPitchMin.Left += _l0023l_.PnlPitch.Left
        FormShading.PnlPitchMin.Top += _l0023l_.PnlPitch.Top
        FormShading.PnlPitchMin.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlPitch.Bounds = _l0023l_.LblPitchLbl.Bounds
        FormShading.PnlPitch.Left += _l0023l_.PnlPitch.Left
        FormShading.PnlPitch.Top += _l0023l_.PnlPitch.Top
        ' One background covers both the label and the value, because LblPitchVal starts right at
        ' LblPitchLbl.Right with no gap.
        FormShading.PnlPitch.Width = _l0023l_.LblPitchVal.Right - _l0023l_.LblPitchLbl.Left
        FormShading.PnlPitch.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlPitchPlus.Bounds = _l0023l_.LblPitchPlus.Bounds
        FormShading.PnlPitchPlus.Left += _l0023l_.PnlPitch.Left
        FormShading.PnlPitchPlus.Top += _l0023l_.PnlPitch.Top
        FormShading.PnlPitchPlus.BackgroundImage = TombolKibod_Rsc

        'tombol vokal, rewind play next mute
        FormShading.PnlVokal.Bounds = _l0023l_.BtnVokal.Bounds
        FormShading.PnlVokal.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlRewind.Bounds = _l0023l_.BtnRewind.Bounds
        FormShading.PnlRewind.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlPlay.Bounds = _l0023l_.BtnPlay.Bounds
        FormShading.PnlPlay.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlNext.Bounds = _l0023l_.BtnNext.Bounds
        FormShading.PnlNext.BackgroundImage = TombolSpasi_Rsc

        'PnlMute
        FormShading.PnlMute.Bounds = _l0023l_.BtnMute.Bounds
        FormShading.PnlMute.BackgroundImage = TombolSpasi_Rsc


        ''Button kanan bawah-atas

        FormShading.PnlVolMin.Bounds = _l0023l_.LblVolMin.Bounds
        FormShading.PnlVolMin.Left += _l0023l_.PnlVolume.Left
        FormShading.PnlVolMin.Top += _l0023l_.PnlVolume.Top
        FormShading.PnlVolMin.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlVolume.Bounds = _l0023l_.LblVolLbl.Bounds
        FormShading.PnlVolume.Left += _l0023l_.PnlVolume.Left
        FormShading.PnlVolume.Top += _l0023l_.PnlVolume.Top
        FormShading.PnlVolume.Width = _l0023l_.LblVolVal.Right - _l0023l_.LblVolLbl.Left
        FormShading.PnlVolume.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlVolPlus.Bounds = _l0023l_.LblVolPlus.Bounds
        FormShading.PnlVolPlus.Left += _l0023l_.PnlVolume.Left
        FormShading.PnlVolPlus.Top += _l0023l_.PnlVolume.Top
        FormShading.PnlVolPlus.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlMoreRight.Bounds = _l0023l_.BtnMoreRight.Bounds
        FormShading.PnlMoreRight.BackgroundImage = TombolKibod_Rsc

        _l0023l_.PanelShadingAtas.Left = (_l0023l_.PanelAtas.Width - _l0023l_.PanelShadingAtas.Width) / 2
        FormShading.PanelShadingTombol.Bounds = _l0023l_.PanelShadingAtas.Bounds
        ' The shading is recentred within PanelTombol's own width, not PanelAtas's.
        FormShading.PanelShadingTombol.Left = (FormShading.PanelTombol.Width - FormShading.PanelShadingTombol.Width) / 2
    End Sub

    Private Sub ResetKibodValhalla()

        PanelKeyboard.Left = PanelTabelLagu.Left
        PanelKeyboard.Width = PanelTabelLagu.Width

        ' The keyboard fills the space between the search panel (2 px below it) and the control
        ' bar (5 px above it).
        PanelKeyboard.Top = PanelPencarian.Bottom + 2
        PanelKeyboard.Height = PanelControl.Top - PanelKeyboard.Top - 5

        ' Both companion screens get the same bounds, so the keys and their backgrounds line up.
        _l0023l_.PanelKeyboard.Bounds = PanelKeyboard.Bounds
        FormShading.PanelKeyboard.Bounds = PanelKeyboard.Bounds

        _l0023l_.PanelKeyboard.BackgroundImage = Nothing
        _l0023l_.PanelKeyboard.BackColor = _l0023l_.TransparencyKey
        FormShading.PanelKeyboard.BackgroundImage = Nothing
        FormShading.PanelKeyboard.BackColor = FormShading.TransparencyKey

        Dim KlrncatasBwh As Integer = 7, KlrncatasKrn As Integer = 3
        Dim KolomKiri As Integer = 10

        ' Three rows with a 7 px gap around each. For a height of 300: (300 - 4*7) / 3 = 90.67,
        ' which rounds to 91. For a width of 800 with 10 columns: (800 - 77) / 10 = 72.3, which
        ' rounds to 72.
        Dim TinggiTombol As Integer = (PanelKeyboard.Height - (KlrncatasKrn + 1) * KlrncatasBwh) / KlrncatasKrn
        Dim LebarTombol As Integer = (PanelKeyboard.Width - (KolomKiri + 1) * KlrncatasBwh) / KolomKiri

        With _l0023l_
            Dim jmlh As Integer = .ListTombolKibod.Count - 1
            For hitung = 0 To jmlh
                .ListTombolKibod(hitung).BackgroundImage = Nothing
            Next

            ' The rows hold keys 0-9, 10-18 and 19-25, with 10, 9 and 7 keys. ListTombolKibod
            ' needs at least 29 entries, counting keys 26-28 below.
            For pos_x = 0 To KolomKiri - 1
                .ListTombolKibod(pos_x).Top = KlrncatasBwh
                .ListTombolKibod(pos_x).Height = TinggiTombol
                .ListTombolKibod(pos_x).Width = LebarTombol
                .ListTombolKibod(pos_x).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x).Visible = True
            Next

            For pos_x = 0 To KolomKiri - 2
                .ListTombolKibod(pos_x + 10).Top = KlrncatasBwh * 2 + TinggiTombol
                .ListTombolKibod(pos_x + 10).Height = TinggiTombol
                .ListTombolKibod(pos_x + 10).Width = LebarTombol
                .ListTombolKibod(pos_x + 10).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x + 10).Visible = True
            Next

            For pos_x = 0 To KolomKiri - 4
                .ListTombolKibod(pos_x + 19).Top = KlrncatasBwh * 3 + TinggiTombol * 2
                .ListTombolKibod(pos_x + 19).Height = TinggiTombol
                .ListTombolKibod(pos_x + 19).Width = LebarTombol
                .ListTombolKibod(pos_x + 19).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x + 19).Visible = True
            Next

            .ListTombolKibod(26).Visible = True
            ' Key 26 takes columns 7 and 8 of the third row, after key 25. Its width runs to key
            ' 8's right edge, so it also covers the gap between them.
            .ListTombolKibod(26).Bounds = .ListTombolKibod(7).Bounds
            .ListTombolKibod(26).Top = .ListTombolKibod(25).Top
            .ListTombolKibod(26).Width = .ListTombolKibod(8).Right - .ListTombolKibod(26).Left

            .ListTombolKibod(27).Visible = True
            .ListTombolKibod(27).Bounds = .ListTombolKibod(9).Bounds
            ' Key 27 fills column 9 of the second row, which holds only 9 keys.
            .ListTombolKibod(27).Top = .ListTombolKibod(10).Top

            .ListTombolKibod(28).Visible = True
            .ListTombolKibod(28).Bounds = .ListTombolKibod(9).Bounds
            ' Key 28 fills column 9 of the third row.
            .ListTombolKibod(28).Top = .ListTombolKibod(20).Top

        End With

        ' The font is 27% of the key height, in points. A 91 px key gives 24.57 pt.
        Static FontKibodSebelumnya As Font = Nothing
        Dim Font_TombolKibod As Font = New Font(Fontku, CSng(_l0023l_.ListTombolKibod(0).Height * 27 / 100), FontStyle.Regular, GraphicsUnit.Point)
        Dim jmlh_kibod = _l0023l_.ListTombolKibod.Count - 1
        For hitung = 0 To jmlh_kibod
            _l0023l_.ListTombolKibod(hitung).Font = Font_TombolKibod
        Next
        If FontKibodSebelumnya IsNot Nothing Then FontKibodSebelumnya.Dispose()
        FontKibodSebelumnya = Font_TombolKibod
        FormShading.SetBGKibodValhalla()

    End Sub

    Public Sub JalankanSubProgram()
        YTRunning = False
        PlayerRunning = False

    End Sub


#End Region
#End Region


End Class
