' Lays out and fills the song list, playlist, button and on-screen keyboard controls of FormLayar.
' The layout methods size each control from its container's current size and copy the resulting
' bounds onto matching controls of FormShading so that its panels sit over them. AturGridTabel
' rebuilds the DataGridKu rows in ListGridLagu and ListGridPlayList, and it must run before the
' fill and select methods because they index those lists. SetIsiGridViewLagu and
' SetIsiGridViewPlayList copy a window of TabelLagu or TabelPlayList rows, starting at
' IndeksAwalTabelLagu or IndeksAwalTabelPlayList, into the grid rows. NambahKuPlayList and
' LangsungPlay take the highlighted song row (IndeksTabelLagu) and add it to TabelPlayList.
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Web

Partial Public Class FormLayar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the playlist header buttons from right to left. The clear button is 110% as wide as
    ''' it is tall, and each later button takes the same bounds one width further left. The title
    ''' label fills the space from x=20 up to the leftmost button. Example: a 600x44 panel gives a
    ''' 40-high, 44-wide clear button at x=536, then buttons at 492, 448, 404 and 360, leaving the
    ''' title 340 wide.
    ''' </summary>
    Friend Sub AturTombolPL()
        LblClrPL.Height = PanelTombolPlayList.Height - 4
        LblClrPL.Top = 2
        LblClrPL.Width = LblClrPL.Height * 110 / 100
        LblClrPL.Left = PanelTombolPlayList.Width - LblClrPL.Width - 20
        LabelDelPlayList.Bounds = LblClrPL.Bounds
        LabelDelPlayList.Left = LblClrPL.Left - LabelDelPlayList.Width
        LabelTopPlayList.Bounds = LabelDelPlayList.Bounds
        LabelTopPlayList.Left = LabelDelPlayList.Left - LabelTopPlayList.Width
        LabelUpPlayList.Bounds = LabelTopPlayList.Bounds
        LabelUpPlayList.Left = LabelTopPlayList.Left - LabelUpPlayList.Width
        LblDnPL.Bounds = LabelTopPlayList.Bounds
        LblDnPL.Left = LabelUpPlayList.Left - LblDnPL.Width
        LabelPlaylist.Left = 20
        LabelPlaylist.Top = 2
        LabelPlaylist.Height = PanelTombolPlayList.Height - 4
        LabelPlaylist.Width = LblDnPL.Left - LabelPlaylist.Left

        ' The FormShading panels are given the same bounds so they line up over these labels.
        FormShading.PnlClrPL.Bounds = LblClrPL.Bounds
        FormShading.PnlDelPL.Bounds = LabelDelPlayList.Bounds
        FormShading.PnlTopPL.Bounds = LabelTopPlayList.Bounds
        FormShading.PnlUPPL.Bounds = LabelUpPlayList.Bounds
        FormShading.PnlDownPL.Bounds = LblDnPL.Bounds

        ' All five FormShading overlay panels share the same button image.
        FormShading.PnlClrPL.BackgroundImage = PlayListButton_Rsc
        FormShading.PnlDelPL.BackgroundImage = PlayListButton_Rsc
        FormShading.PnlTopPL.BackgroundImage = PlayListButton_Rsc
        FormShading.PnlUPPL.BackgroundImage = PlayListButton_Rsc
        FormShading.PnlDownPL.BackgroundImage = PlayListButton_Rsc
    End Sub

    Friend Sub AturGridTabel()
        Dim JumlahPerBarisPlayList As Integer
        ' The playlist row height is chosen so that JumlahBarisPlaylist rows plus the dividers
        ' between them fit in the panel height minus 20. Example: height 520, 10 rows and divider
        ' 2 give (520-20-18)/10 = 48.2, which is stored as 48. TinggiBarisLagu is not computed
        ' here; its existing value is used.
        JumlahPerBarisPlayList = (JumlahBarisPlaylist - 1) * BarisDivider
        TinggiBarisPlayList = (PanelTabelPlayList.Height - 20 - JumlahPerBarisPlayList) / JumlahBarisPlaylist

        PanelTabelLagu.SuspendLayout()
        ' Disposing a control removes it from its parent's Controls collection, so the loop walks
        ' a ToList snapshot rather than the live collection.
        For Each itm As Control In PanelTabelLagu.Controls.Cast(Of Control)().ToList()
            itm.Dispose()
        Next
        PanelTabelLagu.Controls.Clear()
        PanelTabelLagu.ResumeLayout()

        PanelTabelPlayList.SuspendLayout()
        For Each itm As Control In PanelTabelPlayList.Controls.Cast(Of Control)().ToList()
            itm.Dispose()
        Next
        PanelTabelPlayList.Controls.Clear()
        PanelTabelPlayList.ResumeLayout()

        ' The lists are emptied so that index i lines up with the new row controls created below.
        ListGridLagu.Clear()
        ListGridPlayList.Clear()

        For i = 0 To JumlahBarisData - 1
            ListGridLagu.Add(New DataGridKu)
            ListGridLagu(i).Width = PanelTabelLagu.Width - 20
            ListGridLagu(i).Left = 10
            ListGridLagu(i).Height = TinggiBarisLagu
            ' Each row starts at 10 + i*(height + divider). Example: height 48 and divider 2 put
            ' row 3 at 10 + 150 = 160.
            ListGridLagu(i).Top = 10 + i * ListGridLagu(i).Height + BarisDivider * i
            ListGridLagu(i).LabelAtas.ForeColor = Color.Wheat
            ' This Rsl and outlet-name combination uses Wheat for the lower label. SelectBarisLagu
            ' tests the same condition when it restores a row.
            If Rsl = "SELVANIX" And NAMA_OUTLET.StartsWith("Valhalla") Then
                ListGridLagu(i).LabelBawah.ForeColor = Color.Wheat
            Else
                ListGridLagu(i).LabelBawah.ForeColor = Color.Goldenrod
            End If
            If VIPOke86 And Oke86BigOnMonitor1 Then
                ListGridLagu(i).LabelBawah.TextAlign = ContentAlignment.BottomRight
            Else
                ListGridLagu(i).LabelBawah.TextAlign = ContentAlignment.BottomLeft
            End If
            ListGridLagu(i).BackgroundImage = Nothing

            ' FormShading.ListGridLagu must already hold at least JumlahBarisData entries, matched
            ' by the same index.
            FormShading.ListGridLagu(i).Bounds = ListGridLagu(i).Bounds
            PanelTabelLagu.Controls.Add(ListGridLagu(i))
        Next

        For i = 0 To JumlahBarisPlaylist - 1
            ListGridPlayList.Add(New DataGridKu)
            ' Playlist rows have an 8-pixel inset on each side, while song rows have a 10-pixel
            ' inset.
            ListGridPlayList(i).Width = PanelTabelPlayList.Width - 16
            ListGridPlayList(i).Left = 8
            ListGridPlayList(i).Height = TinggiBarisPlayList
            ListGridPlayList(i).Top = 10 + i * ListGridPlayList(i).Height + BarisDivider * i
            ListGridPlayList(i).LabelAtas.ForeColor = Color.White
            ListGridPlayList(i).LabelBawah.ForeColor = Color.Wheat
            If VIPOke86 And Oke86BigOnMonitor1 Then
                ListGridPlayList(i).LabelAtas.TextAlign = ContentAlignment.TopLeft
            Else
                ListGridPlayList(i).LabelAtas.TextAlign = ContentAlignment.BottomRight
            End If
            ListGridPlayList(i).BackgroundImage = Nothing

            ' FormShading.ListGridPlayList needs at least JumlahBarisPlaylist entries here, just
            ' as its song list does above.
            FormShading.ListGridPlayList(i).Bounds = ListGridPlayList(i).Bounds
            PanelTabelPlayList.Controls.Add(ListGridPlayList(i))
        Next
    End Sub

    ''' <summary>
    ''' Builds a right-hand column beside the song table. The button panel is aligned with the song
    ''' table's top, the now-playing panel sits just below the song table's bottom, and the preview
    ''' panel fills the rest down to the form's bottom edge with 5-pixel margins.
    ''' </summary>
    Private Sub TampilanCircle2Monitor()
        PanelTombol.Left = PanelTabelLagu.Right + 10
        PanelTombol.Width = Me.Width - PanelTombol.Left - 5
        PanelTombol.Top = PanelTabelLagu.Top
        PanelTombol.Height = PanelAtas.Height
        Try
            ' If any image file cannot be loaded, the remaining loads in this block are skipped
            ' and the error is ignored, so the layout below still runs.
            PanelTombol.BackgroundImage = Image.FromFile(PathResourcesCircle & "\TombolTagOFF_Rsc.png")
            PnlNowPlayCircle.BackgroundImage = Image.FromFile(PathResourcesCircle & "\TombolTagOFF_Rsc.png")
            PnlIconNowPlaying.BackgroundImage = Image.FromFile(PathResourcesCircle & "\NowPlayingIcon.png")
        Catch
        End Try

        ' This uses PanelTombol.Bottom, so it must come after PanelTombol's Top and Height are
        ' set. The height, left and width of PanelTombolPlayList are set at the end of the method.
        PanelTombolPlayList.Top = PanelTombol.Bottom + 10

        PnlNowPlayCircle.Left = PanelTabelLagu.Right + 10
        PnlNowPlayCircle.Width = Me.Width - PnlNowPlayCircle.Left - 5
        PnlNowPlayCircle.Top = PanelTabelLagu.Bottom + 5
        PnlNowPlayCircle.Height = PanelAtas.Height

        PnlIconNowPlaying.Left = 15
        PnlIconNowPlaying.Top = 10
        PnlIconNowPlaying.Height = PnlNowPlayCircle.Height - 20
        ' Width is set equal to height, so the icon is square and 10 pixels inset inside the
        ' now-playing panel.
        PnlIconNowPlaying.Width = PnlIconNowPlaying.Height
        LblNowPlay.Height = PnlNowPlayCircle.Height
        LblNowPlay.Top = 0
        LblNowPlay.Left = PnlIconNowPlaying.Right + 5
        LblNowPlay.Width = PnlNowPlayCircle.Width - LblNowPlay.Left - 10

        PanelPreview.Left = PanelTabelLagu.Right + 10
        PanelPreview.Width = Me.Width - PanelPreview.Left - 5
        PanelPreview.Top = PnlNowPlayCircle.Bottom + 5
        PanelPreview.Height = Me.Height - PanelPreview.Top - 5
        PanelInnerPreview.Left = 5
        PanelInnerPreview.Top = 5
        PanelInnerPreview.Width = PanelPreview.Width - 10
        PanelInnerPreview.Height = PanelPreview.Height - 10

        ' The preview bounds are mirrored to FormShading only after both preview panels have their
        ' final sizes.
        FormShading.PanelPreview.Bounds = PanelPreview.Bounds
        FormShading.PanelInnerPreview.Bounds = PanelInnerPreview.Bounds

        PanelTombolPlayList.Height = TinggiBarisLagu
        PanelTombolPlayList.Left = PanelTabelLagu.Right + 5
        PanelTombolPlayList.Width = Me.Width - PanelTombolPlayList.Left - 10
    End Sub

    ''' <summary>
    ''' The YouTube and drive panels follow their flags directly. FormGrid.BtnCloud is changed only
    ''' for one Rsl value; for any other value it keeps whatever visibility it already had.
    ''' </summary>
    Friend Sub OnOffYoutubeDanDrive()
        If YoutubeEnable Then
            PanelBtnYT.Visible = True
        Else
            PanelBtnYT.Visible = False
        End If
        If DriveEnable Then
            PanelBtnDorreza.Visible = True
        Else
            PanelBtnDorreza.Visible = False
        End If
        If Rsl = "Circle Multimedia" Then
            If YoutubeEnable Then
                FormGrid.BtnCloud.Visible = True
            Else
                FormGrid.BtnCloud.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a three-row key panel from the 38 characters in StrTmblKbdKtik: 14 keys in the first
    ''' row, 13 in the second and 11 in the third. Each key is placed 2 pixels to the right of the
    ''' previous key. The panel is placed so that its bottom meets the top of PanelPencarian.
    ''' </summary>
    Friend Sub SetKibodKitik()
        PnlKibodKitik.BringToFront()
        ' Key width is the song table width minus 38, divided across 14 keys. Example: width 738
        ' gives 700/14 = 50, and the panel is then 50*14 + 30 = 730 wide.
        LbrKbdKtk = (PanelTabelLagu.Width - 38) / 14
        ' Rows are 90% of the song row height, or 125% for one Rsl value. Example: TinggiBarisLagu
        ' 60 gives 54, so the panel is 54*3 + 6 = 168 high.
        Dim tinggibarisKeyboardKitik As Integer = TinggiBarisLagu * 90 / 100
        If Rsl = "Circle Multimedia" Then
            tinggibarisKeyboardKitik = TinggiBarisLagu * 125 / 100
        End If
        PnlKibodKitik.Width = (LbrKbdKtk * 14) + 30
        PnlKibodKitik.Left = 5
        PnlKibodKitik.Height = (tinggibarisKeyboardKitik * 3) + 6
        PnlKibodKitik.Top = PanelPencarian.Top - PnlKibodKitik.Height

        ' Font sizes are given in points at 33% of the key row height for normal keys and 22% for
        ' the back key. Example: a 54-pixel row gives 17.82 pt and 11.88 pt.
        Dim FontKbdkitik As New Font(Fontku, tinggibarisKeyboardKitik * 33 / 100, FontStyle.Regular, GraphicsUnit.Point)
        Dim Fontbackspace As New Font(Fontku, tinggibarisKeyboardKitik * 22 / 100, FontStyle.Regular, GraphicsUnit.Point)

        Dim StrTmblKbdKtik As String = "QWERTYUIOP1234ASDFGHJKL←567ZXCVBNM 890"

        ListTblKbdKitik = New List(Of Button)

        For i As Integer = 0 To StrTmblKbdKtik.Length - 1
            Dim Tombol As New Button
            ListTblKbdKitik.Add(Tombol)
            ListTblKbdKitik(i).BackgroundImageLayout = ImageLayout.Stretch
            ListTblKbdKitik(i).FlatStyle = FlatStyle.Flat
            ListTblKbdKitik(i).BackColor = Color.Transparent
            ListTblKbdKitik(i).ForeColor = Color.White
            ListTblKbdKitik(i).TextAlign = ContentAlignment.MiddleCenter
            ListTblKbdKitik(i).TabStop = False
            ListTblKbdKitik(i).Font = FontKbdkitik
            ListTblKbdKitik(i).Width = LbrKbdKtk
            ListTblKbdKitik(i).Height = tinggibarisKeyboardKitik
            ' Keys lose their border and get the image background for every Rsl value except one.
            ' That value keeps the flat default border and has no key image.
            If Rsl <> "Circle Multimedia" Then
                ListTblKbdKitik(i).FlatAppearance.BorderSize = 0
                ListTblKbdKitik(i).BackgroundImage = TombolKibod_Rsc
            End If
            ' Indexing a String yields a Char, so each key shows one character from
            ' StrTmblKbdKtik.
            ListTblKbdKitik(i).Text = StrTmblKbdKtik(i)
            If i < 14 Then
                ListTblKbdKitik(i).Top = 2
                If i = 0 Then
                    ListTblKbdKitik(i).Left = 2
                Else
                    ListTblKbdKitik(i).Left = ListTblKbdKitik(i - 1).Right + 2
                End If
            ElseIf i < 14 + 13 Then
                ListTblKbdKitik(i).Top = tinggibarisKeyboardKitik + 4
                ' Index 23 is the arrow character in the second row. It is widened to two keys
                ' plus one gap and relabelled as the back key with the smaller font.
                If i = (14 + 9) Then
                    ListTblKbdKitik(i).Width = (LbrKbdKtk * 2) + 2
                    If Rsl <> "Circle Multimedia" Then
                        ListTblKbdKitik(i).BackgroundImage = TombolSpasi_Rsc
                    End If
                    ListTblKbdKitik(i).Text = "←BACK"
                    ListTblKbdKitik(i).Font = Fontbackspace
                End If
                If i = 14 Then
                    ListTblKbdKitik(i).Left = 2
                Else
                    ListTblKbdKitik(i).Left = ListTblKbdKitik(i - 1).Right + 2
                End If
            Else
                ListTblKbdKitik(i).Top = (tinggibarisKeyboardKitik * 2) + 6
                ' Index 34 is the space character in the third row, widened to (LbrKbdKtk*4)+8.
                ' Keys after it shift right because each Left follows the previous key's Right.
                If i = (14 + 13 + 7) Then
                    ListTblKbdKitik(i).Width = (LbrKbdKtk * 4) + 8
                    If Rsl <> "Circle Multimedia" Then
                        ListTblKbdKitik(i).BackgroundImage = TombolSpasi_Rsc
                    End If
                End If
                If i = 14 + 13 Then
                    ListTblKbdKitik(i).Left = 2
                Else
                    ListTblKbdKitik(i).Left = ListTblKbdKitik(i - 1).Right + 2
                End If
            End If
            PnlKibodKitik.Controls.Add(ListTblKbdKitik(i))
        Next
        ' The shading panel covers one key cell plus a 2-pixel border, starting at the top-left
        ' key, and is sent behind the buttons.
        PnlShdKbdKtk.BackgroundImage = My.Resources.shading2
        PnlShdKbdKtk.Left = 0
        PnlShdKbdKtk.Top = 0
        PnlShdKbdKtk.Width = LbrKbdKtk + 4
        PnlShdKbdKtk.Height = tinggibarisKeyboardKitik + 4
        PnlShdKbdKtk.Visible = True
        PnlShdKbdKtk.SendToBack()
    End Sub

    ''' <summary>
    ''' Relabels ListTombolKibod from one of three text tables. Kibod123 is tested first, so it wins
    ''' if KibodABCD is also set. Each table needs at least as many entries as there are buttons,
    ''' and the list needs at least 29 buttons because index 28 is written.
    ''' </summary>
    Friend Sub SetKibodChar()
        If Kibod123 Then
            For i As Integer = 0 To ListTombolKibod.Count - 1
                ListTombolKibod(i).Text = Tombol123(i)
            Next
            ' In every mode, index 26 becomes the space key and index 28 labels the key for the
            ' other layout. In 123 mode, index 28 reads "Q..T" and index 18 reads "A..Z".
            ListTombolKibod(26).Text = "SPASI"
            ListTombolKibod(28).Text = "Q..T"
            ListTombolKibod(18).Text = "A..Z"
        ElseIf KibodABCD Then
            For i As Integer = 0 To ListTombolKibod.Count - 1
                ListTombolKibod(i).Text = TombolABCD(i)
            Next
            ListTombolKibod(26).Text = "SPASI"
            ListTombolKibod(28).Text = "123"
        Else
            For i As Integer = 0 To ListTombolKibod.Count - 1
                ListTombolKibod(i).Text = TombolQWERT(i)
            Next
            ListTombolKibod(26).Text = "SPASI"
            ListTombolKibod(28).Text = "123"
        End If
    End Sub

    Friend Sub SelectBarisLagu(ByVal tIdx As Integer)
        ' Indexes out of range are ignored, and picking the current row does nothing.
        ' IndeksTabelLagu must be a valid index in both this form's grid list and FormShading's
        ' grid list.
        If tIdx >= 0 And tIdx < ListGridLagu.Count Then
            If tIdx <> IndeksTabelLagu Then
                ' The old row is restored before IndeksTabelLagu changes: its FormShading
                ' background goes back to the plain grid image and its labels go back to
                ' unselected colours.
                FormShading.ListGridLagu(IndeksTabelLagu).BackgroundImage = TabelGrid_Rsc
                ListGridLagu(IndeksTabelLagu).LabelAtas.ForeColor = Color.White
                If Rsl = "SELVANIX" And NAMA_OUTLET.StartsWith("Valhalla") Then
                    ' For this Rsl and outlet combination, a deselected row gets WhiteSmoke here,
                    ' whereas AturGridTabel gave it Wheat.
                    ListGridLagu(IndeksTabelLagu).LabelBawah.ForeColor = Color.WhiteSmoke
                Else
                    ListGridLagu(IndeksTabelLagu).LabelBawah.ForeColor = Color.Goldenrod
                End If

                IndeksTabelLagu = tIdx
                ' The selection background is drawn on FormShading's grid, not on the grid in this
                ' form.
                FormShading.ListGridLagu(IndeksTabelLagu).BackgroundImage = TabelGridSelect_Rsc
                ' A selected row shows both labels in white.
                ListGridLagu(IndeksTabelLagu).LabelAtas.ForeColor = Color.White
                ListGridLagu(IndeksTabelLagu).LabelBawah.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills each song grid row from TabelLagu row IndeksAwalTabelLagu + i. Grid rows past the end
    ''' of the table are blanked. Example: start 20, 8 grid rows and 25 table rows fill grid rows 0
    ''' to 4 from table rows 20 to 24 and blank grid rows 5 to 7. If an exception occurs, rows
    ''' already filled keep their new values.
    ''' </summary>
    Friend Sub SetIsiGridViewLagu()
        Try
            ' The table needs more than 12 columns because column 12 is read below. With fewer
            ' columns, or with no rows, every grid row is blanked.
            If TabelLagu.Columns.Count > 12 Then
                If TabelLagu.Rows.Count > 0 Then
                    For i As Integer = 0 To ListGridLagu.Count - 1
                        If IndeksAwalTabelLagu + i < TabelLagu.Rows.Count Then
                            ListGridLagu(i).LabelAtas.Text = TabelLagu(IndeksAwalTabelLagu + i)(0).ToString
                            ListGridLagu(i).LabelBawah.Text = TabelLagu(IndeksAwalTabelLagu + i)(1).ToString
                            ListGridLagu(i).Path = TabelLagu(IndeksAwalTabelLagu + i)(4).ToString
                            ListGridLagu(i).Gain = TabelLagu(IndeksAwalTabelLagu + i)(9).ToString
                            ListGridLagu(i).Channel = TabelLagu(IndeksAwalTabelLagu + i)(8).ToString
                            ' AudioTrack is "YT" when column 3 holds "YT". Otherwise it takes
                            ' column 11 when column 12 is "1", and otherwise it is "-1".
                            If TabelLagu(IndeksAwalTabelLagu + i)(3).ToString = "YT" Then
                                ListGridLagu(i).AudioTrack = "YT"
                            ElseIf TabelLagu(IndeksAwalTabelLagu + i)(12).ToString = "1" Then
                                ListGridLagu(i).AudioTrack = TabelLagu(IndeksAwalTabelLagu + i)(11).ToString
                            Else
                                ListGridLagu(i).AudioTrack = "-1"
                            End If
                            ListGridLagu(i).EQ = TabelLagu(IndeksAwalTabelLagu + i)(10).ToString
                        Else
                            ListGridLagu(i).LabelAtas.Text = ""
                            ListGridLagu(i).LabelBawah.Text = ""
                            ListGridLagu(i).Path = ""
                            ListGridLagu(i).Gain = "100"
                            ListGridLagu(i).Channel = "-1"
                            ListGridLagu(i).AudioTrack = "-1"
                            ListGridLagu(i).EQ = "0"
                        End If
                    Next
                Else
                    SetIsiGridViewLaguKosong()
                End If
            Else
                SetIsiGridViewLaguKosong()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every song row. Unlike the blank-row branch above, this sets AudioTrack to "0".
    ''' </summary>
    Sub SetIsiGridViewLaguKosong()
        For i As Integer = 0 To ListGridLagu.Count - 1
            ListGridLagu(i).LabelAtas.Text = ""
            ListGridLagu(i).LabelBawah.Text = ""
            ListGridLagu(i).Path = ""
            ListGridLagu(i).Gain = "100"
            ListGridLagu(i).Channel = "-1"
            ListGridLagu(i).AudioTrack = "0"
            ListGridLagu(i).EQ = "0"
        Next
    End Sub

    ''' <summary>
    ''' Copies the highlighted song row into a new playlist row with columns 0 to 6 in the order
    ''' upper label, lower label, path, gain, channel, audio track and EQ. A path of length 0 or 1
    ''' adds nothing.
    ''' </summary>
    Friend Sub NambahKuPlayList()
        If ListGridLagu(IndeksTabelLagu).Path.Length > 1 Then
            Dim Baris As DataRow
            Baris = TabelPlayList.NewRow
            Baris(0) = ListGridLagu(IndeksTabelLagu).LabelAtas.Text
            Baris(1) = ListGridLagu(IndeksTabelLagu).LabelBawah.Text
            Baris(2) = ListGridLagu(IndeksTabelLagu).Path
            Baris(3) = ListGridLagu(IndeksTabelLagu).Gain
            Baris(4) = ListGridLagu(IndeksTabelLagu).Channel
            Baris(5) = ListGridLagu(IndeksTabelLagu).AudioTrack
            Baris(6) = ListGridLagu(IndeksTabelLagu).EQ
            TabelPlayList.Rows.Add(Baris)
            PLBerubah()
            Dim BarisIdx As Integer
            ' If the playlist fits in the grid, the window starts at 0 and the last grid row,
            ' which is the new row, is selected. Example: 4 rows selects grid row 3. If the rows
            ' from the current start still fit in the window, the grid row after the current
            ' selection is selected.
            If TabelPlayList.Rows.Count > ListGridPlayList.Count Then
                If TabelPlayList.Rows.Count - IndeksAwalTabelPlayList <= JumlahBarisPlaylist Then
                    BarisIdx = IndeksTabelPlayList + 1
                Else
                    ' Otherwise the window jumps so that the last two rows are shown, and grid row
                    ' 1, which is the new row, is selected. Example: 15 rows with a 10-row grid
                    ' starting at 0 give start 13 and select row 14.
                    IndeksAwalTabelPlayList = TabelPlayList.Rows.Count - 2
                    BarisIdx = 1
                End If
            Else
                IndeksAwalTabelPlayList = 0
                BarisIdx = TabelPlayList.Rows.Count - 1
            End If
            SetIsiGridViewPlayList()
            SelectBarisPlayList(BarisIdx)
            ' Each add records the time in WNambahKuPlayList. A timer that is already running is
            ' left as is, so only the timestamp changes.
            WNambahKuPlayList = Now
            If Not TimerNambahKuPlayList.Enabled Then
                TimerNambahKuPlayList.Start()
            End If
        End If
        ' This runs whether or not a row was added.
        If BtnPlay.Text = "PLAYLIST EMPTY" Then
            BtnPlay.Text = "PLAY"
        End If
    End Sub
    ''' <summary>
    ''' Builds the same seven-column playlist row as NambahKuPlayList but puts it first instead of
    ''' appending it. PLBerubah is not called here.
    ''' </summary>
    Friend Sub LangsungPlay()
        If ListGridLagu(IndeksTabelLagu).Path.Length > 1 Then
            Dim Baris As DataRow
            Baris = TabelPlayList.NewRow
            Baris(0) = ListGridLagu(IndeksTabelLagu).LabelAtas.Text
            Baris(1) = ListGridLagu(IndeksTabelLagu).LabelBawah.Text
            Baris(2) = ListGridLagu(IndeksTabelLagu).Path
            Baris(3) = ListGridLagu(IndeksTabelLagu).Gain
            Baris(4) = ListGridLagu(IndeksTabelLagu).Channel
            Baris(5) = ListGridLagu(IndeksTabelLagu).AudioTrack
            Baris(6) = ListGridLagu(IndeksTabelLagu).EQ
            ' The song goes in at the head of the playlist before FmMusikLTC.NextVideo is called.
            ' The playlist grid is not refreshed here.
            TabelPlayList.Rows.InsertAt(Baris, 0)
            FmMusikLTC.NextVideo()
        End If
    End Sub

    Friend Sub SetIsiGridViewPlayList()
        ' A negative window start is clamped to 0 before any row is read.
        If IndeksAwalTabelPlayList < 0 Then
            IndeksAwalTabelPlayList = 0
        End If
        If TabelPlayList.Rows.Count > 0 Then
            For i As Integer = 0 To ListGridPlayList.Count - 1
                ' Uses the same window logic as the song grid. Playlist columns 0 to 6 map in
                ' order to the row fields.
                If IndeksAwalTabelPlayList + i < TabelPlayList.Rows.Count Then
                    ListGridPlayList(i).LabelAtas.Text = TabelPlayList(IndeksAwalTabelPlayList + i)(0).ToString
                    ListGridPlayList(i).LabelBawah.Text = TabelPlayList(IndeksAwalTabelPlayList + i)(1).ToString
                    ListGridPlayList(i).Path = TabelPlayList(IndeksAwalTabelPlayList + i)(2).ToString
                    ListGridPlayList(i).Gain = TabelPlayList(IndeksAwalTabelPlayList + i)(3).ToString
                    ListGridPlayList(i).Channel = TabelPlayList(IndeksAwalTabelPlayList + i)(4).ToString
                    ListGridPlayList(i).AudioTrack = TabelPlayList(IndeksAwalTabelPlayList + i)(5).ToString
                    ListGridPlayList(i).EQ = TabelPlayList(IndeksAwalTabelPlayList + i)(6).ToString
                Else
                    ListGridPlayList(i).LabelAtas.Text = ""
                    ListGridPlayList(i).LabelBawah.Text = ""
                    ListGridPlayList(i).Path = ""
                    ListGridPlayList(i).Gain = "100"
                    ListGridPlayList(i).Channel = "-1"
                    ListGridPlayList(i).AudioTrack = "-1"
                    ListGridPlayList(i).EQ = "0"
                End If
            Next
        Else
            ' With an empty playlist, the rows are blanked, both indexes are reset to 0 and row 0
            ' is selected.
            SetIsiGridViewPlayListKosong()
            IndeksAwalTabelPlayList = 0
            IndeksTabelPlayList = 0
            SelectBarisPlayList(0)
        End If
        ' The header shows the total row count, for example "⁞ PLAYLIST : [3]" for three rows.
        LabelPlaylist.Text = "⁞ PLAYLIST : [" & TabelPlayList.Rows.Count & "]"
    End Sub
    ''' <summary>
    ''' Blanks every playlist row with the same defaults as the blank-row branch of
    ''' SetIsiGridViewPlayList. FormShading.ListGridPlayList needs at least as many entries as
    ''' ListGridPlayList.
    ''' </summary>
    Sub SetIsiGridViewPlayListKosong()
        For i As Integer = 0 To ListGridPlayList.Count - 1
            ListGridPlayList(i).LabelAtas.Text = ""
            ListGridPlayList(i).LabelBawah.Text = ""
            ListGridPlayList(i).Path = ""
            ListGridPlayList(i).Gain = "100"
            ListGridPlayList(i).Channel = "-1"
            ListGridPlayList(i).AudioTrack = "-1"
            ListGridPlayList(i).EQ = "0"
            ' This also clears the selection background on FormShading's playlist rows.
            FormShading.ListGridPlayList(i).BackgroundImage = TabelGrid_Rsc
        Next
    End Sub

End Class
