' Lays out the bottom control bar and the on-screen keyboard for the Valhalla style, across two
' forms that sit on top of each other. FormLayar holds the real buttons and labels, and
' FormShading holds panels with background images that are drawn behind them. Each layout routine
' first positions the FormLayar controls, then copies their bounds onto the matching FormShading
' panels, so the FormLayar step must come first. The keyboard routine sizes this form's
' PanelKeyboard, mirrors it onto both forms, places the keys in three rows, sets their font and
' then hands off to FormShading.SetBGKibodValhalla.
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

Partial Public Class FormGrid

#Region "Form And Panel Control"


#Region "Panel Controls"

    ''' <summary>
    ''' Controls are chained left to right, each Left taken from the previous Right plus a 5 px gap,
    ''' and BtnMoreLeft is the size reference for the rest. Example: a PanelControl height of 100
    ''' gives a 62 x 62 button at Top 19.
    ''' </summary>
    Public Sub LayoutPanelControlValhalla()

        'Button kiri bawah-atas
        FormLayar.BtnMoreLeft.Height = CInt(FormLayar.PanelControl.Height * 62 / 100)
        ' Centres the button vertically: (100 - 62) / 2 = 19.
        FormLayar.BtnMoreLeft.Top = CInt((FormLayar.PanelControl.Height - FormLayar.BtnMoreLeft.Height) / 2)
        FormLayar.BtnMoreLeft.Width = FormLayar.BtnMoreLeft.Height
        FormLayar.BtnMoreLeft.FlatStyle = FlatStyle.Flat
        FormLayar.BtnMoreLeft.BackgroundImage = Nothing
        FormLayar.BtnMoreLeft.Left = 5
        FormLayar.BtnMoreLeft.Text = "*"
        FormLayar.BtnMoreLeft.Font = FormLayar.LabelFav.Font


        FormLayar.PnlPitch.BackgroundImage = Nothing
        ' PnlPitch copies BtnMoreLeft's bounds only to get the same Top and Height; its width is
        ' replaced later, once its child labels are placed.
        FormLayar.PnlPitch.Bounds = FormLayar.BtnMoreLeft.Bounds
        FormLayar.PnlPitch.Left = FormLayar.BtnMoreLeft.Right + 5

        ' The pitch labels live inside PnlPitch, so they use panel-local coordinates: Top 0 and a
        ' 5 px inset.
        FormLayar.LblPitchMin.Left = 5
        FormLayar.LblPitchMin.Height = FormLayar.PnlPitch.Height
        FormLayar.LblPitchMin.Top = 0
        FormLayar.LblPitchMin.Width = FormLayar.LblPitchMin.Height

        FormLayar.LblPitchLbl.Bounds = FormLayar.LblPitchMin.Bounds
        FormLayar.LblPitchLbl.Left = FormLayar.LblPitchMin.Right + 5
        FormLayar.LblPitchLbl.Width = FormLayar.LblPitchMin.Width * 2

        FormLayar.LblPitchVal.Bounds = FormLayar.LblPitchMin.Bounds
        FormLayar.LblPitchVal.Left = FormLayar.LblPitchLbl.Right

        FormLayar.LblPitchPlus.Bounds = FormLayar.LblPitchMin.Bounds
        FormLayar.LblPitchPlus.Left = FormLayar.LblPitchVal.Right + 5

        ' PnlPitch is sized to fit its children. With height 62: Min is 5..67, Lbl is 72..196, Val
        ' is 196..258 and Plus is 263..325, so the width is 330.
        FormLayar.PnlPitch.Width = FormLayar.LblPitchPlus.Right + 5

        'tombol vokal, rewind play next mute
        FormLayar.BtnVokal.Bounds = FormLayar.BtnMoreLeft.Bounds
        FormLayar.BtnVokal.Left = FormLayar.PnlPitch.Right + 5
        ' The Double product is narrowed to Integer on assignment, so 62 * 3.1 = 192.2 becomes
        ' 192.
        FormLayar.BtnVokal.Width = FormLayar.BtnMoreLeft.Width * 3.1
        FormLayar.BtnVokal.BackgroundImage = Nothing

        FormLayar.BtnRewind.Bounds = FormLayar.BtnVokal.Bounds
        FormLayar.BtnRewind.Left = FormLayar.BtnVokal.Right + 5
        FormLayar.BtnRewind.BackgroundImage = Nothing
        FormLayar.BtnRewind.Width = FormLayar.BtnMoreLeft.Width * 2.1

        FormLayar.BtnPlay.Bounds = FormLayar.BtnVokal.Bounds
        FormLayar.BtnPlay.Left = FormLayar.BtnRewind.Right + 5
        FormLayar.BtnPlay.Width = FormLayar.BtnMoreLeft.Width * 3.8
        FormLayar.BtnPlay.BackgroundImage = Nothing

        ' This Left is provisional; BtnNext is re-anchored against BtnMute once the right side has
        ' been laid out.
        FormLayar.BtnNext.Bounds = FormLayar.BtnRewind.Bounds
        FormLayar.BtnNext.Left = FormLayar.BtnPlay.Right + 5
        FormLayar.BtnNext.BackgroundImage = Nothing


        ''Button kanan bawah-atas
        FormLayar.BtnMoreRight.Bounds = FormLayar.BtnMoreLeft.Bounds
        ' The right-hand group is chained right to left from the panel's right edge: BtnMoreRight,
        ' then PnlVolume, BtnMute and BtnNext.
        FormLayar.BtnMoreRight.Left = FormLayar.PanelControl.Width - FormLayar.BtnMoreRight.Width - 5
        FormLayar.BtnMoreRight.FlatStyle = FlatStyle.Flat
        FormLayar.BtnMoreRight.BackgroundImage = Nothing
        FormLayar.BtnMoreRight.Text = "*"
        FormLayar.BtnMoreRight.Font = FormLayar.LabelFav.Font

        ' PnlVolume borrows PnlPitch's Top and Height; its width and Left are recomputed below.
        FormLayar.PnlVolume.Bounds = FormLayar.PnlPitch.Bounds
        FormLayar.PnlVolume.BackgroundImage = Nothing

        FormLayar.LblVolMin.Bounds = FormLayar.LblPitchMin.Bounds
        FormLayar.LblVolPlus.Bounds = FormLayar.LblPitchPlus.Bounds
        FormLayar.LblVolLbl.Bounds = FormLayar.LblPitchLbl.Bounds
        FormLayar.LblVolVal.Bounds = FormLayar.LblPitchVal.Bounds
        ' The volume value label is 1.5 button widths wide, so LblVolPlus is moved to follow it
        ' and the panel width is refitted.
        FormLayar.LblVolVal.Width = FormLayar.BtnMoreLeft.Width * 1.5
        FormLayar.LblVolPlus.Left = FormLayar.LblVolVal.Right
        FormLayar.PnlVolume.Width = FormLayar.LblVolPlus.Right + 5

        FormLayar.PnlVolume.Left = FormLayar.BtnMoreRight.Left - FormLayar.PnlVolume.Width - 5

        FormLayar.BtnMute.Bounds = FormLayar.BtnNext.Bounds
        FormLayar.BtnMute.Left = FormLayar.PnlVolume.Left - FormLayar.BtnMute.Width - 5
        FormLayar.BtnMute.BackgroundImage = Nothing

        FormLayar.BtnNext.Left = FormLayar.BtnMute.Left - FormLayar.BtnNext.Width - 5

        ' BtnPlay stretches to fill the gap up to BtnNext. It only grows, so on a narrow panel it
        ' keeps its 3.8x width even if that overlaps BtnNext.
        Dim NilaiLebarBtnPlay As Integer = FormLayar.BtnNext.Left - 5 - FormLayar.BtnPlay.Left
        If NilaiLebarBtnPlay > FormLayar.BtnPlay.Width Then FormLayar.BtnPlay.Width = NilaiLebarBtnPlay

        ' The FormShading container is filled with its TransparencyKey colour, so only the shading
        ' panels are seen through it.
        FormShading.PanelControl.BackColor = FormShading.TransparencyKey
        FormShading.PanelCtrlValhalla.Left = 0
        FormShading.PanelCtrlValhalla.Top = 0
        FormShading.PanelCtrlValhalla.Width = FormShading.PanelControl.Width
        FormShading.PanelCtrlValhalla.Height = FormShading.PanelControl.Height
        FormShading.PanelCtrlValhalla.Visible = True

        ''Button kiri bawah-atas
        FormShading.PnlMoreLeft.Bounds = FormLayar.BtnMoreLeft.Bounds
        FormShading.PnlMoreLeft.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlPitchMin.Bounds = FormLayar.LblPitchMin.Bounds
        FormShading.PnlPitchMin.Left += FormLayar.PnlPitch.Left
        FormShading.PnlPitchMin.Top += FormLayar.PnlPitch.Top
        FormShading.PnlPitchMin.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlPitch.Bounds = FormLayar.LblPitchLbl.Bounds
        FormShading.PnlPitch.Left += FormLayar.PnlPitch.Left
        FormShading.PnlPitch.Top += FormLayar.PnlPitch.Top
        ' A single wide backdrop spans both the caption label and the value label, from
        ' LblPitchLbl.Left to LblPitchVal.Right.
        FormShading.PnlPitch.Width = FormLayar.LblPitchVal.Right - FormLayar.LblPitchLbl.Left
        FormShading.PnlPitch.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlPitchPlus.Bounds = FormLayar.LblPitchPlus.Bounds
        FormShading.PnlPitchPlus.Left += FormLayar.PnlPitch.Left
        FormShading.PnlPitchPlus.Top += FormLayar.PnlPitch.Top
        FormShading.PnlPitchPlus.BackgroundImage = TombolKibod_Rsc

        'tombol vokal, rewind play next mute
        FormShading.PnlVokal.Bounds = FormLayar.BtnVokal.Bounds
        FormShading.PnlVokal.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlRewind.Bounds = FormLayar.BtnRewind.Bounds
        FormShading.PnlRewind.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlPlay.Bounds = FormLayar.BtnPlay.Bounds
        FormShading.PnlPlay.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlNext.Bounds = FormLayar.BtnNext.Bounds
        FormShading.PnlNext.BackgroundImage = TombolSpasi_Rsc

        'PnlMute
        FormShading.PnlMute.Bounds = FormLayar.BtnMute.Bounds
        FormShading.PnlMute.BackgroundImage = TombolSpasi_Rsc


        ''Button kanan bawah-atas

        FormShading.PnlVolMin.Bounds = FormLayar.LblVolMin.Bounds
        FormShading.PnlVolMin.Left += FormLayar.PnlVolume.Left
        FormShading.PnlVolMin.Top += FormLayar.PnlVolume.Top
        FormShading.PnlVolMin.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlVolume.Bounds = FormLayar.LblVolLbl.Bounds
        FormShading.PnlVolume.Left += FormLayar.PnlVolume.Left
        FormShading.PnlVolume.Top += FormLayar.PnlVolume.Top
        FormShading.PnlVolume.Width = FormLayar.LblVolVal.Right - FormLayar.LblVolLbl.Left
        FormShading.PnlVolume.BackgroundImage = TombolSpasi_Rsc

        FormShading.PnlVolPlus.Bounds = FormLayar.LblVolPlus.Bounds
        FormShading.PnlVolPlus.Left += FormLayar.PnlVolume.Left
        FormShading.PnlVolPlus.Top += FormLayar.PnlVolume.Top
        FormShading.PnlVolPlus.BackgroundImage = TombolKibod_Rsc

        FormShading.PnlMoreRight.Bounds = FormLayar.BtnMoreRight.Bounds
        FormShading.PnlMoreRight.BackgroundImage = TombolKibod_Rsc

        ' Centres the shading strip in PanelAtas. The copy on FormShading is centred again inside
        ' PanelTombol, because the two containers can differ in width.
        FormLayar.PanelShadingAtas.Left = (FormLayar.PanelAtas.Width - FormLayar.PanelShadingAtas.Width) / 2
        FormShading.PanelShadingTombol.Bounds = FormLayar.PanelShadingAtas.Bounds
        FormShading.PanelShadingTombol.Left = (FormShading.PanelTombol.Width - FormShading.PanelShadingTombol.Width) / 2
    End Sub

    ''' <summary>
    ''' Places the keyboard between PanelPencarian and PanelControl, with the same horizontal span
    ''' as PanelTabelLagu, and mirrors those bounds onto both overlay forms.
    ''' </summary>
    Private Sub ResetKibodValhalla()

        PanelKeyboard.Left = PanelTabelLagu.Left
        PanelKeyboard.Width = PanelTabelLagu.Width

        PanelKeyboard.Top = PanelPencarian.Bottom + 2
        PanelKeyboard.Height = PanelControl.Top - PanelKeyboard.Top - 5

        FormLayar.PanelKeyboard.Bounds = PanelKeyboard.Bounds
        FormShading.PanelKeyboard.Bounds = PanelKeyboard.Bounds

        FormLayar.PanelKeyboard.BackgroundImage = Nothing
        ' The panel backgrounds are cleared to the transparency key so that only the keys and
        ' their FormShading backdrops show.
        FormLayar.PanelKeyboard.BackColor = FormLayar.TransparencyKey
        FormShading.PanelKeyboard.BackgroundImage = Nothing
        FormShading.PanelKeyboard.BackColor = FormShading.TransparencyKey

        ' The 7 px gap, 3 rows and 10 columns drive all key sizes.
        Dim KlrncatasBwh As Integer = 7, KlrncatasKrn As Integer = 3
        Dim KolomKiri As Integer = 10

        ' Example: a height of 250 gives (250 - 4*7) / 3 = 74, and a width of 800 gives (800 -
        ' 11*7) / 10 = 72.3, which becomes 72.
        Dim TinggiTombol As Integer = (PanelKeyboard.Height - (KlrncatasKrn + 1) * KlrncatasBwh) / KlrncatasKrn
        Dim LebarTombol As Integer = (PanelKeyboard.Width - (KolomKiri + 1) * KlrncatasBwh) / KolomKiri

        With FormLayar
            Dim jmlh As Integer = .ListTombolKibod.Count - 1
            For hitung = 0 To jmlh
                .ListTombolKibod(hitung).BackgroundImage = Nothing
            Next

            ' Row one uses indices 0-9; each key's Left is 7 + x * (width + 7).
            For pos_x = 0 To KolomKiri - 1
                .ListTombolKibod(pos_x).Top = KlrncatasBwh
                .ListTombolKibod(pos_x).Height = TinggiTombol
                .ListTombolKibod(pos_x).Width = LebarTombol
                .ListTombolKibod(pos_x).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x).Visible = True
            Next

            ' Row two uses indices 10-18, which is nine keys, leaving column 9 free.
            For pos_x = 0 To KolomKiri - 2
                .ListTombolKibod(pos_x + 10).Top = KlrncatasBwh * 2 + TinggiTombol
                .ListTombolKibod(pos_x + 10).Height = TinggiTombol
                .ListTombolKibod(pos_x + 10).Width = LebarTombol
                .ListTombolKibod(pos_x + 10).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x + 10).Visible = True
            Next

            ' Row three uses indices 19-25, which is seven keys, leaving columns 7-9 free.
            For pos_x = 0 To KolomKiri - 4
                .ListTombolKibod(pos_x + 19).Top = KlrncatasBwh * 3 + TinggiTombol * 2
                .ListTombolKibod(pos_x + 19).Height = TinggiTombol
                .ListTombolKibod(pos_x + 19).Width = LebarTombol
                .ListTombolKibod(pos_x + 19).Left = KlrncatasBwh + pos_x * LebarTombol + pos_x * KlrncatasBwh
                .ListTombolKibod(pos_x + 19).Visible = True
            Next

            ' Key 26 fills row three across columns 7-8: it takes key 7's column and key 25's row,
            ' and it widens to key 8's right edge. ListTombolKibod needs at least 29 entries for
            ' these indices.
            .ListTombolKibod(26).Visible = True
            .ListTombolKibod(26).Bounds = .ListTombolKibod(7).Bounds
            .ListTombolKibod(26).Top = .ListTombolKibod(25).Top
            .ListTombolKibod(26).Width = .ListTombolKibod(8).Right - .ListTombolKibod(26).Left

            ' Key 27 takes the free column 9 in row two, found through key 10's Top.
            .ListTombolKibod(27).Visible = True
            .ListTombolKibod(27).Bounds = .ListTombolKibod(9).Bounds
            .ListTombolKibod(27).Top = .ListTombolKibod(10).Top

            ' Key 28 takes column 9 in row three, found through key 20's Top.
            .ListTombolKibod(28).Visible = True
            .ListTombolKibod(28).Bounds = .ListTombolKibod(9).Bounds
            .ListTombolKibod(28).Top = .ListTombolKibod(20).Top

        End With

        ' The Static variable keeps the previous font across calls. It is disposed only after
        ' every key has been switched to the new font, so no key is left holding a disposed font.
        ' On the first call there is nothing to dispose.
        Static FontKibodSebelumnya As Font = Nothing
        ' The font size is 27% of the key height in points; for example, 74 gives 19.98.
        Dim Font_TombolKibod As Font = New Font(Fontku, CSng(FormLayar.ListTombolKibod(0).Height * 27 / 100), FontStyle.Regular, GraphicsUnit.Point)
        Dim jmlh_kibod = FormLayar.ListTombolKibod.Count - 1
        For hitung = 0 To jmlh_kibod
            FormLayar.ListTombolKibod(hitung).Font = Font_TombolKibod
        Next
        If FontKibodSebelumnya IsNot Nothing Then FontKibodSebelumnya.Dispose()
        FontKibodSebelumnya = Font_TombolKibod
        ' Runs last, after every key's bounds and font have been set.
        FormShading.SetBGKibodValhalla()

    End Sub

    ''' <summary>
    ''' Only clears the YTRunning and PlayerRunning flags and does nothing else.
    ''' </summary>
    Public Sub JalankanSubProgram()
        YTRunning = False
        PlayerRunning = False

    End Sub


#End Region
#End Region


End Class
