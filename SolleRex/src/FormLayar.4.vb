' Sizes and places every panel and button of the main screen in proportion to the form's size,
' builds the 31-button on-screen keyboard, and copies the resulting bounds onto the matching
' panels of FormShading so they line up. The layout is chained: each panel is derived from ones
' already placed, moving from the top bar to the song table, the search row and the keyboard, then
' the side column holding the source buttons, preview and playlist. Branches change the result for
' Rsl = "MelreRix", for two monitors (JumlahLayar > 1 without Force1Screen), for VIPZensavik, for
' ClientMode and for Rsl = "SELVANIX". Because later steps read bounds set earlier, moving a block
' can silently change the sizes below it. The method ends by calling the two grid-filling methods
' once the layout is final.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class FormLayar
    Inherits System.Windows.Forms.Form
    Friend Sub AturTampilan()
        ' The form is made fully transparent while it is rearranged; nothing in this method sets
        ' Opacity back, so it stays invisible until something else raises it.
        Me.Opacity = 0
        IndeksTabelLagu = 0
        IndeksAwalTabelLagu = 0
        IndeksTabelPlayList = 0
        IndeksAwalTabelPlayList = 0
        ' Both grid lists start empty here, but item 0 of each is read near the end of this
        ' method, so the calls in between must have added at least one grid to each by then, or
        ' those reads throw.
        ListGridLagu = New List(Of DataGridKu)
        ListGridPlayList = New List(Of DataGridKu)

        ListTombolKibod = New List(Of Button)
        ' Creates 31 buttons, indices 0 to 30. The layout below places and shows only 0 to 28; 29
        ' and 30 are added to the keyboard panel but stay hidden here.
        For a = 0 To 30
            ListTombolKibod.Add(New Button)
            ListTombolKibod.Item(a).BackgroundImageLayout = ImageLayout.Stretch
            ListTombolKibod.Item(a).FlatStyle = FlatStyle.Flat
            ListTombolKibod.Item(a).BackColor = Color.Transparent
            ListTombolKibod.Item(a).ForeColor = Color.White
            ListTombolKibod.Item(a).TextAlign = ContentAlignment.MiddleCenter
            ListTombolKibod.Item(a).Visible = False
            ListTombolKibod.Item(a).TabStop = False
            ' MelreRix keeps the default flat border and no shared key image.
            If Not Rsl = "MelreRix" Then
                ListTombolKibod.Item(a).FlatAppearance.BorderSize = 0
                ListTombolKibod.Item(a).BackgroundImage = TombolKibod_Rsc
            End If

            PanelKeyboard.Controls.Add(ListTombolKibod.Item(a))
        Next

        PanelAtas.Left = 0
        PanelAtas.Width = Me.Width
        PanelAtas.Top = 0
        ' Integer assignment from "/" rounds to nearest with ties to even. On a 1920×1080 form the
        ' bar is 1080 × 8 / 100 = 86.4, which becomes 86.
        PanelAtas.Height = Me.Height * 8 / 100

        PanelTblMenu.Height = PanelAtas.Height - 10
        PanelTblMenu.Top = 5
        PanelTblMenu.Left = 5
        ' The menu button is a square inset 5 px from the bar edges; with a bar height of 86 it is
        ' 76 × 76 at (5, 5).
        PanelTblMenu.Width = PanelTblMenu.Height
        PanelTblMenu.BackgroundImage = ButtonMenu_Rsc

        PanelTblFav.Bounds = PanelTblMenu.Bounds
        ' Copying the menu bounds first gives Fav the same top and height; only width and left
        ' change. For a width of 1920 it is 326 wide (326.4 rounded), starting at 91.
        PanelTblFav.Width = PanelAtas.Width * 17 / 100
        PanelTblFav.Left = PanelTblMenu.Right + 10

        PanelTblNewEntry.Bounds = PanelTblFav.Bounds
        PanelTblNewEntry.Left = PanelTblFav.Right + 10

        PanelTblFlag.Bounds = PanelTblNewEntry.Bounds
        Dim SisaPanelAtas As Integer = PanelAtas.Width - PanelTblNewEntry.Right
        ' Flag takes half the width left of the bar after NewEntry, minus half the bar height. In
        ' the 1920×1080 case NewEntry ends at 753, so 1167 remain and the width is 583.5 − 43 =
        ' 540.5, which rounds to 540.
        PanelTblFlag.Width = SisaPanelAtas / 2 - PanelAtas.Height / 2
        PanelTblFlag.Left = PanelTblNewEntry.Right + 10

        PanelTblTag.Bounds = PanelTblFlag.Bounds
        PanelTblTag.Left = PanelTblFlag.Right + 10

        ' Help is 70% of the bar height: 86 − 25.8 = 60.2, giving 60. It is centred vertically at
        ' top 13 and right-aligned at left 1855.
        PanelHelp.Height = PanelAtas.Height - PanelAtas.Height * 30 / 100
        PanelHelp.Width = PanelHelp.Height
        PanelHelp.Top = (PanelAtas.Height - PanelHelp.Height) / 2
        PanelHelp.Left = PanelAtas.Width - PanelHelp.Width - 5
        PanelHelp.BackgroundImage = My.Resources.Resources.HelpIcon
        ' Tag stretches from its left to 5 px short of Help. In the example that is 1855 − 1313 −
        ' 5 = 537.
        PanelTblTag.Width = PanelHelp.Left - PanelTblTag.Left - 5

        ' Reorders the group as Flag, Fav, NewEntry without changing any widths. The group still
        ' ends at the same x (1303 in the example), so Tag, whose left was fixed above, stays
        ' beside it.
        If Rsl = "MelreRix" Then
            PanelTblFlag.Left = PanelTblMenu.Right + 10
            PanelTblFav.Left = PanelTblFlag.Right + 10
            PanelTblNewEntry.Left = PanelTblFav.Right + 10
        End If

        ' FormShading receives the same bounds so its panels line up with the ones laid out here.
        My.Forms.FormShading.PanelAtas.Bounds = PanelAtas.Bounds

        ' Every top-bar toggle starts with its OFF image.
        PanelTblFav.BackgroundImage = TombolFavOFF_Rsc
        PanelTblNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc
        PanelTblFlag.BackgroundImage = TombolFlagOFF_Rsc
        PanelTblTag.BackgroundImage = TombolTagOFF_Rsc
        PanelShadingAtas.BackgroundImage = My.Resources.Resources.shading2
        PanelShadingAtas.Height = PanelAtas.Height
        PanelShadingAtas.Width = PanelAtas.Height
        PanelShadingAtas.Left = 0
        PanelShadingAtas.Top = 0
        ' The top shading is a square the size of the bar height, kept behind the bar's other
        ' controls.
        PanelShadingAtas.SendToBack()

        PanelTabelLagu.Top = PanelAtas.Bottom + 10
        ' The song table starts 10 px below the bar and takes 43% of the height and 60% of the
        ' width; at 1920×1080 that is 464 × 1152 at (5, 96).
        PanelTabelLagu.Height = Me.Height * 43 / 100
        PanelTabelLagu.Left = 5
        PanelTabelLagu.Width = Me.Width * 60 / 100

        PanelControl.Left = 0
        PanelControl.Width = Me.Width
        PanelControl.Height = Me.Height * 10 / 100

        If Rsl = "MelreRix" Then
            ' The info image is used only when the file exists; otherwise Help keeps the HelpIcon
            ' resource assigned above.
            If File.Exists(PathResourcesCircle & "\info.png") Then
                PanelHelp.BackgroundImage = Image.FromFile(PathResourcesCircle & "\info.png")
            End If

            LabelTag.Text = "MelreRix"
            PanelTabelLagu.Height = Me.Height * 53 / 100
            PanelControl.Visible = False
            My.Forms.FormGrid.PanelControl.Visible = False
            ' This two-monitor test recurs throughout the method. JumlahLayar must exceed 1 and
            ' Force1Screen must be off; either failing selects the single-screen layout.
            If JumlahLayar > 1 And Not Force1Screen Then
                PnlNowPlayCircle.Visible = True
            Else
                PnlNowPlayCircle.Visible = False
            End If
        End If

        ' This runs after the MelreRix block, so 72% wins over 53% when both apply. It also runs
        ' before the row height below, which must see the final table height.
        If VIPZensavik And Oke86BigOnMonitor1 Then
            PanelTabelLagu.Height = Me.Height * 72 / 100
        End If

        Dim TinggiBrsDivider As Integer = (JumlahBarisData - 1) * BarisDivider
        ' Row height is the table height minus 20 px of padding and the divider lines, shared
        ' among JumlahBarisData rows. For example, a 464 px table with 10 rows and a divider of 2
        ' gives (464 − 20 − 18) / 10 = 42.6, which becomes 43. JumlahBarisData must be positive:
        ' zero makes the Double Infinity, and converting that to Integer throws.
        TinggiBarisLagu = (PanelTabelLagu.Height - 20 - TinggiBrsDivider) / JumlahBarisData

        PanelPencarian.Left = PanelTabelLagu.Left
        PanelPencarian.Width = PanelTabelLagu.Width
        ' The search row sits 7 px under the song table at its width, with a height of 8% of the
        ' form.
        PanelPencarian.Top = PanelTabelLagu.Bottom + 7
        PanelPencarian.Height = Me.Height * 8 / 100

        ' PanelControl.Top is not set in this method. Outside MelreRix, the keyboard height
        ' depends on where PanelControl sits after these two calls.
        SetIsiPnlControl()
        SetBGControl()

        PanelKeyboard.Left = PanelTabelLagu.Left
        PanelKeyboard.Width = PanelTabelLagu.Width
        PanelKeyboard.Top = PanelPencarian.Bottom + 2
        ' MelreRix hides PanelControl, so the keyboard runs down to the client area bottom instead
        ' of stopping above PanelControl.
        If Rsl = "MelreRix" Then
            PanelKeyboard.Height = Me.ClientSize.Height - PanelKeyboard.Top - 5
        Else
            PanelKeyboard.Height = PanelControl.Top - PanelKeyboard.Top - 5
        End If


        Dim Jarak As Integer = 7
        Dim JmlDeret As Integer = 3
        Dim JmlKolom As Integer = 10
        ' The keys form a grid of three rows and ten columns with 7 px gaps around and between
        ' them. With a 1152 px wide keyboard each key is (1152 − 77) / 10 = 107.5, which rounds to
        ' 108.
        Dim TinggiTmbl As Integer = (PanelKeyboard.Height - (JmlDeret + 1) * Jarak) / JmlDeret
        Dim LebarTmbl As Integer = (PanelKeyboard.Width - (JmlKolom + 1) * Jarak) / JmlKolom

        ' Row one fills all ten columns with keys 0 to 9.
        For a = 0 To JmlKolom - 1
            ListTombolKibod.Item(a).Top = Jarak
            ListTombolKibod.Item(a).Height = TinggiTmbl
            ListTombolKibod.Item(a).Width = LebarTmbl
            ListTombolKibod.Item(a).Left = Jarak + a * LebarTmbl + a * Jarak
            ListTombolKibod.Item(a).Visible = True
        Next

        ' Row two uses keys 10 to 18 in columns 0 to 8, leaving column 9 for key 27.
        For a = 0 To JmlKolom - 2
            ListTombolKibod.Item(a + 10).Top = Jarak * 2 + TinggiTmbl
            ListTombolKibod.Item(a + 10).Height = TinggiTmbl
            ListTombolKibod.Item(a + 10).Width = LebarTmbl
            ListTombolKibod.Item(a + 10).Left = Jarak + a * LebarTmbl + a * Jarak
            ListTombolKibod.Item(a + 10).Visible = True
        Next

        ' Row three uses keys 19 to 25 in columns 0 to 6, leaving columns 7 to 9 for keys 26 and
        ' 28.
        For a = 0 To JmlKolom - 4
            ListTombolKibod.Item(a + 19).Top = Jarak * 3 + TinggiTmbl * 2
            ListTombolKibod.Item(a + 19).Height = TinggiTmbl
            ListTombolKibod.Item(a + 19).Width = LebarTmbl
            ListTombolKibod.Item(a + 19).Left = Jarak + a * LebarTmbl + a * Jarak
            ListTombolKibod.Item(a + 19).Visible = True
        Next


        ListTombolKibod.Item(26).Visible = True
        ' Key 26 takes column 7 of row three and is widened to the right edge of column 8, so it
        ' spans two keys plus one gap: 108 × 2 + 7 = 223 px in the example.
        ListTombolKibod.Item(26).Bounds = ListTombolKibod.Item(7).Bounds
        ListTombolKibod.Item(26).Top = ListTombolKibod.Item(25).Top
        ListTombolKibod.Item(26).Width = ListTombolKibod.Item(8).Right - ListTombolKibod.Item(26).Left
        If Not Rsl = "MelreRix" Then
            ListTombolKibod.Item(26).BackgroundImage = TombolSpasi_Rsc
        End If


        ListTombolKibod.Item(27).Visible = True
        ' Key 27 fills column 9 of row two, and key 28 below fills column 9 of row three, by
        ' copying key 9's bounds and moving them down.
        ListTombolKibod.Item(27).Bounds = ListTombolKibod.Item(9).Bounds
        ListTombolKibod.Item(27).Top = ListTombolKibod.Item(10).Top

        ListTombolKibod.Item(28).Visible = True
        ListTombolKibod.Item(28).Bounds = ListTombolKibod.Item(9).Bounds
        ListTombolKibod.Item(28).Top = ListTombolKibod.Item(20).Top

        SetKibodChar()

        ' PanelControl's bounds are copied as they stand after SetIsiPnlControl and SetBGControl,
        ' since this method never sets their Top.
        My.Forms.FormShading.PanelKeyboard.Bounds = PanelKeyboard.Bounds
        My.Forms.FormShading.PanelControl.Bounds = PanelControl.Bounds

        If JumlahLayar > 1 And Not Force1Screen Then
            If Rsl = "MelreRix" Then
                TampilanCircle2Monitor()
            Else
                ' On two monitors outside MelreRix, the column right of the song table holds a
                ' narrow PanelTombol (6% of the width), the preview beside it and the playlist
                ' button under the preview. PanelTombol's height is set later, from the preview's
                ' bottom.
                PanelTombol.Left = PanelTabelLagu.Right
                PanelTombol.Width = Me.Width * 6 / 100
                PanelTombol.Top = PanelTabelLagu.Top

                PanelPreview.Left = PanelTombol.Right
                PanelPreview.Width = Me.Width - PanelPreview.Left - 5
                PanelPreview.Top = PanelTabelLagu.Top
                If VIPZensavik And Oke86BigOnMonitor1 Then
                    PanelPreview.Height = PanelTabelLagu.Height * 40 / 100
                Else
                    ' The preview height is a share of the song table height: 40% with VIPZensavik
                    ' on monitor 1, otherwise 70% (464 → 324.8 → 325).
                    PanelPreview.Height = PanelTabelLagu.Height * 70 / 100
                End If

                PanelInnerPreview.Left = 5
                PanelInnerPreview.Top = 5
                PanelInnerPreview.Width = PanelPreview.Width - 10
                PanelInnerPreview.Height = PanelPreview.Height - 10

                My.Forms.FormShading.PanelPreview.Bounds = PanelPreview.Bounds
                My.Forms.FormShading.PanelInnerPreview.Bounds = PanelInnerPreview.Bounds

                PanelTombolPlayList.Top = PanelPreview.Bottom + 10
                PanelTombolPlayList.Height = TinggiBarisLagu
                If VIPZensavik And Oke86BigOnMonitor1 Then
                    ' The playlist button is one song row high, cut to 75% when VIPZensavik and
                    ' Oke86BigOnMonitor1 are both set.
                    PanelTombolPlayList.Height = TinggiBarisLagu * 75 / 100
                End If
                PanelTombolPlayList.Left = PanelTabelLagu.Right + 5
                PanelTombolPlayList.Width = Me.Width - PanelTombolPlayList.Left - 10
            End If

        Else
            ' On one screen everything stacks in the column right of the song table. PanelTombol
            ' is one row high (130% in MelreRix). PanelPreview and PanelTombolPlayList both start
            ' at PanelTombol's bottom, and the preview runs down to the search row's bottom.
            PanelTombol.Left = PanelTabelLagu.Right
            PanelTombol.Width = Me.Width - PanelTombol.Left - 10
            PanelTombol.Top = PanelTabelLagu.Top
            PanelTombol.Height = TinggiBarisLagu
            If Rsl = "MelreRix" Then
                PanelTombol.Left = PanelTabelLagu.Right + 5
                PanelTombol.Width = Me.Width - PanelTombol.Left - 10
                PanelTombol.Height = TinggiBarisLagu * 130 / 100
            End If


            PanelPreview.Left = PanelTombol.Left
            PanelPreview.Width = PanelTombol.Width
            PanelPreview.Top = PanelTombol.Bottom
            PanelPreview.Height = PanelPencarian.Bottom - PanelPreview.Top

            PanelInnerPreview.Left = 5
            PanelInnerPreview.Top = 5
            PanelInnerPreview.Width = PanelPreview.Width - 10
            PanelInnerPreview.Height = PanelPreview.Height - 10

            My.Forms.FormShading.PanelPreview.Bounds = PanelPreview.Bounds
            My.Forms.FormShading.PanelInnerPreview.Bounds = PanelInnerPreview.Bounds

            PanelTombolPlayList.Top = PanelTombol.Bottom
            PanelTombolPlayList.Height = TinggiBarisLagu
            If Rsl = "MelreRix" Then
                PanelTombolPlayList.Height = TinggiBarisLagu * 130 / 100
            End If

            PanelTombolPlayList.Left = PanelTombol.Left
            PanelTombolPlayList.Width = PanelTombol.Width
        End If

        ' Runs after PanelTombolPlayList is placed and before the playlist table, which is
        ' positioned from PanelTombolPlayList's bottom in every branch below.
        AturTombolPL()

        If JumlahLayar > 1 And Not Force1Screen Then
            If Rsl = "MelreRix" Then
                ' PanelTombolPlayList is not positioned in this method for two-monitor MelreRix.
                ' This line uses its bounds as they stand after TampilanCircle2Monitor.
                PanelTabelPlayList.Top = PanelTombolPlayList.Bottom
                PanelTabelPlayList.Left = PanelTombolPlayList.Left
                PanelTabelPlayList.Width = PanelTombolPlayList.Width
                PanelTabelPlayList.Height = PanelTabelLagu.Bottom - PanelTabelPlayList.Top
            Else
                PanelTabelPlayList.Top = PanelTombolPlayList.Bottom
                PanelTabelPlayList.Left = PanelTabelLagu.Right
                PanelTabelPlayList.Width = Me.Width - PanelTabelPlayList.Left - 5
                ' The playlist table runs down to 10 px above PanelControl, so it depends on
                ' PanelControl.Top as left by the earlier calls.
                PanelTabelPlayList.Height = PanelControl.Top - PanelTabelPlayList.Top - 10
                ' This sets PanelTombol's height only now, stretching it down to the preview's
                ' bottom so the button column matches the preview height.
                PanelTombol.Height = PanelPreview.Bottom - PanelTombol.Top
            End If


        Else
            PanelTabelPlayList.Top = PanelTombolPlayList.Bottom
            PanelTabelPlayList.Left = PanelTombolPlayList.Left
            PanelTabelPlayList.Width = PanelTombolPlayList.Width
            PanelTabelPlayList.Height = PanelPencarian.Bottom - PanelTabelPlayList.Top
        End If
        ' Called once every table panel has its final bounds. The ListGridLagu, ListGridPlayList
        ' and FormShading grid reads below all come after this call.
        AturGridTabel()
        If JumlahLayar <= 1 Or Force1Screen Then
            PanelPreview.BackgroundImage = TabelFrame_Rsc
        Else
            PanelPreview.BackgroundImage = Nothing
        End If

        My.Forms.FormShading.PanelTabelLagu.Bounds = PanelTabelLagu.Bounds
        My.Forms.FormShading.PanelTombol.Bounds = PanelTombol.Bounds
        My.Forms.FormShading.PanelTabelPlayList.Bounds = PanelTabelPlayList.Bounds

        ' IndeksTabelLagu was reset to 0 above, so this marks the first grid of FormShading.
        My.Forms.FormShading.ListGridLagu.Item(IndeksTabelLagu).BackgroundImage = TabelGridSelect_Rsc
        PanelTabelLagu.BackgroundImage = TabelFrame_Rsc
        If JumlahLayar <= 1 Or Force1Screen Then
            PanelPreview.BackgroundImage = TabelFrame_Rsc
        Else
            PanelPreview.BackgroundImage = Nothing
        End If
        PanelTabelPlayList.BackgroundImage = TabelFrame_Rsc

        PanelBtnPC.BackgroundImage = TombolPlay_Rsc
        PanelBtnYT.BackgroundImage = TombolPause_Rsc
        PanelBtnDorreza.BackgroundImage = TombolPause_Rsc
        If JumlahLayar > 1 And Not Force1Screen Then
            If Rsl = "MelreRix" Then
                PanelBtnPC.Top = 5
                ' Two-monitor MelreRix lays the source buttons out in a row: each is 10 px shorter
                ' than PanelTombol and 125% as wide as it is high, with YT 15 px after PC and
                ' Dorreza directly after YT.
                PanelBtnPC.Height = PanelTombol.Height - 10
                PanelBtnPC.Width = PanelBtnPC.Height * 125 / 100
                PanelBtnPC.Left = 10

                PanelBtnYT.Bounds = PanelBtnPC.Bounds
                PanelBtnYT.Left = PanelBtnPC.Right + 15

                PanelBtnDorreza.Bounds = PanelBtnYT.Bounds
                PanelBtnDorreza.Left = PanelBtnYT.Right

                BtnPLayList.Bounds = PanelBtnPC.Bounds
                BtnPLayList.Left = PanelTombol.Width - BtnPLayList.Width - 10
                BtnPLayList.BackgroundImage = TombolPlay_Rsc

                BtnPreview.Bounds = BtnPLayList.Bounds
                BtnPreview.Left = BtnPLayList.Left - BtnPreview.Width
                BtnPreview.BackgroundImage = TombolPause_Rsc

                BtnPLayList.Visible = True
                BtnPreview.Visible = True
                ' If any file is missing, Image.FromFile throws and the rest of this block is
                ' skipped, including the preview frame. The images set earlier are kept.
                Try
                    PanelBtnPC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnLokalSelect.png")
                    PanelBtnYT.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnCloudUnselect.png")
                    PanelBtnDorreza.BackgroundImage = TombolPause_Rsc
                    PanelPreview.BackgroundImage = TabelFrame_Rsc

                Catch ex As Exception
                End Try

                PanelBtnPC.Text = ""
            Else
                PanelBtnPC.Left = 10
                PanelBtnPC.Width = PanelTombol.Width - 10
                ' Outside MelreRix on two monitors, the three source buttons stack vertically in
                ' equal thirds. For a 325 px PanelTombol each is (325 − 30) / 3 = 98 px high, at
                ' tops 10, 113 and 216.
                PanelBtnPC.Height = (PanelTombol.Height - 30) / 3
                PanelBtnPC.Top = 10
                PanelBtnPC.Text = ""

                PanelBtnYT.Text = ""
                PanelBtnYT.Bounds = PanelBtnPC.Bounds
                PanelBtnYT.Top = PanelBtnPC.Bottom + 5

                PanelBtnDorreza.Bounds = PanelBtnPC.Bounds
                PanelBtnDorreza.Top = PanelBtnYT.Bottom + 5
                BtnPLayList.Visible = False
                BtnPreview.Visible = False
            End If
        Else
            PanelBtnPC.Top = 5
            PanelBtnPC.Height = PanelTombol.Height - 10
            ' On one screen the source buttons sit in a row. For a 753 px PanelTombol, PC is
            ' CInt(713 / 4) − 10 = 168 wide; YT is CInt(84) + 20 = 104 wide and starts at PC's
            ' right.
            PanelBtnPC.Width = CInt((PanelTombol.Width - 40) / 4) - 10
            PanelBtnPC.Left = 10

            PanelBtnYT.Bounds = PanelBtnPC.Bounds
            PanelBtnYT.Left = PanelBtnPC.Right
            PanelBtnYT.Width = CInt(PanelBtnPC.Width * 50 / 100) + 20

            PanelBtnDorreza.Bounds = PanelBtnYT.Bounds
            PanelBtnDorreza.Left = PanelBtnYT.Right

            BtnPLayList.Bounds = PanelBtnPC.Bounds
            ' Lefts here are measured from PanelTombol.Width, so these two buttons are
            ' right-aligned within a width equal to PanelTombol's. In the example BtnPLayList sits
            ' at 575 and BtnPreview at 407.
            BtnPLayList.Left = PanelTombol.Width - BtnPLayList.Width - 10
            BtnPLayList.BackgroundImage = TombolPlay_Rsc

            BtnPreview.Bounds = BtnPLayList.Bounds
            BtnPreview.Left = BtnPLayList.Left - BtnPreview.Width
            BtnPreview.BackgroundImage = TombolPause_Rsc

            BtnPLayList.Visible = True
            BtnPreview.Visible = True
        End If

        If Rsl = "MelreRix" Then
            PanelBtnPC.Text = ""
            PanelBtnYT.Text = ""
            PanelBtnDorreza.Text = ""
        Else
            ' With VIPZensavik, only PanelBtnPC gets text here; PanelBtnYT gets "IP" in the
            ' VIPZensavik block further down.
            If VIPZensavik Then
                PanelBtnPC.Text = "OKE 86"
            Else
                PanelBtnPC.Text = "MY COMPUTER"
                PanelBtnYT.Text = "CLOUD"
                PanelBtnDorreza.Text = "DRIVE"
            End If
        End If

        OnOffYoutubeDanDrive()

        My.Forms.FormShading.PanelTombolPlayList.Bounds = PanelTombolPlayList.Bounds

        If JumlahLayar > 1 And Not Force1Screen Then
            ' FormShading's PC button is blue in both branches; the MelreRix block further down
            ' resets it and the YT button to transparent.
            My.Forms.FormShading.PanelBtnPC.BackColor = Color.Blue
            My.Forms.FormShading.PanelBtnPC.Bounds = PanelBtnPC.Bounds
            My.Forms.FormShading.PanelBtnPC.Left = 0
            ' FormShading.PanelTombol already received this form's PanelTombol bounds, so on two
            ' monitors the mirrored source buttons span its full width from x = 0.
            My.Forms.FormShading.PanelBtnPC.Width = My.Forms.FormShading.PanelTombol.Width
            My.Forms.FormShading.PanelBtnYT.Bounds = PanelBtnYT.Bounds
            My.Forms.FormShading.PanelBtnYT.Left = 0
            My.Forms.FormShading.PanelBtnYT.Width = My.Forms.FormShading.PanelTombol.Width
        Else
            My.Forms.FormShading.PanelBtnPC.BackColor = Color.Blue
            My.Forms.FormShading.PanelBtnPC.Bounds = PanelBtnPC.Bounds
            My.Forms.FormShading.PanelBtnYT.Bounds = PanelBtnYT.Bounds
        End If

        My.Forms.FormShading.PanelTombolPlayList.BackgroundImage = My.Resources.Resources.tbl_atas

        PanelShadingKibod.BackgroundImage = My.Resources.Resources.shading2
        PanelShadingKibod.Left = 0
        PanelShadingKibod.Top = 0
        PanelShadingKibod.SendToBack()

        My.Forms.FormShading.PanelShadingTombol.BackgroundImage = My.Resources.Resources.shading2
        ' The button shading is 10 px larger than PanelBtnPC in each dimension, so it must follow
        ' the PC sizing above.
        My.Forms.FormShading.PanelShadingTombol.Height = PanelBtnPC.Height + 10
        My.Forms.FormShading.PanelShadingTombol.Width = PanelBtnPC.Width + 10
        My.Forms.FormShading.PanelShadingTombol.Left = 0
        My.Forms.FormShading.PanelShadingTombol.Top = 0
        My.Forms.FormShading.PanelShadingTombol.SendToBack()

        BtnCLR.Height = PanelPencarian.Height - 10
        ' CLR is as tall as the search row minus 10 px and 1.8 times as wide: a height of 76 gives
        ' a width of 137 (136.8 rounded).
        BtnCLR.Width = BtnCLR.Height * 180 / 100
        BtnCLR.Top = 5
        BtnCLR.Left = 10
        BtnCLR.BackgroundImage = TombolCLR_Rsc

        BtnSmart.Bounds = BtnCLR.Bounds
        ' Smart, Title and Artist line up right to left from the search row's right edge. With a
        ' 1152 px row they start at 1005, 868 and 731, and the search box fills from CLR's right
        ' (147) to Artist, 584 px wide.
        BtnSmart.Left = PanelPencarian.Width - BtnSmart.Width - 10

        BtnSmart.Width = BtnCLR.Width
        BtnSmart.BackgroundImage = TombolSmartON_Rsc

        BtnTitle.Bounds = BtnSmart.Bounds
        BtnTitle.Left = BtnSmart.Left - BtnTitle.Width
        BtnTitle.BackgroundImage = TombolTitleOFF_Rsc

        BtnArtist.Bounds = BtnSmart.Bounds
        BtnArtist.Left = BtnTitle.Left - BtnArtist.Width
        BtnArtist.BackgroundImage = TombolArtistOFF_Rsc


        PanelCariTB.Left = BtnCLR.Right
        PanelCariTB.Top = BtnCLR.Top
        PanelCariTB.Height = BtnCLR.Height
        PanelCariTB.Width = BtnArtist.Left - PanelCariTB.Left

        TBCari.Left = 0
        TBCari.Top = 2
        TBCari.Width = PanelCariTB.Width
        TBCari.Height = PanelCariTB.Height - 4
        TBCari.Text = ""

        BtnKaraokeSearch.Visible = False
        ' BtnSmart's bounds are copied before the MelreRix branch moves BtnSmart. This hidden
        ' button therefore keeps the right-aligned position, at 1.5 times the width.
        BtnKaraokeSearch.Bounds = BtnSmart.Bounds
        BtnKaraokeSearch.Width = BtnSmart.Width * 3 / 2
        ' MelreRix mirrors the row: Smart moves to the left, Artist to the right edge with Title
        ' and then CLR left of it, and the search box fills between Smart and CLR.
        If Rsl = "MelreRix" Then
            BtnSmart.Left = 10
            ' In the example Smart becomes 151 wide and Title 257. Artist lands at 991, Title at
            ' 734 and CLR at 587, which leaves a 406 px search box from 171.
            BtnSmart.Width = BtnCLR.Width * 110 / 100
            BtnTitle.Width = BtnSmart.Width * 170 / 100
            BtnArtist.Width = BtnSmart.Width

            BtnTitle.Text = "ALL"
            BtnArtist.Text = ""

            BtnArtist.Left = PanelPencarian.Width - BtnArtist.Width - 10
            BtnTitle.Left = BtnArtist.Left - BtnTitle.Width
            BtnCLR.Left = BtnTitle.Left - BtnCLR.Width - 10
            PanelCariTB.Left = BtnSmart.Right + 10
            PanelCariTB.Width = BtnCLR.Left - PanelCariTB.Left - 10
            TBCari.Width = PanelCariTB.Width
            TBCari.Height = PanelCariTB.Height - 4

            ' A missing image file skips the remaining loads in this block; the resource images
            ' set earlier stay on those buttons.
            Try
                BtnCLR.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnKibul.png")
                BtnArtist.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnKategori.png")
                BtnSmart.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnKibul.png")
                BtnTitle.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnLabelKategori.png")
            Catch ex As Exception
            End Try
            My.Forms.FormShading.PanelBtnPC.BackColor = Color.Transparent
            My.Forms.FormShading.PanelBtnYT.BackColor = Color.Transparent
        End If

        PanelShadingCari.BackgroundImage = My.Resources.Resources.shading2
        PanelShadingCari.Left = 0
        PanelShadingCari.Top = 0
        PanelShadingCari.Height = PanelPencarian.Height
        PanelShadingCari.SendToBack()

        PanelShadingControl.BackgroundImage = My.Resources.Resources.shading2
        PanelShadingControl.Left = 0
        PanelShadingControl.Top = 0
        PanelShadingControl.Height = PanelControl.Height
        PanelShadingControl.SendToBack()


        My.Forms.FormShading.PanelShadingLagu.BackgroundImage = My.Resources.Resources.shading2
        ' Each FormShading shading panel frames the first grid with a 5 px margin on every side,
        ' so it needs item 0 of the grid list to exist.
        My.Forms.FormShading.PanelShadingLagu.Left = ListGridLagu.Item(0).Left - 5
        My.Forms.FormShading.PanelShadingLagu.Width = ListGridLagu.Item(0).Width + 10
        My.Forms.FormShading.PanelShadingLagu.Top = ListGridLagu.Item(0).Top - 5
        My.Forms.FormShading.PanelShadingLagu.Height = ListGridLagu.Item(0).Height + 10
        My.Forms.FormShading.PanelShadingLagu.SendToBack()

        My.Forms.FormShading.PanelShadingPL.BackgroundImage = My.Resources.Resources.shading2
        My.Forms.FormShading.PanelShadingPL.Left = ListGridPlayList.Item(0).Left - 5
        My.Forms.FormShading.PanelShadingPL.Width = ListGridPlayList.Item(0).Width + 10
        My.Forms.FormShading.PanelShadingPL.Top = ListGridPlayList.Item(0).Top - 5
        My.Forms.FormShading.PanelShadingPL.Height = ListGridPlayList.Item(0).Height + 10
        My.Forms.FormShading.PanelShadingPL.SendToBack()

        My.Forms.FormShading.PnlShadingTombolPL.BackgroundImage = PlayListButton_Rsc
        ' This copies FormShading.PnlDownPL's bounds, which this method does not set, so the
        ' result depends on that panel's current layout.
        My.Forms.FormShading.PnlShadingTombolPL.Bounds = My.Forms.FormShading.PnlDownPL.Bounds
        My.Forms.FormShading.PnlShadingTombolPL.BringToFront()


        PanelTutupControl.Bounds = PanelControl.Bounds
        ' The cover panel spans the bottom 17% of the form, taller than PanelControl's 10%. On a
        ' 1080 px form it is 184 high (183.6 rounded) at top 896.
        PanelTutupControl.Height = Me.Height * 17 / 100
        PanelTutupControl.Top = Me.Height - PanelTutupControl.Height

        ' This comes after OnOffYoutubeDanDrive, so in client mode PanelBtnDorreza is visible when
        ' this method returns.
        If ClientMode Then
            PanelBtnDorreza.Visible = True
            PanelBtnDorreza.Text = "..."
            PanelBtnDorreza.BackgroundImage = My.Resources.Resources.buble

            If JumlahLayar <= 1 Or Force1Screen Then
                ' On one screen Dorreza moves to 10 px right of YT; on two monitors it keeps the
                ' stacked position computed above.
                PanelBtnDorreza.Left = PanelBtnYT.Right + 10
            End If
        End If

        If VIPZensavik Then
            PanelBtnYT.Text = "IP"
            ' The QR panel takes the preview's exact bounds and is brought in front of it, with
            ' the IP label spanning its bottom edge.
            PnlQROke86.Bounds = PanelPreview.Bounds
            PnlQROke86.BringToFront()
            LblIPQR.Text = IPADDRESS
            LblIPQR.Left = 0
            LblIPQR.Width = PnlQROke86.Width
            LblIPQR.Top = PnlQROke86.Height - LblIPQR.Height

            Dim qrCodeWriter = New ZXing.BarcodeWriter()
            qrCodeWriter.Format = ZXing.BarcodeFormat.QR_CODE
            With qrCodeWriter
                ' The QR image is rendered at the panel's size. If encoding throws, the panel
                ' keeps whatever background it already had.
                .Options.Width = PnlQROke86.Width
                .Options.Height = PnlQROke86.Height
            End With
            Try
                Dim imageQr = New Bitmap(qrCodeWriter.Write(IPADDRESS))
                imageQr = New Bitmap(qrCodeWriter.Write(IPADDRESS))
                PnlQROke86.BackgroundImage = imageQr
            Catch ex As Exception

            End Try
        End If

        If Rsl = "SELVANIX" Then
            BtnCW.Visible = True
            ' BtnCW copies YT's size and its background image as they are at this point. It goes
            ' under YT in the two-monitor stack, or 5 px to its right in the single-screen row.
            BtnCW.Bounds = PanelBtnYT.Bounds
            BtnCW.BackgroundImage = PanelBtnYT.BackgroundImage
            BtnCW.Image = My.Resources.Resources.user_waiter_female
            BtnCW.Text = ""

            If JumlahLayar > 1 And Not Force1Screen Then
                BtnCW.Top = PanelBtnYT.Bottom + 5
            Else
                BtnCW.Left = PanelBtnYT.Right + 5
            End If

        Else
            BtnCW.Visible = False
        End If

        ' The grids are filled last, once every panel and grid has its final bounds.
        SetIsiGridViewLagu()
        SetIsiGridViewPlayList()

    End Sub
End Class
