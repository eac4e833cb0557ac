' Shows a ten-row, paged song list over the classic-mode window and lets the user queue songs or
' reorder the queue. Load sizes the header and builds a queue-plus-history table; TimerNongol then
' fades the form in and, once it is opaque, calls GenList to create the row controls and
' FilterLagu to fill the result table. The data source is picked from other forms' state: the
' artist form, the playlist home option, the word-count form, or FmOkeNegara._idx together with
' the FmOkeIndeks letter and language. SetIsi copies one page of that source into DtDaftar10, and
' CheckDiPL paints the labels; the paging methods move IndeksAwal and call SetIsi again. GenList
' must run before FilterLagu or any paging, because SetIsi writes to the labels and to DtDaftar10
' that GenList creates.
Imports System.IO

Public Class FmOke86Lv1

    ''' <summary>
    ''' Result of the last catalogue query in artist, letter, top or new-songs mode. It starts as an
    ''' empty schema copy, and a query that matches nothing leaves its previous content in place.
    ''' </summary>
    Private dtTemp As DataTable
    ''' <summary>
    ''' Result of the word-count query, read instead of dtTemp while FmOkeJlhHuruf is visible.
    ''' </summary>
    Private dtTempJlh As DataTable
    ''' <summary>
    ''' Per-row controls created by GenList, each indexed 0 to 9, so index i in every list belongs
    ''' to the same screen row and to row i of DtDaftar10.
    ''' </summary>
    Private listPnlLagu As List(Of Panel)
    Private listPnlNomor As List(Of Panel)
    Private listLblNomor As List(Of Label)
    Private listLblJudul As List(Of Label)
    Private listLblPenyanyi As List(Of Label)
    ''' <summary>
    ''' Rows of the page now shown, at most ten; row i feeds the labels at index i and is what
    ''' PilihLagu acts on when row i is chosen.
    ''' </summary>
    Private DtDaftar10 As DataTable

    Friend FilterWild As String = "A"
    ''' <summary>
    ''' Zero-based page number; the first row shown is source row IndeksAwal * 10.
    ''' </summary>
    Private IndeksAwal As Integer = 0
    ''' <summary>
    ''' Selects what PrioritasPlayList does: move the row to the front of the queue when True,
    ''' delete it when False.
    ''' </summary>
    Private PrioritasPL As Boolean = True
    ''' <summary>
    ''' Queue rows followed by history rows, the source shown in playlist mode; RegenPl rebuilds it
    ''' after the queue changes.
    ''' </summary>
    Private TabelPLWithHistory As DataTable

    Private Sub FmOke86Lv1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts fully transparent; TimerNongol raises the opacity and only then builds
        ' and fills the list.
        Me.Opacity = 0
        Me.Bounds = FmOke86ClassicMode.Bounds

        ' A missing or unreadable image is skipped silently, so the page still opens with the
        ' default background.
        Dim PathBg As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_daftar_lagu.png"
        If IO.File.Exists(PathBg) Then
            Try
                Me.BackgroundImage = System.Drawing.Image.FromFile(PathBg)
            Catch
            End Try
        End If

        BtnBack.Top = 1
        BtnBack.Left = 5
        ' Header sizes scale with the form: a 720-pixel-high form gives a back button 65 pixels
        ' high (9%, rounded) and 81 wide (125% of that).
        BtnBack.Height = CInt(Me.Height * 9 / 100)
        BtnBack.Width = BtnBack.Height * 125 / 100
        PanelJudulMenu.Left = BtnBack.Right + 5
        PanelJudulMenu.Top = 1
        PanelJudulMenu.Height = BtnBack.Height
        PanelJudulMenu.Width = Me.Width - PanelJudulMenu.Left - 2
        ' Fonts are set in pixels as fractions of the header height so text scales with the
        ' screen; if a font cannot be created, the designer font stays.
        Try
            Dim font1 As New Font(Fontku, PanelJudulMenu.Height * 25 / 100, FontStyle.Regular, GraphicsUnit.Pixel)
            LabelHalaman.Font = font1
            Dim font2 As New Font(Fontku, PanelJudulMenu.Height * 70 / 100, FontStyle.Regular, GraphicsUnit.Pixel)
            LblJudul.Font = font2
        Catch
        End Try
        ' The header text follows the same branch order FilterLagu uses: artist form first, then
        ' playlist, then FmOkeNegara._idx.
        If FmOkeNamaArtis.Visible Then
            LblJudul.Text = "ARTIST → " & FmOkeNamaArtis.Negara.ToUpper & " → " & FmOkeNamaArtis.TagArtis
        ElseIf FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            PrioritasPL = True
            LblJudul.Text = "PLAYLIST"
        ElseIf FmOkeNegara._idx = 1 Or FmOkeNegara._idx = 2 Then
            If FmOkeJlhHuruf.Visible Then
                If FmOkeNegara._idx = 1 Then
                    ' A word-count filter of 0 stands for the "more than nine words" group,
                    ' matching the "> '09'" query in FilterLagu.
                    If FmOkeJlhHuruf.JumlahFilterHuruf = 0 Then
                        LblJudul.Text = "ARTIST → " & FmOkeIndeks.Negara.ToUpper & " → LEBIH DARI 9 KATA"
                    Else
                        LblJudul.Text = "ARTIST → " & FmOkeIndeks.Negara.ToUpper & " → " & FmOkeJlhHuruf.JumlahFilterHuruf.ToString & " KATA"
                    End If
                ElseIf FmOkeNegara._idx = 2 Then
                    If FmOkeJlhHuruf.JumlahFilterHuruf = 0 Then
                        LblJudul.Text = "TITLE → " & FmOkeIndeks.Negara.ToUpper & " → LEBIH DARI 9 KATA"
                    Else
                        LblJudul.Text = "TITLE → " & FmOkeIndeks.Negara.ToUpper & " → " & FmOkeJlhHuruf.JumlahFilterHuruf.ToString & " KATA"
                    End If
                Else
                    LblJudul.Text = ""
                End If
            Else
                If FmOkeNegara._idx = 1 Then
                    LblJudul.Text = "ARTIST → " & FmOkeIndeks.Negara.ToUpper
                ElseIf FmOkeNegara._idx = 2 Then
                    LblJudul.Text = "TITLE → " & FmOkeIndeks.Negara.ToUpper
                Else
                    LblJudul.Text = ""
                End If
                ' Maps the letter index to a letter: IndeksAwalHuruf 11 gives A, 13 gives C and 36
                ' gives Z; any value outside 11 to 36 falls into the digits group. FilterLagu uses
                ' the same mapping.
                Dim idx = FmOkeIndeks.IndeksAwalHuruf - 10
                Dim sarr = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                idx = idx - 1
                Dim ssekarang As String = " "
                If idx >= 0 And idx < sarr.Length Then
                    ssekarang = sarr(idx)
                    LblJudul.Text &= " → " & ssekarang & "..."
                Else
                    LblJudul.Text &= " → 0-9..."
                End If
            End If
        ElseIf FmOkeNegara._idx = 3 Then
            LblJudul.Text = "TOP 100 → " & FmOkeIndeks.Negara.ToUpper
        ElseIf FmOkeNegara._idx = 4 Then
            LblJudul.Text = "NEW SONGS → " & FmOkeIndeks.Negara.ToUpper
        End If

        BtnUp.Height = PanelJudulMenu.Height - 4
        BtnUp.Top = 2
        BtnUp.Left = PanelJudulMenu.Width - BtnUp.Width - 2
        ' The down button copies the up button's size and sits just left of it; the page label
        ' sits left of the down button, and the title fills what remains.
        Dim rect As New Rectangle(BtnUp.Bounds.X, BtnUp.Bounds.Y, BtnUp.Bounds.Width, BtnUp.Bounds.Height)
        BtnDn.Bounds = rect
        BtnDn.Left = BtnUp.Left - BtnDn.Width - 2
        BtnUp.Font = LblJudul.Font
        BtnDn.Font = LblJudul.Font
        LabelHalaman.Top = 2
        LabelHalaman.Height = PanelJudulMenu.Height - 4
        LabelHalaman.Left = BtnDn.Left - LabelHalaman.Width - 2

        LblJudul.Left = 2
        LblJudul.Top = 2
        LblJudul.Height = PanelJudulMenu.Height - 4
        LblJudul.Width = LabelHalaman.Left - LblJudul.Left - 2

        DGVDaftarLagu.Left = 10
        DGVDaftarLagu.Top = PanelJudulMenu.Bottom + 10
        DGVDaftarLagu.Width = Me.Width - 20
        DGVDaftarLagu.Height = Me.Height - DGVDaftarLagu.Top - 10

        PanelListLagu.Left = 10
        PanelListLagu.Top = PanelJudulMenu.Bottom + 100
        PanelListLagu.Width = Me.Width - 20
        PanelListLagu.Height = Me.Height - PanelListLagu.Top - 5
        ' Empty tables with the catalogue and word-count schemas, so SetIsi has a valid table to
        ' count even when no query matches.
        dtTemp = New DataTable
        dtTemp = TabelJaldaLia.Clone
        dtTempJlh = New DataTable
        dtTempJlh = TabelJlhHuruf.Clone

        ' Queue and history merged into one table with the queue rows first, which is why the
        ' first row of page 1 can be labelled "Priority" in CheckDiPL.
        TabelPLWithHistory = New DataTable
        TabelPLWithHistory = TabelPlayList.Copy
        TabelPLWithHistory.Merge(TabelHistoryPlayList)
        ' The fade-in ticks end by calling GenList and then FilterLagu.
        TimerNongol.Start()
    End Sub

    ''' <summary>
    ''' Creates the ten row controls, positions them from PanelListLagu's size and wires their
    ''' clicks to PilihLagu through the row index. The rows are added to the form itself, not to
    ''' PanelListLagu, so their Top includes the header offset held in test.
    ''' </summary>
    Private Sub GenList()

        ' Vertical start of row 0: the header bottom plus 1.4% of the form height.
        Dim test As Integer = PanelJudulMenu.Bottom + CInt(Me.Height * 14 / 1000)

        listPnlNomor = New List(Of Panel)
        listPnlLagu = New List(Of Panel)

        listLblNomor = New List(Of Label)
        listLblJudul = New List(Of Label)
        listLblPenyanyi = New List(Of Label)

        Dim PathBgBrs As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bgnomer.png"
        For i = 0 To 9
            listPnlNomor.Add(New Panel)
            listPnlNomor(i).Height = CInt(PanelListLagu.Height * 10 / 100)
            ' Each row is 10% of the panel height tall, with a 1% gap above it: with a 500-pixel
            ' panel, row 0 starts at test+5, row 1 at test+60 and row 9 at test+545.
            listPnlNomor(i).Top = i * listPnlNomor(i).Height + CInt(PanelListLagu.Height * 1 / 100) * (i + 1) + test
            listPnlNomor(i).Width = listPnlNomor(i).Height
            listPnlNomor(i).Left = 0
            listPnlNomor(i).BackColor = Color.Transparent
            listPnlNomor(i).BackgroundImageLayout = ImageLayout.Stretch
            If IO.File.Exists(PathBgBrs) Then
                Try
                    listPnlNomor(i).BackgroundImage = System.Drawing.Image.FromFile(PathBgBrs)
                Catch
                End Try
            End If
            ' The number squares and their labels are built but kept hidden; only the song panels
            ' show.
            listPnlNomor(i).Visible = False
            listLblNomor.Add(New Label)
            listLblNomor(i).Text = (i).ToString
            listLblNomor(i).AutoSize = True
            Try
                Dim font1 As New Font(Fontku, listPnlNomor(i).Height * 70 / 100, Me.Font.Style, GraphicsUnit.Pixel)
                listLblNomor(i).Font = font1
            Catch
            End Try
            listLblNomor(i).BackColor = Color.Transparent
            listLblNomor(i).ForeColor = Color.Black
            listPnlNomor(i).Controls.Add(listLblNomor(i))
            listLblNomor(i).Top = (listPnlNomor(i).Height - listLblNomor(i).Height) / 2
            listLblNomor(i).Left = (listPnlNomor(i).Width - listLblNomor(i).Width) / 2
            listLblNomor(i).Visible = False
            listPnlLagu.Add(New Panel)
            listPnlLagu(i).BorderStyle = BorderStyle.None
            listPnlLagu(i).BackColor = Color.Transparent
            ' The song panel starts 3% of the form width right of the number square and ends 20
            ' pixels before the panel's right edge; at 9% of the panel height it is slightly
            ' shorter than the row spacing.
            listPnlLagu(i).Left = listPnlNomor(i).Right + CInt(Me.Width * 3 / 100)
            listPnlLagu(i).Width = PanelListLagu.Width - listPnlLagu(i).Left - 20
            listPnlLagu(i).Height = CInt(PanelListLagu.Height * 9 / 100)
            listPnlLagu(i).Top = listPnlNomor(i).Top
            listPnlLagu(i).BackgroundImageLayout = ImageLayout.Stretch
            Dim PathBg As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\BGList1.png"
            If IO.File.Exists(PathBg) Then
                Try
                    listPnlLagu(i).BackgroundImage = System.Drawing.Image.FromFile(PathBg)
                Catch
                End Try
            End If

            listLblPenyanyi.Add(New Label)
            listLblPenyanyi(i).AutoSize = False
            listLblPenyanyi(i).Height = listPnlLagu(i).Height
            listLblPenyanyi(i).Width = CInt(listPnlLagu(i).Width * 35 / 100)
            listLblPenyanyi(i).Top = 0
            listLblPenyanyi(i).ForeColor = Color.Black
            listLblPenyanyi(i).AutoEllipsis = True

            listLblJudul.Add(New Label)
            listLblJudul(i).AutoSize = False
            listLblJudul(i).Height = listPnlLagu(i).Height
            listLblJudul(i).Width = CInt(listPnlLagu(i).Width * 65 / 100)
            listLblJudul(i).Top = 0
            listLblJudul(i).ForeColor = Color.Black
            listLblJudul(i).AutoEllipsis = True

            ' Artist mode puts the 35% artist column first; other modes put the 65% title column
            ' first.
            If FmOkeNegara._idx = 1 Then
                listLblPenyanyi(i).Left = 0
                listLblJudul(i).Left = listLblPenyanyi(i).Right
            Else
                listLblJudul(i).Left = 0
                listLblPenyanyi(i).Left = listLblJudul(i).Right
            End If

            ' In playlist mode the title column holds "title - artist" and the second column holds
            ' CheckDiPL's status text, so both widths come from the panel width instead of the row
            ' width.
            If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
                listLblJudul(i).Left = 25
                listLblJudul(i).Width = CInt(PanelListLagu.Width * 70 / 100)
                listLblPenyanyi(i).Width = CInt(PanelListLagu.Width * 29 / 100)
                listLblPenyanyi(i).Left = listLblJudul(i).Right
            End If

            Try
                Dim font2 As New Font(Fontku, listPnlNomor(i).Height * 70 / 100, FontStyle.Italic, GraphicsUnit.Pixel)
                listLblJudul(i).Font = font2
                ' These placeholder texts are temporary; SetIsi clears all ten labels before
                ' filling them.
                listLblJudul(i).Text = "Judul " & (i + 1)
            Catch
            End Try
            Try
                Dim font1 As New Font(Fontku, listPnlNomor(i).Height * 70 / 100, Me.Font.Style, GraphicsUnit.Pixel)
                listLblPenyanyi(i).Font = font1
                listLblPenyanyi(i).Text = "Artist " & (i + 1)
            Catch
            End Try
            ' Each handler finds its row with IndexOf on the matching list, so the lists must hold
            ' the labels in row order.
            AddHandler listLblNomor(i).MouseClick, AddressOf Me.DiKlikNomor
            AddHandler listLblJudul(i).MouseClick, AddressOf Me.DiKlikJudul
            AddHandler listLblPenyanyi(i).MouseClick, AddressOf Me.DiKlikPenyayi
            listPnlLagu(i).Controls.Add(listLblPenyanyi(i))
            listPnlLagu(i).Controls.Add(listLblJudul(i))
            Me.Controls.Add(listPnlNomor(i))
            Me.Controls.Add(listPnlLagu(i))
        Next

        ' For one artist's song list, the artist column is hidden and the title spans the whole
        ' row.
        If FmOkeNamaArtis.Visible Then
            For i = 0 To 9
                listLblPenyanyi(i).Visible = False
                listLblJudul(i).Left = 20
                listLblJudul(i).Width = listPnlLagu(i).Width - 20
            Next
        End If


        IndeksAwal = 0


        ' Empty page table with the word-count table's schema; SetIsi adds rows from the other
        ' sources as value arrays, so those tables need compatible columns.
        DtDaftar10 = New DataTable
        DtDaftar10 = TabelJlhHuruf.Clone

    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the result table for the current mode and always returns to page 1 before SetIsi
    ''' redraws. In playlist mode no query runs, and SetIsi reads TabelPLWithHistory directly.
    ''' </summary>
    Private Sub FilterLagu()

        IndeksAwal = 0

        If FmOkeNamaArtis.Visible Then
            Dim dr() As DataRow
            If FmOkeNamaArtis.Negara.Equals("Indonesia") Then
                ' The artist name goes through SafeFilter before it is placed inside the quoted
                ' LIKE pattern; the language clause accepts several spellings for each group.
                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & SafeFilter(FmOkeNamaArtis.NamaArtis) & "' AND Bahasa LIKE 'Indonesia'", "Judul ASC")
            ElseIf FmOkeNamaArtis.Negara.Equals("Inggris") Then
                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & SafeFilter(FmOkeNamaArtis.NamaArtis) & "' AND (Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "Judul ASC")
            ElseIf FmOkeNamaArtis.Negara.Equals("Mandarin") Then
                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & SafeFilter(FmOkeNamaArtis.NamaArtis) & "' AND (Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'China' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Oriental')", "Judul ASC")
            Else
                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & SafeFilter(FmOkeNamaArtis.NamaArtis) & "'", "Judul ASC")
            End If

            ' CopyToDataTable throws on an empty row set, hence the guard; when nothing matches,
            ' dtTemp keeps its earlier rows.
            If dr.Length > 0 Then
                dtTemp = dr.CopyToDataTable
            End If
        ElseIf Not FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            Dim dr() As DataRow
            If FmOkeNegara._idx = 1 Or FmOkeNegara._idx = 2 Then

                If FmOkeJlhHuruf.Visible Then
                    If FmOkeNegara._idx = 1 Then
                        If FmOkeJlhHuruf.JumlahFilterHuruf = 0 Then
                            ' Word counts are zero-padded two-digit text, so text comparison
                            ' works: 0 selects counts above "09", such as "10" or "12", and 5
                            ' selects exactly "05".
                            dr = TabelJlhHuruf.Select("JlhPenyanyi > '09'", "Penyanyi ASC")
                        Else
                            dr = TabelJlhHuruf.Select("JlhPenyanyi LIKE '" & FmOkeJlhHuruf.JumlahFilterHuruf.ToString("00") & "'", "Penyanyi ASC")
                        End If
                    Else
                        If FmOkeJlhHuruf.JumlahFilterHuruf = 0 Then
                            dr = TabelJlhHuruf.Select("JlhJudul > '09'", "Judul ASC")
                        Else
                            dr = TabelJlhHuruf.Select("JlhJudul LIKE '" & FmOkeJlhHuruf.JumlahFilterHuruf.ToString("00") & "'", "Judul ASC")
                        End If
                    End If

                    If dr.Length > 0 Then
                        dtTempJlh = dr.CopyToDataTable
                    End If

                Else
                    ' Same letter mapping as in Load: a letter selects names or titles starting
                    ' with it, and anything else selects those starting with a digit.
                    Dim idx = FmOkeIndeks.IndeksAwalHuruf - 10
                    Dim sarr = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                    idx = idx - 1
                    Dim ssekarang As String = " "
                    If idx >= 0 And idx < sarr.Length Then
                        ssekarang = sarr(idx)
                        If FmOkeNegara._idx = 1 Then

                            If FmOkeIndeks.Negara.Equals("Indonesia") Then
                                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & ssekarang & "%' AND Bahasa LIKE 'Indonesia'", "Penyanyi ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & ssekarang & "%' AND (Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "Penyanyi ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & ssekarang & "%' AND (Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton')", "Penyanyi ASC")
                            Else
                                ' Languages outside the three named groups are found by excluding
                                ' the Indonesian, English-group and Mandarin names.
                                dr = TabelJaldaLia.Select("Penyanyi LIKE '" & ssekarang & "%' AND Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin'", "Penyanyi ASC")
                            End If
                            If dr.Length > 0 Then
                                dtTemp = dr.CopyToDataTable
                            End If
                        ElseIf FmOkeNegara._idx = 2 Then
                            If FmOkeIndeks.Negara.Equals("Indonesia") Then
                                dr = TabelJaldaLia.Select("Judul LIKE '" & ssekarang & "%' AND Bahasa LIKE 'Indonesia'", "Judul ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                                dr = TabelJaldaLia.Select("Judul LIKE '" & ssekarang & "%' AND (Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "Judul ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                                dr = TabelJaldaLia.Select("Judul LIKE '" & ssekarang & "%' AND (Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton')", "Judul ASC")
                            Else
                                dr = TabelJaldaLia.Select("Judul LIKE '" & ssekarang & "%' AND Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin'", "Judul ASC")
                            End If
                            If dr.Length > 0 Then
                                dtTemp = dr.CopyToDataTable
                            End If
                        End If
                    Else
                        If FmOkeNegara._idx = 1 Then
                            ' Builds "(Penyanyi LIKE '0%' OR ... OR Penyanyi LIKE '9%') " so the
                            ' digit group covers names that begin with any of the ten digits.
                            Dim text As String = "("
                            For i = 0 To 8
                                text &= "Penyanyi LIKE '" & i.ToString & "%' OR "
                            Next

                            text &= "Penyanyi LIKE '9%') "
                            If FmOkeIndeks.Negara.Equals("Indonesia") Then
                                dr = TabelJaldaLia.Select(text & "AND Bahasa LIKE 'Indonesia'", "Penyanyi ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                                dr = TabelJaldaLia.Select(text & "AND (Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "Penyanyi ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                                dr = TabelJaldaLia.Select(text & "AND (Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton')", "Penyanyi ASC")
                            Else
                                dr = TabelJaldaLia.Select(text & "AND Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin'", "Penyanyi ASC")
                            End If

                            If dr.Length > 0 Then
                                dtTemp = dr.CopyToDataTable
                            End If
                        ElseIf FmOkeNegara._idx = 2 Then
                            Dim text As String = "("
                            For i = 0 To 8
                                text &= "Judul LIKE '" & i.ToString & "%' OR "
                            Next

                            text &= "Judul LIKE '9%') "
                            If FmOkeIndeks.Negara.Equals("Indonesia") Then
                                dr = TabelJaldaLia.Select(text & "AND Bahasa LIKE 'Indonesia'", "Judul ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                                dr = TabelJaldaLia.Select(text & "AND (Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "Judul ASC")
                            ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                                dr = TabelJaldaLia.Select(text & "AND (Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton')", "Judul ASC")
                            Else
                                dr = TabelJaldaLia.Select(text & "AND Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin'", "Judul ASC")
                            End If
                            If dr.Length > 0 Then
                                dtTemp = dr.CopyToDataTable
                            End If
                        End If
                    End If
                End If
            ElseIf FmOkeNegara._idx = 3 Then
                If FmOkeIndeks.Negara.Equals("Indonesia") Then
                    ' Top list: rows of the language sorted by FavCount, highest first, cut to
                    ' 100.
                    dr = TabelJaldaLia.Select("Bahasa LIKE 'Indonesia'", "FavCount Desc")
                ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                    dr = TabelJaldaLia.Select("(Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western')", "FavCount Desc")
                ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                    dr = TabelJaldaLia.Select("(Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton')", "FavCount Desc")
                Else
                    dr = TabelJaldaLia.Select("Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin'", "FavCount Desc")
                End If

                If dr.Length > 0 Then
                    dtTemp = dr.Take(100).CopyToDataTable
                End If

            ElseIf FmOkeNegara._idx = 4 Then
                ' New songs: rows updated in the last 123 months, newest first, up to 300; the
                ' sortable date format keeps text order the same as time order.
                Dim TglUpdate As String = Now.AddMonths(-123).ToString("yyyy-MM-dd HH:mm:ss")
                If FmOkeIndeks.Negara.Equals("Indonesia") Then
                    dr = TabelJaldaLia.Select("Bahasa LIKE 'Indonesia' AND TglUpdate >'" & TglUpdate & "'", "TglUpdate Desc")
                ElseIf FmOkeIndeks.Negara.Equals("Inggris") Then
                    dr = TabelJaldaLia.Select("(Bahasa LIKE 'Inggris' OR Bahasa LIKE 'English' OR Bahasa LIKE 'Barat' OR Bahasa LIKE 'Western') AND TglUpdate >'" & TglUpdate & "'", "TglUpdate Desc")
                ElseIf FmOkeIndeks.Negara.Equals("Mandarin") Then
                    dr = TabelJaldaLia.Select("(Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton') AND TglUpdate >'" & TglUpdate & "'", "TglUpdate Desc")
                Else
                    dr = TabelJaldaLia.Select("Bahasa NOT LIKE 'Inggris' AND Bahasa NOT LIKE 'English' AND Bahasa NOT LIKE 'Barat' AND Bahasa NOT LIKE 'Western' AND Bahasa NOT LIKE 'Indonesia' AND Bahasa NOT LIKE 'Mandarin' AND TglUpdate >'" & TglUpdate & "'", "TglUpdate Desc")
                End If

                If dr.Length > 0 Then
                    dtTemp = dr.Take(300).CopyToDataTable
                End If
            Else
                ' Any other FmOkeNegara._idx lists the whole catalogue by artist, capped at 1000
                ' rows.
                dr = TabelJaldaLia.Select("Penyanyi LIKE '%'", "Penyanyi ASC")
                If dr.Length > 0 Then
                    dtTemp = dr.Take(1000).CopyToDataTable
                End If
            End If

        End If

        SetIsi()
    End Sub

    ''' <summary>
    ''' Clears the page and all labels, copies rows IndeksAwal*10 to IndeksAwal*10+9 from the
    ''' current mode's source into DtDaftar10, and shows "current/total" pages. Sources are checked
    ''' in this order: artist form, playlist, word-count form, then dtTemp, matching FilterLagu and
    ''' the paging methods.
    ''' </summary>
    Private Sub SetIsi()
        DtDaftar10.Rows.Clear()
        For i = 0 To 9
            listLblJudul(i).Text = ""
            listLblPenyanyi(i).Text = ""
        Next
        Dim MaxPage = 0
        ' The label reads 0/0 when the page start lies past the end of the source, which includes
        ' an empty source.
        LabelHalaman.Text = "PAGE" & Environment.NewLine & (0).ToString & "/" & (MaxPage).ToString
        If FmOkeNamaArtis.Visible Then
            If (IndeksAwal * 10) < dtTemp.Rows.Count Then
                For i = 0 To 9
                    If (i + (IndeksAwal * 10)) < dtTemp.Rows.Count Then
                        DtDaftar10.Rows.Add(dtTemp(i + (IndeksAwal * 10)).ItemArray)
                    End If
                Next

                ' Page counts round up: 23 rows give 3 pages, and page index 2 shows rows 20 to 22
                ' as "3/3".
                MaxPage = Math.Ceiling(dtTemp.Rows.Count / 10)
                CheckDiPL()
                LabelHalaman.Text = "PAGE" & Environment.NewLine & (IndeksAwal + 1).ToString & "/" & (MaxPage).ToString
            End If
        Else
            If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
                If (IndeksAwal * 10) < TabelPLWithHistory.Rows.Count Then
                    For i = 0 To 9
                        If (i + (IndeksAwal * 10)) < TabelPLWithHistory.Rows.Count Then
                            DtDaftar10.Rows.Add(TabelPLWithHistory(i + (IndeksAwal * 10)).ItemArray)
                        End If
                    Next

                    MaxPage = Math.Ceiling(TabelPLWithHistory.Rows.Count / 10)
                    CheckDiPL()
                    LabelHalaman.Text = "PAGE" & Environment.NewLine & (IndeksAwal + 1).ToString & "/" & (MaxPage).ToString
                End If


            ElseIf FmOkeJlhHuruf.Visible Then
                If (IndeksAwal * 10) < dtTempJlh.Rows.Count Then
                    For i = 0 To 9
                        If (i + (IndeksAwal * 10)) < dtTempJlh.Rows.Count Then
                            DtDaftar10.Rows.Add(dtTempJlh(i + (IndeksAwal * 10)).ItemArray)
                        End If
                    Next

                    MaxPage = Math.Ceiling(dtTempJlh.Rows.Count / 10)
                    CheckDiPL()
                    LabelHalaman.Text = "PAGE" & Environment.NewLine & (IndeksAwal + 1).ToString & "/" & (MaxPage).ToString
                End If

            Else
                If (IndeksAwal * 10) < dtTemp.Rows.Count Then
                    For i = 0 To 9
                        If (i + (IndeksAwal * 10)) < dtTemp.Rows.Count Then
                            DtDaftar10.Rows.Add(dtTemp(i + (IndeksAwal * 10)).ItemArray)
                        End If
                    Next

                    MaxPage = Math.Ceiling(dtTemp.Rows.Count / 10)
                    CheckDiPL()
                    LabelHalaman.Text = "PAGE" & Environment.NewLine & (IndeksAwal + 1).ToString & "/" & (MaxPage).ToString
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the page rows into the labels and colours them by queue membership; the file path is
    ''' what links a row to the queue.
    ''' </summary>
    Private Sub CheckDiPL()
        If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            For i = 0 To 9
                If i < DtDaftar10.Rows.Count Then
                    ' In playlist mode, a row whose path (column 2) is still queued is waiting;
                    ' otherwise it came from history and is either the song now playing or one
                    ' already played.
                    Dim dr() As DataRow = TabelPlayList.Select("Path LIKE '" & SafeFilter(DtDaftar10(i).Item(2).ToString) & "'")
                    If dr.Length > 0 Then
                        listLblJudul(i).Text = DtDaftar10(i).Item(0).ToString & " - " & DtDaftar10(i).Item(1).ToString
                        listLblPenyanyi(i).Text = "Stand By"
                        listLblJudul(i).ForeColor = Color.Black
                        listLblPenyanyi(i).ForeColor = Color.Black
                    Else
                        listLblJudul(i).Text = DtDaftar10(i).Item(0).ToString & " - " & DtDaftar10(i).Item(1).ToString
                        ' Case-insensitive comparison with the path FmMusikLTC reports as
                        ' currently playing.
                        If DtDaftar10(i).Item(2).ToString.ToUpper.Equals(FmMusikLTC.PathPlay.ToUpper) Then
                            listLblPenyanyi(i).Text = "Playing..."

                            listLblJudul(i).ForeColor = Color.Blue
                            listLblPenyanyi(i).ForeColor = Color.Blue
                        Else
                            listLblPenyanyi(i).Text = "Played"
                            listLblJudul(i).ForeColor = Color.Brown
                            listLblPenyanyi(i).ForeColor = Color.Brown
                        End If
                    End If
                End If
            Next
            ' Only the first row of the first page can be the next song, so its "Stand By" becomes
            ' "Priority".
            If IndeksAwal = 0 Then
                If listLblPenyanyi(0).Text.Equals("Stand By") Then
                    listLblPenyanyi(0).Text = "Priority"
                End If
            End If
        Else
            For i = 0 To 9
                If i < DtDaftar10.Rows.Count Then
                    listLblJudul(i).Text = DtDaftar10(i).Item(0).ToString
                    listLblPenyanyi(i).Text = DtDaftar10(i).Item(1).ToString

                    ' Catalogue rows keep the path in column 4, which PilihLagu copies to queue
                    ' column 2; a match paints the row BlueViolet to show it is already queued.
                    Dim dra() As DataRow = TabelPlayList.Select("Path LIKE '" & SafeFilter(DtDaftar10(i).Item(4).ToString) & "'")
                    If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
                        dra = TabelPlayList.Select("Path LIKE '" & SafeFilter(DtDaftar10(i).Item(2).ToString) & "'")
                    End If

                    If dra.Length > 0 Then
                        listLblJudul(i).ForeColor = Color.BlueViolet
                        listLblPenyanyi(i).ForeColor = Color.BlueViolet
                    Else
                        listLblJudul(i).ForeColor = Color.Black
                        listLblPenyanyi(i).ForeColor = Color.Black
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Moves one page forward only if that page starts inside the source: with 20 rows, page 0 to 1
    ''' succeeds (10 &lt; 20) and page 1 to 2 is refused (20 is not &lt; 20).
    ''' </summary>
    Private Sub PgDn()

        If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            If ((IndeksAwal + 1) * 10) < TabelPLWithHistory.Rows.Count Then
                IndeksAwal += 1
                SetIsi()
            End If
        Else
            If FmOkeJlhHuruf.Visible Then
                If ((IndeksAwal + 1) * 10) < dtTempJlh.Rows.Count Then
                    IndeksAwal += 1
                    SetIsi()
                End If
            Else
                If ((IndeksAwal + 1) * 10) < dtTemp.Rows.Count Then
                    IndeksAwal += 1
                    SetIsi()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves back one page and stops at page 0; going backward needs no check against the source.
    ''' </summary>
    Private Sub PgUp()
        If IndeksAwal > 0 Then
            IndeksAwal -= 1
            SetIsi()
        End If
    End Sub

    ''' <summary>
    ''' Jumps ten pages forward only when the target page has at least one row: with 150 rows, page
    ''' 0 goes to 10 (100 &lt; 150), while page 5 stays put (150 is not &lt; 150).
    ''' </summary>
    Private Sub KeKanan()

        If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            If ((IndeksAwal + 10) * 10) < TabelPLWithHistory.Rows.Count Then
                IndeksAwal += 10
                SetIsi()
            End If
        Else

            If FmOkeJlhHuruf.Visible Then
                If ((IndeksAwal + 10) * 10) < dtTempJlh.Rows.Count Then
                    IndeksAwal += 10
                    SetIsi()
                End If
            Else
                If ((IndeksAwal + 10) * 10) < dtTemp.Rows.Count Then
                    IndeksAwal += 10
                    SetIsi()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Jumps ten pages back only when that lands on page 0 or later; below page 10 it does nothing
    ''' rather than going to page 0.
    ''' </summary>
    Private Sub KeKiri()
        If IndeksAwal >= 10 Then
            IndeksAwal -= 10
            SetIsi()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds queue-then-history after the queue or history changes and returns to page 1.
    ''' Clearing the rows keeps the columns, so the merges refill the same schema.
    ''' </summary>
    Private Sub RegenPl()
        TabelPLWithHistory.Rows.Clear()
        TabelPLWithHistory.Merge(TabelPlayList)
        TabelPLWithHistory.Merge(TabelHistoryPlayList)
        IndeksAwal = 0
        SetIsi()
    End Sub

    ''' <summary>
    ''' Acts on screen row idx (0 to 9) of the current page. In playlist mode it moves a queued song
    ''' to the front or requeues a played one at the end; in other modes it appends the catalogue
    ''' song to the queue.
    ''' </summary>
    Private Sub PilihLagu(idx As Integer)

        If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            If idx >= 0 And idx < DtDaftar10.Rows.Count Then
                If DtDaftar10(idx).Item(2).ToString.Length > 0 Then
                    Dim dr() As DataRow = TabelPlayList.Select("Path LIKE '" & SafeFilter(DtDaftar10(idx).Item(2).ToString) & "'")
                    If dr.Length > 0 Then
                        ' A queued song moves to the front: a copy of its values is inserted at
                        ' position 0 after the original row is removed.
                        Dim DR2 As DataRow = TabelPlayList.NewRow
                        For i = 0 To TabelPlayList.Columns.Count - 1
                            DR2(i) = dr(0).Item(i).ToString
                        Next
                        TabelPlayList.Rows.Remove(dr(0))
                        TabelPlayList.Rows.InsertAt(DR2, 0)
                    Else
                        ' A played song is copied back into the queue, removed from history and
                        ' appended at the end.
                        Dim DR2 As DataRow = TabelPlayList.NewRow
                        For i = 0 To TabelPlayList.Columns.Count - 1
                            DR2(i) = DtDaftar10(idx)(i).ToString
                        Next

                        Dim dr1() As DataRow = TabelHistoryPlayList.Select("Path LIKE '" & SafeFilter(DtDaftar10(idx).Item(2).ToString) & "'")
                        If dr1.Length > 0 Then
                            TabelHistoryPlayList.Rows.Remove(dr1(0))
                        End If
                        TabelPlayList.Rows.Add(DR2)
                    End If
                    RegenPl()
                End If

            End If
        Else
            If idx < DtDaftar10.Rows.Count Then
                ' Maps catalogue columns 0, 1, 4, 9, 8, 11 and 10 to queue columns 0 to 6. There
                ' is no duplicate check, so choosing an already queued song adds it again.
                Dim DR2 As DataRow = TabelPlayList.NewRow
                DR2(0) = DtDaftar10(idx).Item(0)
                DR2(1) = DtDaftar10(idx).Item(1)
                DR2(2) = DtDaftar10(idx).Item(4)
                DR2(3) = DtDaftar10(idx).Item(9)
                DR2(4) = DtDaftar10(idx).Item(8)
                DR2(5) = DtDaftar10(idx).Item(11)
                DR2(6) = DtDaftar10(idx).Item(10)
                TabelPlayList.Rows.Add(DR2)
                ' Only repaints the labels; the page contents do not change here.
                CheckDiPL()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each tick adds 0.2 opacity and returns; once opacity reaches 0.8 it is set to 1, the timer
    ''' stops, and the list is built and filled, so GenList runs once per opening.
    ''' </summary>
    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
            Exit Sub
        Else
            Me.Opacity = 1
            TimerNongol.Stop()
        End If
        GenList()
        FilterLagu()
    End Sub

    ''' <summary>
    ''' idx is a digit character code: subtracting the code of "0" gives the row on the page, and
    ''' the page offset is added, so "3" on page index 1 gives queue row 13. Row 0 is not moved
    ''' because it is already at the front; afterwards FilterLagu redisplays the list.
    ''' </summary>
    Private Sub PrioritasPlayList(idx As Integer)
        Dim index = idx - Asc("0")
        index = index + (IndeksAwal * 10)

        If PrioritasPL Then
            If index > 0 And index < TabelPlayList.Rows.Count Then
                Dim DR2 As DataRow = TabelPlayList.NewRow
                For i = 0 To TabelPlayList.Columns.Count - 1
                    DR2(i) = TabelPlayList(index)(i).ToString
                Next
                TabelPlayList.Rows.RemoveAt(index)
                TabelPlayList.Rows.InsertAt(DR2, 0)
                FilterLagu()
            End If

        Else
            If index >= 0 And index < TabelPlayList.Rows.Count Then
                TabelPlayList.Rows.RemoveAt(index)
                FilterLagu()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles a key code: navigation keys page through the list, digit keys choose a row, and the
    ''' browser keys close this form or FmOkeNegara.
    ''' </summary>
    Friend Sub ProsesIndeks(tidx As Integer)
        If tidx = Keys.BrowserBack Then
            Close()
        ElseIf tidx = Keys.BrowserHome Then
            If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
                Close()
            Else
                FmOkeNegara.Close()
            End If
        ElseIf tidx = Keys.PageUp Or tidx = Keys.Up Then
            PgUp()
        ElseIf tidx = Keys.PageDown Or tidx = Keys.Down Then
            PgDn()
        ElseIf tidx = Keys.Left Then
            KeKiri()
        ElseIf tidx = Keys.Right Then
            KeKanan()
        ElseIf tidx = Keys.Back Then
        ElseIf tidx >= Keys.D0 And tidx <= 59 Then
            ' Digits map to rows by tidx - 49: "1" is row 0 and "9" is row 8, while "0" (48) gives
            ' -1 and becomes row 9. Codes 58 and 59 give 9 and 10, and PilihLagu's range check
            ' ignores row 10.
            tidx = tidx - 49
            If tidx < 0 Then
                tidx = 9
            End If
            PilihLagu(tidx)

        End If

    End Sub

    ''' <summary>
    ''' Closing from playlist mode sets the classic-mode view back to HOME.
    ''' </summary>
    Private Sub FmOke86Lv1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FmOkeHome.OpsiHome.Equals("PLAYLIST") Then
            FmOke86ClassicMode.FmView = "HOME"
        End If

    End Sub

    ''' <summary>
    ''' The title, artist and number labels each find their row through their own list and share
    ''' PilihLagu.
    ''' </summary>
    Private Sub DiKlikJudul(ByVal sender As Object, e As MouseEventArgs)
        Dim idx As Integer = listLblJudul.IndexOf(sender)
        PilihLagu(idx)
    End Sub

    Private Sub DiKlikPenyayi(ByVal sender As Object, e As MouseEventArgs)
        Dim idx As Integer = listLblPenyanyi.IndexOf(sender)
        PilihLagu(idx)
    End Sub

    Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click
        PgUp()
    End Sub

    Private Sub BtnDn_Click(sender As Object, e As EventArgs) Handles BtnDn.Click
        PgDn()
    End Sub

    Private Sub DiKlikNomor(ByVal sender As Object, e As MouseEventArgs)
        Dim idx As Integer = listLblNomor.IndexOf(sender)
        PilihLagu(idx)
    End Sub

    ''' <summary>
    ''' A click on the form background within 100 pixels of the top-left corner closes the page,
    ''' like the back button.
    ''' </summary>
    Private Sub FmOke86Lv1_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        If e.X < 100 And e.Y < 100 Then
            Close()
        End If
    End Sub
End Class
