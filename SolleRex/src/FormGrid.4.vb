' Handles mouse input for two strips of on-screen buttons: a search strip (PanelPencarian) and a
' playlist strip (PanelTombolPlayList). Handles mouse input for the song list panel
' (PanelTabelLagu). Each handler finds which button the pointer is over by testing only e.X
' against the Left/Right edges of controls on FormLayar or FormShading. MouseMove resets the idle
' timestamps and moves a shading panel onto the hovered button. MouseDown applies the pressed look
' and, on the search strip, performs the action; the playlist strip acts on MouseUp. Playlist
' actions edit TabelPlayList in place, using the absolute row IndeksTabelPlayList +
' IndeksAwalTabelPlayList, and then redraw the grid through FormLayar.
Imports SolleRex.LGK
Imports SolleRex.Modul
Imports ZXing
Imports System.Drawing.Imaging
Imports NAudio
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports System.Threading
Imports System.Management
Imports System.Runtime.Serialization.Formatters.Binary
Imports NAudio.CoreAudioApi
Imports System.Web
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports Protokolku

Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first range that contains e.X wins, and a click outside every range does nothing beyond
    ''' the shading change. The ranges offered depend on YTMode first, then DorrezaMode, and
    ''' otherwise fall back to the song search buttons.
    ''' </summary>
    Private Sub PanelPencarian_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelPencarian.MouseDown
        ' While data is hidden, the first click only calls SetDataKelihatan and returns, so no
        ' button action runs on that click.
        If DATA_KELIHATAN = False Then SetDataKelihatan() : Exit Sub

        ' Gives the pressed look; PanelPencarian_MouseUp puts shading2 back.
        FormLayar.PanelShadingCari.BackgroundImage = My.Resources.shading
        If YTMode = True Then
            If e.X >= FormLayar.BtnSmart.Left And e.X < FormLayar.BtnSmart.Right Then
                CariYT()
                BunikenKbdKtk()
            ElseIf e.X >= FormLayar.BtnKaraokeSearch.Left And e.X < FormLayar.BtnKaraokeSearch.Right Then
                ' The flag is flipped and SetYTView runs before CariYT, so the new search already
                ' uses the changed flag.
                KaraokeKeyword = Not KaraokeKeyword

                SetYTView()
                CariYT()
            ElseIf e.X >= FormLayar.PanelCariTB.Left And e.X < FormLayar.PanelCariTB.Right Then
                ' Puts the caret after the last character before focusing, then shows the key
                ' panel through TampilkenKbdKtk.
                FormLayar.TBCari.SelectionStart = FormLayar.TBCari.Text.Length
                FormLayar.TBCari.Focus() : TampilkenKbdKtk()
            ElseIf e.X >= FormLayar.BtnCLR.Left And e.X < FormLayar.BtnCLR.Right Then
                ' The clear button empties the chat message box when FmChatClient is visible, and
                ' empties the search text otherwise.
                If FmChatClient.Visible = True Then FmChatClient.TextBoxPesan.Text = "" Else FormLayar.TBCari.Text = ""
            End If
        ElseIf DorrezaMode = True Then
            If e.X >= FormLayar.BtnSmart.Left And e.X < FormLayar.BtnSmart.Right Then
                CariDorreza()
                BunikenKbdKtk()
            ElseIf e.X >= FormLayar.PanelCariTB.Left And e.X < FormLayar.PanelCariTB.Right Then
                FormLayar.TBCari.SelectionStart = FormLayar.TBCari.Text.Length
                FormLayar.TBCari.Focus() : TampilkenKbdKtk()
            ElseIf e.X >= FormLayar.BtnCLR.Left And e.X < FormLayar.BtnCLR.Right Then
                If FmChatClient.Visible = True Then FmChatClient.TextBoxPesan.Text = "" Else FormLayar.TBCari.Text = ""
            End If
        Else
            If e.X >= FormLayar.BtnSmart.Left And e.X < FormLayar.BtnSmart.Right Then
                MenuSmartKlik()
            ElseIf e.X >= FormLayar.BtnTitle.Left And e.X < FormLayar.BtnTitle.Right Then
                MenuTitleKlik()
            ElseIf e.X >= FormLayar.BtnArtist.Left And e.X < FormLayar.BtnArtist.Right Then
                MenuArtistKlik()
            ElseIf e.X >= FormLayar.PanelCariTB.Left And e.X < FormLayar.PanelCariTB.Right Then
                FormLayar.TBCari.SelectionStart = FormLayar.TBCari.Text.Length
                FormLayar.TBCari.Focus() : TampilkenKbdKtk()
            ElseIf e.X >= FormLayar.BtnCLR.Left And e.X < FormLayar.BtnCLR.Right Then
                If FmChatClient.Visible = True Then FmChatClient.TextBoxPesan.Text = "" Else FormLayar.TBCari.Text = ""
            End If
        End If
    End Sub

    Sub TampilkenKbdKtk()
        ' Acts only when JumlahLayar is at most 1 or Force1Screen is set; otherwise the call does
        ' nothing. FormScroll.Nutup is called before both panel copies are shown.
        If JumlahLayar <= 1 Or Force1Screen = True Then
            FormLayar.PnlKibodKitik.Visible = True
            FormScroll.Nutup()

            PnlKibodKitik.Visible = True : PnlKibodKitik.BringToFront()
        End If
    End Sub

    Friend Sub MenuSmartKlik()
        ' When Rsl equals this one literal, a popup owned by this form opens, and only if it is
        ' not already open; the filter mode is left unchanged.
        If Rsl = "Circle Multimedia" Then
            If FmCirclePopUpJdl.Visible = False Then FmCirclePopUpJdl.Show(Me)
        Else
            ' Smart mode is the state where both ModeJudul and ModePenyanyi are False, and the
            ' three button images are kept in step with those flags before FilterTabelLagu
            ' reapplies the filter.
            If ModeJudul = True Then ModeJudul = False : FormLayar.BtnTitle.BackgroundImage = TombolTitleOFF_Rsc
            If ModePenyanyi = True Then ModePenyanyi = False : FormLayar.BtnArtist.BackgroundImage = TombolArtistOFF_Rsc
            FormLayar.BtnSmart.BackgroundImage = TombolSmartON_Rsc
            FilterTabelLagu()
        End If
    End Sub

    Friend Sub MenuTitleKlik()
        If Rsl = "Circle Multimedia" Then
            SetMenuTag() : Exit Sub
        End If

        ' Title and artist modes exclude each other: turning title on turns artist off. If title
        ' is already on, only the filter is run again.
        If ModeJudul = False Then
            If ModePenyanyi = True Then ModePenyanyi = False : FormLayar.BtnArtist.BackgroundImage = TombolArtistOFF_Rsc
            ModeJudul = True : FormLayar.BtnTitle.BackgroundImage = TombolTitleON_Rsc
            FormLayar.BtnSmart.BackgroundImage = TombolSmartOFF_Rsc
        End If

        FilterTabelLagu()
    End Sub

    Friend Sub MenuArtistKlik()
        If Rsl = "Circle Multimedia" Then
            SetMenuTag() : Exit Sub
        End If

        ' Mirrors MenuTitleKlik: turning artist on clears ModeJudul, and the smart image is set to
        ' off.
        If ModePenyanyi = False Then
            If ModeJudul = True Then ModeJudul = False : FormLayar.BtnTitle.BackgroundImage = TombolTitleOFF_Rsc
            ModePenyanyi = True : FormLayar.BtnArtist.BackgroundImage = TombolArtistON_Rsc
            FormLayar.BtnSmart.BackgroundImage = TombolSmartOFF_Rsc
        End If

        FilterTabelLagu()
    End Sub

    Friend Sub BunikenKbdKtk()
        ' Visibility is tested on this form's panel only, and both copies are then hidden, so the
        ' two must be kept in step.
        If PnlKibodKitik.Visible = True Then
            FormLayar.PnlKibodKitik.Visible = False

            PnlKibodKitik.Visible = False
        End If
    End Sub

    Private Sub PanelPencarian_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelPencarian.MouseUp
        FormLayar.PanelShadingCari.BackgroundImage = My.Resources.shading2
    End Sub

    Private Sub PanelPencarian_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelPencarian.MouseMove
        ' Any pointer movement counts as activity and resets the idle timestamp and counter.
        WIdle = Now : JmlhIdleB1 = 0

        If YTMode = True Then
            If e.X >= FormLayar.BtnSmart.Left And e.X < FormLayar.BtnSmart.Right Then
                ' The highlight extends 5 px past each side of the hovered control; for example, a
                ' button at Left 100 with Width 40 gives a shading panel at Left 95 with Width 50.
                FormLayar.PanelShadingCari.Width = FormLayar.BtnSmart.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnSmart.Left - 5
            ElseIf e.X >= FormLayar.BtnKaraokeSearch.Left And e.X < FormLayar.BtnKaraokeSearch.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnKaraokeSearch.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnKaraokeSearch.Left - 5
            ElseIf e.X >= FormLayar.PanelCariTB.Left And e.X < FormLayar.PanelCariTB.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.PanelCariTB.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.PanelCariTB.Left - 5
            ElseIf e.X >= FormLayar.BtnCLR.Left And e.X < FormLayar.BtnCLR.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnCLR.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnCLR.Left - 5
            End If
        Else
            If e.X >= FormLayar.BtnSmart.Left And e.X < FormLayar.BtnSmart.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnSmart.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnSmart.Left - 5
            ElseIf e.X >= FormLayar.BtnTitle.Left And e.X < FormLayar.BtnTitle.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnTitle.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnTitle.Left - 5
            ElseIf e.X >= FormLayar.BtnArtist.Left And e.X < FormLayar.BtnArtist.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnArtist.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnArtist.Left - 5
            ElseIf e.X >= FormLayar.PanelCariTB.Left And e.X < FormLayar.PanelCariTB.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.PanelCariTB.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.PanelCariTB.Left - 5
            ElseIf e.X >= FormLayar.BtnCLR.Left And e.X < FormLayar.BtnCLR.Right Then
                FormLayar.PanelShadingCari.Width = FormLayar.BtnCLR.Width + 10
                FormLayar.PanelShadingCari.Left = FormLayar.BtnCLR.Left - 5
            End If
        End If
    End Sub

    Private Sub PanelTombolPlayList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTombolPlayList.MouseEnter
        FormShading.PnlShadingTombolPL.Visible = True
    End Sub

    Private Sub PanelTombolPlayList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTombolPlayList.MouseLeave
        FormShading.PnlShadingTombolPL.Visible = False
    End Sub

    Private Sub PanelTombolPlayList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTombolPlayList.MouseDown
        BunikenKbdKtk()
        SetTabelLaguFokus(False)
        ' Pressed colour; PanelTombolPlayList_MouseUp sets it back to Blue.
        FormShading.PnlShadingTombolPL.BackColor = Color.DarkGoldenrod
    End Sub

    Friend Sub SetPLDown()
        Dim IdxPl As Integer = IndeksTabelPlayList + IndeksAwalTabelPlayList

        ' Only runs when a row exists below, so the last row is left alone. The swap goes column
        ' by column, and the moved value is taken as its string form.
        If IdxPl < TabelPlayList.Rows.Count - 1 Then
            For k = 0 To TabelPlayList.Columns.Count - 1
                Dim TmpIsi As String = TabelPlayList(IdxPl + 1)(k).ToString
                TabelPlayList(IdxPl + 1)(k) = TabelPlayList(IdxPl)(k)
                TabelPlayList(IdxPl)(k) = TmpIsi
            Next

            FormLayar.SetIsiGridViewPlayList()

            ' The selection follows the moved row. It moves down one grid line when possible; at
            ' the bottom line, the view scrolls by one row instead; otherwise SetMentokPL is
            ' called.
            If IndeksTabelPlayList < JumlahBarisPlaylist - 1 Then
                FormLayar.SelectBarisPlayList(IndeksTabelPlayList + 1)
            ElseIf IndeksAwalTabelPlayList < TabelPlayList.Rows.Count - 1 Then
                IndeksAwalTabelPlayList += 1
                FormLayar.SetIsiGridViewPlayList()
            Else
                FormLayar.SetMentokPL()
            End If
        End If
    End Sub

    Friend Sub SetPLUp()
        Dim IdxPl As Integer = IndeksTabelPlayList + IndeksAwalTabelPlayList

        ' Row 0 has nothing above it, and an index past the end is rejected.
        If IdxPl > 0 And IdxPl < TabelPlayList.Rows.Count Then
            For k = 0 To TabelPlayList.Columns.Count - 1
                Dim TmpIsi As String = TabelPlayList(IdxPl - 1)(k).ToString
                TabelPlayList(IdxPl - 1)(k) = TabelPlayList(IdxPl)(k)
                TabelPlayList(IdxPl)(k) = TmpIsi
            Next

            FormLayar.SetIsiGridViewPlayList()

            ' Mirrors SetPLDown: select the line above, else scroll the view back one row, else
            ' SetMentokPL.
            If IndeksTabelPlayList > 0 Then
                FormLayar.SelectBarisPlayList(IndeksTabelPlayList - 1)
            ElseIf IndeksAwalTabelPlayList > 0 Then
                IndeksAwalTabelPlayList -= 1
                FormLayar.SetIsiGridViewPlayList()
            Else
                FormLayar.SetMentokPL()
            End If
        End If
    End Sub

    Friend Sub SetPLTop()
        Dim IdxPl As Integer = IndeksTabelPlayList + IndeksAwalTabelPlayList

        ' A row already at 0 is skipped. Values are copied into a fresh row as strings before the
        ' original is removed, because the original cannot be reinserted after removal.
        If IdxPl > 0 And IdxPl < TabelPlayList.Rows.Count Then
            Dim RowNew As DataRow = TabelPlayList.NewRow

            For k = 0 To TabelPlayList.Columns.Count - 1
                RowNew.Item(k) = TabelPlayList(IdxPl)(k).ToString
            Next

            TabelPlayList.Rows.RemoveAt(IdxPl)
            TabelPlayList.Rows.InsertAt(RowNew, 0)
            PLBerubah()

            IndeksAwalTabelPlayList = 0
            FormLayar.SetIsiGridViewPlayList()

            FormLayar.SelectBarisPlayList(0)
        End If
    End Sub


    Friend Sub SetDelPL()
        Dim IdxPl As Integer = IndeksTabelPlayList + IndeksAwalTabelPlayList

        ' After RemoveAt, PLBerubah is told the playlist changed, and the same grid line is kept
        ' selected, which now shows the row that followed.
        If IdxPl >= 0 And IdxPl < TabelPlayList.Rows.Count Then
            TabelPlayList.Rows.RemoveAt(IdxPl)
            PLBerubah()
            Dim NewIdxBar As Integer = IndeksTabelPlayList

            If IdxPl >= TabelPlayList.Rows.Count Then
                If NewIdxBar > 0 Then
                    NewIdxBar -= 1
                Else
                    Dim IdxAwl As Integer = IndeksAwalTabelPlayList - JumlahBarisPlaylist
                    If IdxAwl >= 0 Then
                        IndeksAwalTabelPlayList = IdxAwl
                    Else
                        IndeksAwalTabelPlayList = 0
                    End If

                    NewIdxBar = TabelPlayList.Rows.Count - IndeksAwalTabelPlayList - 1
                End If
            End If

            FormLayar.SetIsiGridViewPlayList()

            FormLayar.SelectBarisPlayList(NewIdxBar)
        End If
    End Sub

    Friend Sub SetClrPL()
        ' Removes every row, then redraws the grid from the empty table.
        TabelPlayList.Rows.Clear()

        FormLayar.SetIsiGridViewPlayList()
    End Sub

    Private Sub PanelTombolPlayList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTombolPlayList.MouseUp
        FormShading.PnlShadingTombolPL.BackColor = Color.Blue

        ' The label range starts at x 0. The playlist context menu opens just below the label
        ' unless VALHALLA_MODE is set.
        If e.X >= 0 And e.X < FormLayar.LabelPlaylist.Right Then
            If VALHALLA_MODE = False Then CMSPlayList.Show(FormLayar.LabelPlaylist, 0, FormLayar.LabelPlaylist.Height)
        ElseIf e.X >= FormShading.PnlDownPL.Left And e.X < FormShading.PnlDownPL.Right Then
            SetPLDown()
        ElseIf e.X >= FormShading.PnlUPPL.Left And e.X < FormShading.PnlUPPL.Right Then
            SetPLUp()
        ElseIf e.X >= FormShading.PnlTopPL.Left And e.X < FormShading.PnlTopPL.Right Then
            SetPLTop()
        ElseIf e.X >= FormShading.PnlDelPL.Left And e.X < FormShading.PnlDelPL.Right Then
            SetDelPL()
        ElseIf e.X >= FormShading.PnlClrPL.Left And e.X < FormShading.PnlClrPL.Right Then
            SetClrPL()
        End If
    End Sub

    Private Sub PanelTombolPlayList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTombolPlayList.MouseMove
        WIdle = Now : JmlhIdleB1 = 0

        If e.X >= 0 And e.X < FormLayar.LabelPlaylist.Right Then
            ' Here the highlight takes the full bounds of the hovered control, not a widened copy.
            FormShading.PnlShadingTombolPL.Bounds = FormLayar.LabelPlaylist.Bounds
        ElseIf e.X >= FormShading.PnlDownPL.Left And e.X < FormShading.PnlDownPL.Right Then
            FormShading.PnlShadingTombolPL.Bounds = FormShading.PnlDownPL.Bounds
        ElseIf e.X >= FormShading.PnlUPPL.Left And e.X < FormShading.PnlUPPL.Right Then
            FormShading.PnlShadingTombolPL.Bounds = FormShading.PnlUPPL.Bounds
        ElseIf e.X >= FormShading.PnlTopPL.Left And e.X < FormShading.PnlTopPL.Right Then
            FormShading.PnlShadingTombolPL.Bounds = FormShading.PnlTopPL.Bounds
        ElseIf e.X >= FormShading.PnlDelPL.Left And e.X < FormShading.PnlDelPL.Right Then
            FormShading.PnlShadingTombolPL.Bounds = FormShading.PnlDelPL.Bounds
        ElseIf e.X >= FormShading.PnlClrPL.Left And e.X < FormShading.PnlClrPL.Right Then
            FormShading.PnlShadingTombolPL.Bounds = FormShading.PnlClrPL.Bounds
        End If
    End Sub

    Private Sub PanelLagu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTabelLagu.MouseDown
        If DATA_KELIHATAN = False Then SetDataKelihatan() : Exit Sub

        ' Hides the key panel and gives focus to the song table; stopping TimerScroll and clearing
        ' both scroll flags starts press tracking from a clean state.
        BunikenKbdKtk() : SetTabelLaguFokus(True)
        TimerScroll.Stop()
        PanelLaguDiDown = True
        KudatasScroll = False : KuteruhScroll = False

        ' The press position and time are saved, so that later handlers can tell a drag or scroll
        ' from a plain click.
        DownX = e.X : DownY = e.Y : WDown = Now
        ' Row from the vertical fraction of the panel: y 150 in a 600 px panel with
        ' JumlahBarisData 20 gives Floor(0.25 × 20) = 5. "/" divides as Double, so the fraction is
        ' not cut to 0 before the multiply.
        IndeksDown = Math.Floor(e.Y / PanelTabelLagu.Height * JumlahBarisData)
        FormLayar.SelectBarisLagu(IndeksDown)
        DragMode = False : ScrollMode = False
    End Sub

End Class
