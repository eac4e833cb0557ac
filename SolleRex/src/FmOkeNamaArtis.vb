''' <summary>
''' Shows a paged list of artist names, twenty per page, filtered by the Negara value, and lets the
''' user pick one by mouse or by key codes passed to ProsesIndeks. Load sizes the controls relative
''' to the form, builds the labels in two columns of ten, reads a tab-separated artist table,
''' filters it into dtArtisFilter, then calls GenNamaArtis and fades the form in. IndeksAwal is the
''' page index that PgUp, PgDn, KeKiri and KeKanan change before each redraw through GenNamaArtis. A
''' pick copies the label's Tag into NamaArtis and its text into TagArtis, then shows FmOke86Lv1.
''' </summary>
Public Class FmOkeNamaArtis
	''' <summary>
	''' Negara is read only in Load, so it must be set before the form loads to change the filter
	''' and the header text.
	''' </summary>
	Friend Negara As String = "Indonesia"
	Private dtArtisFilter As DataTable
	Private ListnamaArtis As List(Of Label)
	Private frArtis() As DataRow
	Private tTinggi As Integer
	Private FontBesar As Font, FontKecil As Font
	Private IndeksAwal As Integer = 0, JumlahHalaman As Integer = 0
	Friend NamaArtis As String = "", TagArtis As String = ""
	''' <summary>
	''' These hold a two-digit keypad entry; a Puluhan of -1 means no first digit has been typed
	''' yet.
	''' </summary>
	Private Puluhan As Integer = -1, Satuan As Integer = -1
	Friend IndeksAwalHuruf As Integer = -1
	Private Sub FmOkeNamaArtis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The form starts fully transparent, and TimerNongol fades it in after Load.
		Me.Opacity = 0
		Me.Bounds = FmOke86ClassicMode.Bounds
		Dim ngambar = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_nama_artis.png"
		If IO.File.Exists(ngambar) Then
			Try
				Me.BackgroundImage = Image.FromFile(ngambar)
			Catch
			End Try
		End If
		PanelAtas.Top = 1
		PanelAtas.Left = 100
		PanelAtas.Width = Width - 102
		PanelAtas.Height = Me.Height * 9 / 100

		LblFilter.Text = "ARTIST → " & Negara.ToUpper
		BtnUp.Height = PanelAtas.Height - 4
		BtnUp.Width = BtnUp.Height
		BtnUp.Top = 2
		BtnUp.Left = PanelAtas.Width - BtnUp.Width - 2
		BtnDn.Bounds = BtnUp.Bounds
		BtnDn.Left = BtnUp.Left - BtnDn.Width - 2
		LabelHalaman.Top = 1
		LabelHalaman.Left = BtnDn.Left - LabelHalaman.Width - 2
		LabelHalaman.Height = PanelAtas.Height - 2
		Try
			Dim ft As New Font(Fontku, PanelAtas.Height * 70 / 100, Me.Font.Style, GraphicsUnit.Pixel)
			LblFilter.Font = ft
			BtnUp.Font = ft
			BtnDn.Font = ft
		Catch
		End Try
		LblFilter.Left = 1
		LblFilter.Top = 1
		LblFilter.Height = PanelAtas.Height - 2


		Dim gambarku = System.Windows.Forms.Application.StartupPath & "\JaldaLia\tools\resources\oke86\bgnomer.png"

		Dim LebarNomer As Integer = Me.Width * 10 / 100
		tTinggi = (Me.Height * 7.9) / 100
		Dim LebarKotak As Integer = Me.Width * 42 / 100
		Dim TopAwal As Integer = (Me.Height * 11.2) / 100
		Dim JarakAntar As Integer = (Me.Height * 0.4) / 100

		Dim f As Font
		f = New Font(Fontku, (tTinggi * 80) / 100, FontStyle.Bold, GraphicsUnit.Pixel)

		ListnamaArtis = New List(Of Label)
		' All twenty labels are first stacked in one column; the next loop moves labels 10 to 19
		' to a right column, on the same rows as labels 0 to 9.
		For i = 0 To 19
			ListnamaArtis.Add(New Label)
			ListnamaArtis(i).Left = LebarNomer
			ListnamaArtis(i).Width = LebarKotak
			ListnamaArtis(i).AutoSize = False
			ListnamaArtis(i).AutoEllipsis = True
			ListnamaArtis(i).Height = tTinggi
			ListnamaArtis(i).Top = TopAwal + i * tTinggi + i * JarakAntar
			ListnamaArtis(i).BackColor = Color.Transparent
			ListnamaArtis(i).ForeColor = Color.Black
			ListnamaArtis(i).Font = f
			ListnamaArtis(i).Text = ""
			AddHandler ListnamaArtis(i).MouseClick, AddressOf DiKlik
			Me.Controls.Add(ListnamaArtis(i))
		Next
		For i = 0 To 9
			ListnamaArtis(i + 10).Left = (Me.Width / 2) + Me.Width * 12 / 100
			ListnamaArtis(i + 10).Top = TopAwal + i * tTinggi + i * JarakAntar
			ListnamaArtis(i + 10).Width = Me.Width - ListnamaArtis(i + 10).Left - 10
		Next
		Dim dbaru As New DataTable
		dbaru.Columns.Add("ID")
		dbaru.Columns.Add("NamaAsli")
		dbaru.Columns.Add("Negara")
		dbaru.Columns.Add("Sex")
		Dim db = System.Windows.Forms.Application.StartupPath & "\JaldaLia\data\daftar_artist.dt"
		' If the file is missing, dbaru stays an empty table with these four columns, so the
		' filtered table and the page count are empty too.
		If IO.File.Exists(db) Then dbaru = F2T(db, vbTab)
		' The empty clone is kept when Select finds nothing, because CopyToDataTable is only
		' called on a non-empty row array.
		dtArtisFilter = dbaru.Clone
		If Negara.ToUpper.Equals("INDONESIA") Then
			Dim f_lagu() As DataRow
			f_lagu = dbaru.Select("Negara LIKE 'Indonesia' OR Negara LIKE 'Indo'", "ID ASC")
			If f_lagu.Length > 0 Then
				dtArtisFilter = f_lagu.CopyToDataTable
			End If
		ElseIf Negara.ToUpper.Equals("INGGRIS") Then
			Dim f_lagu() As DataRow
			f_lagu = dbaru.Select("Negara LIKE 'Inggris' OR Negara LIKE 'English' OR Negara LIKE 'Western' OR Negara LIKE 'Barat'", "ID ASC")
			If f_lagu.Length > 0 Then
				dtArtisFilter = f_lagu.CopyToDataTable
			End If
		ElseIf Negara.ToUpper.Equals("MANDARIN") Then
			Dim f_lagu() As DataRow
			f_lagu = dbaru.Select("Negara LIKE 'Mandarin' OR Negara LIKE 'Cina' OR Negara LIKE 'Chinese' OR Negara LIKE 'China' OR Negara LIKE 'Oriental'", "ID ASC")
			If f_lagu.Length > 0 Then
				dtArtisFilter = f_lagu.CopyToDataTable
			End If
		Else
			Dim f_lagu() As DataRow
			' Any other Negara value uses LIKE '%', which keeps every row whose Negara is not
			' null.
			f_lagu = dbaru.Select("Negara LIKE '%'", "ID ASC")
			If f_lagu.Length > 0 Then
				dtArtisFilter = f_lagu.CopyToDataTable
			End If
		End If

		IndeksAwal = 0
		' For example, 45 rows give 45 / 20 = 2.25, rounded up to 3 pages. No rows give 0 pages,
		' and the header then reads 1/0.
		JumlahHalaman = Math.Ceiling(dtArtisFilter.Rows.Count / 20)
		GenNamaArtis()
		TimerNongol.Start()
	End Sub

	Private Sub GenNamaArtis()
		Dim f As Font
		If FontBesar Is Nothing Then FontBesar = New Font(Fontku, (tTinggi * 80) / 100, FontStyle.Bold, GraphicsUnit.Pixel)
		If FontKecil Is Nothing Then FontKecil = New Font(Fontku, (tTinggi * 60) / 100, FontStyle.Bold, GraphicsUnit.Pixel)
		f = FontBesar
		For i = 0 To ListnamaArtis.Count - 1
			ListnamaArtis(i).Text = ""
			ListnamaArtis(i).Tag = ""
		Next
		' Label i shows row i + IndeksAwal * 20; with IndeksAwal 1, label 5 shows row 25. Labels
		' past the last row stay blank, with an empty Tag.
		For i = 0 To ListnamaArtis.Count - 1
			If i >= 0 AndAlso i + (IndeksAwal * 20) < dtArtisFilter.Rows.Count Then
				ListnamaArtis(i).Tag = dtArtisFilter(i + (IndeksAwal * 20)).Item(0).ToString

				' When the first two columns hold the same text, one name is shown in the large
				' font. Otherwise both are joined with a slash, in the smaller font.
				If dtArtisFilter(i + (IndeksAwal * 20)).Item(0).ToString.Equals(dtArtisFilter(i + (IndeksAwal * 20)).Item(1).ToString) Then
					f = FontBesar
					ListnamaArtis(i).Text = dtArtisFilter(i + (IndeksAwal * 20)).Item(0).ToString
					ListnamaArtis(i).Font = f
				Else
					ListnamaArtis(i).Text = dtArtisFilter(i + (IndeksAwal * 20)).Item(0).ToString & "/" & dtArtisFilter(i + (IndeksAwal * 20)).Item(1).ToString
					f = FontKecil
					ListnamaArtis(i).Font = f
				End If
			End If
		Next
		LabelHalaman.Text = "PAGE" & Environment.NewLine & (IndeksAwal + 1).ToString & "/" & JumlahHalaman.ToString
	End Sub

	Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
		' Each tick adds 0.2: 0, 0.2, 0.4, 0.6, 0.8. The next tick then sets 1 and stops the
		' timer.
		If Me.Opacity < 0.8 Then
			Me.Opacity += 0.2
		Else
			Me.Opacity = 1
			TimerNongol.Stop()
		End If
	End Sub

	Friend Sub ProsesIndeks(ByVal tidx As Integer)
		If tidx = 166 Or tidx = 8 Then
			FmOke86ClassicMode.FmView = "NEGARA"
			Me.Close()
		ElseIf tidx = 172 Or tidx = 27 Then
			FmOkeNegara.Close()
		ElseIf tidx = 33 Or tidx = 38 Then
			PgUp()
		ElseIf tidx = 34 Or tidx = 40 Then
			PgDn()
		ElseIf tidx = 37 Then
			'tarik
			KeKiri()
		ElseIf tidx = 39 Then
			'dorong
			KeKanan()
		Else
			' Digit key codes 0x30 to 0x39 give values 0 to 9. The first digit is stored, and the
			' second one completes the entry.
			Dim nilai As Integer = tidx - &H30
			If nilai >= 0 And nilai <= 9 Then
				If Puluhan < 0 Then
					Puluhan = nilai
					LblFilter.Text = "ARTIST → " & Negara.ToUpper & " → " & Puluhan.ToString
				Else
					Satuan = nilai
					LblFilter.Text = "ARTIST → " & Negara.ToUpper & " → " & Puluhan.ToString & Satuan.ToString
					' Entries 11 to 19 select labels 0 to 8, and entries 20 to 29 select 9 to 18.
					' Entries below 11 select label 9, and entry 20 selects 19. Entries above 29
					' are left unchanged, so they fall outside the list and select nothing.
					IndeksAwalHuruf = Puluhan * 10 + Satuan
					If IndeksAwalHuruf <= 19 Then
						IndeksAwalHuruf -= 11
						If IndeksAwalHuruf < 0 Then IndeksAwalHuruf = 9
					ElseIf IndeksAwalHuruf <= 29 Then
						IndeksAwalHuruf -= 11
						If IndeksAwalHuruf < 10 Then IndeksAwalHuruf = 19
					End If
					Puluhan = -1
					' Only Puluhan being below zero decides whether the next digit starts a new
					' entry.
					Satuan = 0
					LblFilter.Text = "ARTIST → " & Negara.ToUpper
					If (IndeksAwalHuruf >= 0) And (IndeksAwalHuruf < ListnamaArtis.Count) Then
						NamaArtis = ListnamaArtis(IndeksAwalHuruf).Tag.ToString.Trim
						TagArtis = ListnamaArtis(IndeksAwalHuruf).Text
						If NamaArtis.Length > 0 AndAlso (Not FmOke86Lv1.Visible) Then
							FmOke86Lv1.Show(Me)
						End If
					End If
				End If

			End If
		End If

	End Sub

	Private Sub PgDn()
		' The page only advances if the next page has a first row; with 45 rows and IndeksAwal 2,
		' 60 is not below 45, so nothing changes.
		If ((IndeksAwal + 1) * 20) < dtArtisFilter.Rows.Count Then
			IndeksAwal += 1
			GenNamaArtis()
		End If
	End Sub
	Private Sub PgUp()
		If IndeksAwal > 0 Then
			IndeksAwal -= 1
			GenNamaArtis()
		End If
	End Sub

	Private Sub KeKanan()
		' It jumps ten pages only when the page ten ahead has a row; otherwise it does not move at
		' all.
		If ((IndeksAwal + 10) * 20) < dtArtisFilter.Rows.Count Then
			IndeksAwal += 10
			GenNamaArtis()
		End If
	End Sub
	Private Sub KeKiri()
		If IndeksAwal >= 10 Then
			IndeksAwal -= 10
			GenNamaArtis()
		End If
	End Sub

	Private Sub FmOkeNamaArtis_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
		' A click in the top-left 100-by-100 pixel corner goes back to the NEGARA view.
		If e.X < 100 And e.Y < 100 Then
			FmOke86ClassicMode.FmView = "NEGARA"
			Me.Close()
		End If
	End Sub

	Private Sub DiKlik(ByVal sender As Object, ByVal e As MouseEventArgs)
		Dim B As Label
		B = sender

		' Every label shares this handler, so the clicked label's position in the list gives its
		' slot.
		Dim index As Integer = ListnamaArtis.IndexOf(B)
		If index >= 0 And index < ListnamaArtis.Count Then
			NamaArtis = ListnamaArtis(index).Tag.ToString.Trim
			TagArtis = ListnamaArtis(index).Text
			If NamaArtis.Length > 0 AndAlso (Not FmOke86Lv1.Visible) Then
				FmOke86Lv1.Show(Me)
			End If
		End If
	End Sub

	Private Sub BtnDn_Click(sender As Object, e As EventArgs) Handles BtnDn.Click
		PgDn()
	End Sub

	Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click
		PgUp()
	End Sub
End Class
