' Switches the song-search screen between the PC view and the YT view by restyling and rearranging
' buttons on FormLayar and FormShading. The layout depends on VALHALLA_MODE, on VIPZensavik, and
' on whether Rsl equals "Circle Multimedia". Entering the YT view either starts a first search
' through CariYT or rebuilds the list and grid from SetListYT. The PC view ends in
' FilterTabelLagu, which runs BGWFilter on the search text unless YTMode or DorrezaMode is set.
' The PanelTombol handlers move a highlight panel over the source button under the pointer and
' reset the idle counters, and AmbilBaris returns sorted rows filtered from TabelJaldaLia.
Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form

#Region "PILIHAN SERVER"
    ''' <summary>
    ''' Has three exclusive branches. The VALHALLA_MODE branch only swaps FormShading images before
    ''' loading results. The VIPZensavik branch toggles the QR panel and clears both source flags.
    ''' The remaining branch rebuilds the search bar layout before loading results.
    ''' </summary>
    Private Sub SetYTView()
        If VALHALLA_MODE Then
            FormShading.PanelBtnPC.BackgroundImage = My.Resources.TombolMyComputer
            FormShading.PanelBtnYT.BackgroundImage = My.Resources.TombolCloudON
            FormShading.PnlLblSearchVhl.BackgroundImage = My.Resources.TombolSearchVhlON
            If KaraokeKeyword Then
                FormShading.PnlLblKaraokeVhl.BackgroundImage = My.Resources.TombolKaraokeVhlON
            Else
                FormShading.PnlLblKaraokeVhl.BackgroundImage = My.Resources.TombolKaraokeVhl
            End If
            ' AwalNyariYT makes the first entry run a full CariYT search and clears itself. Later
            ' entries reuse SetListYT and reset paging to the first row, so the grid starts at row
            ' 0 instead of keeping an old offset.
            If AwalNyariYT Then
                AwalNyariYT = False
                CariYT()
            Else
                SetListYT()
                IndeksAwalTabelLagu = 0
                FormLayar.SetIsiGridViewLagu()
                FormLayar.SelectBarisLagu(0)
            End If
        ElseIf VIPZensavik Then
            ' Each call flips the panel, so two calls in a row hide it again.
            FormLayar.PnlQROke86.Visible = Not FormLayar.PnlQROke86.Visible
            YTMode = False
            DorrezaMode = False
        Else
            FormLayar.PanelBtnPC.BackgroundImage = TombolPause_Rsc
            FormLayar.PanelBtnYT.BackgroundImage = TombolPlay_Rsc
            FormLayar.PanelBtnDorreza.BackgroundImage = TombolPause_Rsc

            FormShading.PanelBtnPC.BackColor = Color.Transparent
            FormShading.PanelBtnYT.BackColor = Color.Blue
            FormShading.PanelBtnWeb.BackColor = Color.Transparent

            FormLayar.BtnTitle.Visible = False
            FormLayar.BtnArtist.Visible = False
            FormLayar.BtnSmart.Text = "SEARCH"
            ' Any exception from either image load is caught and discarded, so the layout code
            ' below still runs.
            If Rsl = "Circle Multimedia" Then
                Try
                    BtnLokal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnLokalUnSelect.png")
                    BtnCloud.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnCloudSelect.png")
                Catch

                End Try
                ' Pins BtnCLR 10 px from the right edge of PanelPencarian and stretches
                ' PanelCariTB up to 10 px before it. Example: panel width 800 and BtnCLR width 40
                ' give Left 750, and with PanelCariTB.Left 100 the width is 640.
                FormLayar.BtnCLR.Left = FormLayar.PanelPencarian.Width - FormLayar.BtnCLR.Width - 10
                FormLayar.PanelCariTB.Width = FormLayar.BtnCLR.Left - FormLayar.PanelCariTB.Left - 10

                ' Overrides the Blue set on PanelBtnYT above, so in this layout neither source
                ' button is highlighted.
                FormShading.PanelBtnPC.BackColor = Color.Transparent
                FormShading.PanelBtnYT.BackColor = Color.Transparent
            Else
                FormLayar.BtnKaraokeSearch.Visible = True
                ' "/" is floating division and the result is rounded back to an Integer width. A
                ' BtnTitle width of 100 gives 140, and 73 gives 102.2, which becomes 102.
                FormLayar.BtnSmart.Width = FormLayar.BtnTitle.Width * 140 / 100
                ' Positions are built right to left, each from the one set just before it:
                ' BtnSmart, then BtnKaraokeSearch 2 px to its left, then the text panel ending 2
                ' px before that. Reordering these lines would read stale positions.
                FormLayar.BtnSmart.Left = FormLayar.PanelPencarian.Width - FormLayar.BtnSmart.Width - 10
                FormLayar.BtnKaraokeSearch.Left = FormLayar.BtnSmart.Left - FormLayar.BtnKaraokeSearch.Width - 2
                FormLayar.PanelCariTB.Left = FormLayar.BtnCLR.Right
                FormLayar.PanelCariTB.Width = FormLayar.BtnKaraokeSearch.Left - FormLayar.PanelCariTB.Left - 2

                If KaraokeKeyword Then
                    FormLayar.BtnKaraokeSearch.BackgroundImage = TombolTitleON_Rsc
                    FormLayar.BtnKaraokeSearch.ForeColor = Color.White
                Else
                    FormLayar.BtnKaraokeSearch.BackgroundImage = TombolTitleOFF_Rsc
                    FormLayar.BtnKaraokeSearch.ForeColor = Color.DimGray
                End If

                FormLayar.BtnSmart.BackgroundImage = TombolSmartON_Rsc
            End If
            ' Runs after either branch so the text box always matches the panel width just
            ' computed.
            FormLayar.TBCari.Width = FormLayar.PanelCariTB.Width
            ' These table panels stay disabled while the YT view is shown. Only the non-Circle
            ' branch of SetPCView enables them again.
            FormLayar.PanelTblFav.Enabled = False
            FormLayar.PanelTblNewEntry.Enabled = False
            FormLayar.PanelTblTag.Enabled = False
            FormLayar.PanelTblFlag.Enabled = False

            If AwalNyariYT Then
                AwalNyariYT = False
                CariYT()
            Else
                SetListYT()
                IndeksAwalTabelLagu = 0
                FormLayar.SetIsiGridViewLagu()
                FormLayar.SelectBarisLagu(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reverses SetYTView for the non-VALHALLA layouts: it hides the karaoke and QR controls and
    ''' restores the Title and Artist buttons. Every path, VALHALLA included, ends by refiltering
    ''' the local table.
    ''' </summary>
    Private Sub SetPCView()
        If VALHALLA_MODE Then
            FormShading.PanelBtnPC.BackgroundImage = My.Resources.TombolMyComputerON
            FormShading.PanelBtnYT.BackgroundImage = My.Resources.TombolCloud
            FormShading.PnlLblSearchVhl.BackgroundImage = My.Resources.TombolSearchVhl
            FormShading.PnlLblKaraokeVhl.BackgroundImage = My.Resources.TombolKaraokeVhl
        Else
            FormLayar.BtnKaraokeSearch.Visible = False
            If FormLayar.PnlQROke86.Visible Then
                FormLayar.PnlQROke86.Visible = False
            End If

            FormLayar.BtnTitle.Visible = True
            FormLayar.BtnArtist.Visible = True
            FormLayar.BtnSmart.Text = "SMART"
            If Rsl = "Circle Multimedia" Then
                Try
                    BtnLokal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnLokalSelect.png")
                    BtnCloud.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnCloudUnselect.png")
                Catch

                End Try
                FormLayar.BtnCLR.Left = FormLayar.BtnTitle.Left - FormLayar.BtnCLR.Width - 10
                FormLayar.PanelCariTB.Width = FormLayar.BtnCLR.Left - FormLayar.PanelCariTB.Left - 10
                ' Replaces the "SMART" text set above. ModeJudul wins when both mode flags are
                ' set.
                If ModeJudul Then
                    FormLayar.BtnSmart.Text = "Title"
                ElseIf ModePenyanyi Then
                    FormLayar.BtnSmart.Text = "Artist"
                Else
                    FormLayar.BtnSmart.Text = "Smart"
                End If
            Else
                ' Restores BtnSmart to the BtnTitle width, undoing the 140% widening from
                ' SetYTView.
                FormLayar.BtnSmart.Width = FormLayar.BtnTitle.Width
                FormLayar.BtnSmart.Left = FormLayar.PanelPencarian.Width - FormLayar.BtnSmart.Width - 10
                FormLayar.PanelBtnPC.BackgroundImage = TombolPlay_Rsc
                FormLayar.PanelBtnYT.BackgroundImage = TombolPause_Rsc
                FormLayar.PanelBtnDorreza.BackgroundImage = TombolPause_Rsc

                FormShading.PanelBtnPC.BackColor = Color.Blue
                FormShading.PanelBtnYT.BackColor = Color.Transparent
                FormShading.PanelBtnWeb.BackColor = Color.Transparent

                FormLayar.PanelCariTB.Left = FormLayar.BtnCLR.Right
                ' Unlike the YT layout, the text panel runs right up to BtnArtist with no gap.
                FormLayar.PanelCariTB.Width = FormLayar.BtnArtist.Left - FormLayar.PanelCariTB.Left
                FormLayar.PanelTblFav.Enabled = True
                FormLayar.PanelTblNewEntry.Enabled = True
                FormLayar.PanelTblTag.Enabled = True
                FormLayar.PanelTblFlag.Enabled = True
                If ModeJudul Then
                    FormLayar.BtnTitle.BackgroundImage = TombolTitleON_Rsc
                    FormLayar.BtnArtist.BackgroundImage = TombolArtistOFF_Rsc
                    FormLayar.BtnSmart.BackgroundImage = TombolSmartOFF_Rsc
                ElseIf ModePenyanyi Then
                    FormLayar.BtnTitle.BackgroundImage = TombolTitleOFF_Rsc
                    FormLayar.BtnArtist.BackgroundImage = TombolArtistON_Rsc
                    FormLayar.BtnSmart.BackgroundImage = TombolSmartOFF_Rsc
                Else
                    FormLayar.BtnTitle.BackgroundImage = TombolTitleOFF_Rsc
                    FormLayar.BtnArtist.BackgroundImage = TombolArtistOFF_Rsc
                    FormLayar.BtnSmart.BackgroundImage = TombolSmartON_Rsc
                End If
            End If

            FormLayar.TBCari.Width = FormLayar.PanelCariTB.Width
        End If
        ' FilterTabelLagu does nothing while YTMode or DorrezaMode is True, so those flags must
        ' already be cleared for this call to refresh the table.
        FilterTabelLagu()
    End Sub
#End Region

    Private Sub PanelTombol_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTombol.MouseEnter
        FormShading.PanelShadingTombol.Visible = True
    End Sub

    Private Sub PanelTombol_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTombol.MouseLeave
        FormShading.PanelShadingTombol.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the highlight image when the button is released.
    ''' </summary>
    Private Sub PanelTombol_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelTombol.MouseUp
        FormShading.PanelShadingTombol.BackgroundImage = My.Resources.shading2
    End Sub

    Private Sub PanelTombol_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTombol.MouseMove

        ' Any pointer movement over the buttons counts as activity and restarts the idle tracking.
        WIdle = Now
        JmlhIdleB1 = 0

        ' With more than one screen, and single-screen layout not forced, the buttons are stacked
        ' and hit-tested on e.Y. Otherwise they sit in a row and are tested on e.X. Comparisons
        ' are strict, so a pointer exactly on an edge matches no button.
        If JumlahLayar > 1 And Force1Screen = False Then
            If e.Y < FormLayar.PanelBtnPC.Bottom And e.Y > FormLayar.PanelBtnPC.Top Then
                ' The highlight starts 5 px above the button. If no test matches, the highlight
                ' stays where it was.
                FormShading.PanelShadingTombol.Top = FormLayar.PanelBtnPC.Top - 5
                Exit Sub
            End If

            ' A hit on the YouTube button while YoutubeEnable is False still ends the ElseIf
            ' chain, so the Dorreza button is not tested for that position.
            If e.Y < FormLayar.PanelBtnYT.Bottom And e.Y > FormLayar.PanelBtnYT.Top Then
                If YoutubeEnable Then
                    FormShading.PanelShadingTombol.Top = FormLayar.PanelBtnYT.Top - 5
                    Exit Sub
                End If
            ElseIf e.Y < FormLayar.PanelBtnDorreza.Bottom And e.Y > FormLayar.PanelBtnDorreza.Top Then
                ' When the Dorreza button is disabled, the same position highlights BtnCW if it is
                ' visible. In this stacked layout ClientMode is not considered, unlike the row
                ' layout below.
                If DriveEnable Then
                    FormShading.PanelShadingTombol.Top = FormLayar.PanelBtnDorreza.Top - 5
                    Exit Sub
                ElseIf FormLayar.BtnCW.Visible Then
                    FormShading.PanelShadingTombol.Top = FormLayar.BtnCW.Top - 5
                    Exit Sub
                End If
            End If

        Else
            If e.X < FormLayar.PanelBtnPC.Right And e.X > FormLayar.PanelBtnPC.Left Then
                ' The width adds 10 px and Left subtracts 5, leaving a 5 px margin on each side of
                ' the button.
                FormShading.PanelShadingTombol.Width = FormLayar.PanelBtnPC.Width + 10
                FormShading.PanelShadingTombol.Left = FormLayar.PanelBtnPC.Left - 5
                Exit Sub
            End If

            If e.X < FormLayar.PanelBtnYT.Right And e.X > FormLayar.PanelBtnYT.Left Then
                If YoutubeEnable Then
                    FormShading.PanelShadingTombol.Width = FormLayar.PanelBtnYT.Width + 10
                    FormShading.PanelShadingTombol.Left = FormLayar.PanelBtnYT.Left - 5
                    Exit Sub
                End If
            ElseIf e.X < FormLayar.PanelBtnDorreza.Right And e.X > FormLayar.PanelBtnDorreza.Left Then
                If DriveEnable Or ClientMode Then
                    FormShading.PanelShadingTombol.Width = FormLayar.PanelBtnDorreza.Width + 10
                    FormShading.PanelShadingTombol.Left = FormLayar.PanelBtnDorreza.Left - 5
                    Exit Sub
                ElseIf FormLayar.BtnCW.Visible Then
                    FormShading.PanelShadingTombol.Width = FormLayar.BtnCW.Width + 10
                    FormShading.PanelShadingTombol.Left = FormLayar.BtnCW.Left - 5
                    Exit Sub
                End If
            ElseIf e.X < FormLayar.BtnPreview.Right And e.X > FormLayar.BtnPreview.Left Then
                FormShading.PanelShadingTombol.Width = FormLayar.BtnPreview.Width + 10
                FormShading.PanelShadingTombol.Left = FormLayar.BtnPreview.Left - 5
                Exit Sub
            ElseIf e.X < FormLayar.BtnPLayList.Right And e.X > FormLayar.BtnPLayList.Left Then
                FormShading.PanelShadingTombol.Width = FormLayar.BtnPLayList.Width + 10
                FormShading.PanelShadingTombol.Left = FormLayar.BtnPLayList.Left - 5
                Exit Sub
            End If
        End If

    End Sub

    Friend Sub FilterTabelLagu()

        If YTMode Or DorrezaMode Then
        Else
            ' The flag is set before the busy check. If either worker is running, it stays True
            ' and no new run starts.
            PencarianAdaPerubahan = True
            If BGWFilter.IsBusy = False And BGWNextFilter.IsBusy = False Then
                PencarianAdaPerubahan = False
                ' The search text is read through SafeFilter into ArgumenFilter before the worker
                ' starts, so the background run uses this snapshot rather than the live text box.
                ArgumenFilter = SafeFilter(FormLayar.TBCari.Text)
                BGWFilter.RunWorkerAsync()
                ' The Visible check shows FmTutupFilter, owned by this form, only when it is not
                ' already on screen.
                If Not FmTutupFilter.Visible Then
                    FmTutupFilter.Show(Me)
                End If
            End If
        End If
    End Sub

    Public Function AmbilBaris(_arg As String, ByVal _sort As String) As DataRow()
        ' Starts as a zero-length array, so no match returns an empty array and _sort is never
        ' used.
        Dim Baris(-1) As DataRow
        Dim baris1() As DataRow = TabelJaldaLia.Select(_arg)
        ' CopyToDataTable throws on an empty row set, which is why it runs only after matches are
        ' found. Example: three matching rows come back as three copied rows ordered by the _sort
        ' expression.
        If baris1.Length > 0 Then
            ' The returned rows belong to this copy, not to TabelJaldaLia, so editing them does
            ' not change the song table.
            Dim TB As DataTable = baris1.CopyToDataTable
            ' An empty filter selects every row of the copy, so this call only applies the sort
            ' order.
            Baris = TB.Select("", _sort)
            TB.Dispose()
        End If
        Return Baris
    End Function
End Class
