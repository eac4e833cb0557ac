''' <summary>
''' Shows an overlay with the running kiosk session state kept in FmTimerKiosk, and lets an operator
''' stop the session, add time or songs to a package, or switch it to count mode. The overlay covers
''' FormGrid and fades in. It then refreshes the remaining or used time or units and the bill every
''' second. Each action first checks the typed password against PassAdmin or the DtOperator table,
''' then calls the matching FmTimerKiosk method with amounts built from the numeric inputs. An
''' on-screen keyboard types into whichever input SiPokus names, and the GotFocus handlers set
''' SiPokus, so focus changes steer every key press.
''' </summary>
Public Class FmTambahWaktu


    ''' <summary>
    ''' Names the input that on-screen keys edit: "WaktuPaket", "HargaPaket", "KomaPaket",
    ''' "HargaUnlimited" or "KomaUnlimited" select a numeric field. Any other value, including
    ''' "Password", falls to the password branch of BtA_Click. Keeping the target here, rather than
    ''' reading the focused control, lets it survive focus moving to a clicked key.
    ''' </summary>
    Friend SiPokus As String

    Private Sub FmTambahWaktu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starting fully transparent lets TmrNongol_Tick fade the form in once the timer is
        ' started at the end of Load.
        Opacity = 0

        ' Taking FormGrid's bounds makes the overlay cover that form exactly. PanelUtama is then
        ' centred; the Double from "/" is rounded when it is stored in the Integer Left and Top.
        Bounds = FormGrid.Bounds

        PanelUtama.Left = (Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Height - PanelUtama.Height) / 2

        ' A short interval is used only for the fade-in steps; the tick handler raises it to one
        ' second once the form is opaque.
        tmrNongol.Interval = 100


        PanelUtama.BackgroundImage = My.Resources.tabel_lagu_border
        btnStop.BackgroundImage = My.Resources.btnKiriKel
        btnTambahWaktu.BackgroundImage = My.Resources.btnKiriKel
        btnSwitch.BackgroundImage = My.Resources.btnKiriKel
        BackgroundImage = FormSolleRex.BackgroundImage

        ' Both labels hold tandaKoma. lblKoma1's text is later joined between the whole and
        ' fractional parts of a price before CDbl parses it, so it must be a separator CDbl
        ' accepts.
        lblKoma1.Text = tandaKoma
        lblKoma2.Text = tandaKoma

        ' lblVoucher takes pnlPayment's place. It is made visible only in voucher mode, where
        ' pnlPayment is hidden.
        lblVoucher.Bounds = pnlPayment.Bounds
        lblVoucher.Visible = False

        ' Voucher sessions are checked before ModeKiosk, so a voucher overrides every mode layout.
        ' Each branch sets pnlAtas to end 10 px past its last visible panel, and the panel is
        ' centred after the branch.
        If FmTimerKiosk.PakaiVoucher Then
            lblModeWaktu.Text = "Sisa unit"

            ' The session's history row is found by its Start value, and column 5 is read as the
            ' bill. "." is replaced with tandaKoma so a stored "12.5" parses under the local
            ' separator. If the value does not parse, the exception is swallowed and lblTagihan
            ' keeps its previous text.
            Dim br As DataRow() = DtHistoryKiosk.Select("Start = '" & SafeFilter(FmTimerKiosk.StartTime) & "'")
            If br.Length > 0 Then
                Try
                    lblTagihan.Text = CDbl(br(0)(5).ToString().Replace(".", tandaKoma)).ToString("C2")
                Catch
                End Try
            End If

            pnlAtas.Width = pnlWaktu.Right + 10
            pnlTambahWaktu.Visible = False
            pnlSwitch.Visible = False
            pnlPayment.Visible = False

            lblVoucher.Visible = True
            lblVoucher.Text = FmTimerKiosk.KodeVoucher

        ElseIf FmTimerKiosk.ModeKiosk = "TIME COUNT" Then
            ' No bill is set here for TIME COUNT, because the tick handler recomputes it every
            ' second from TotalWaktu.
            pnlAtas.Width = pnlWaktu.Right + 10
            pnlTambahWaktu.Visible = False
            pnlSwitch.Visible = False
            lblModeWaktu.Text = "Jumlah waktu"

        ElseIf FmTimerKiosk.ModeKiosk = "TIME PACKAGE" Then
            ' Package modes widen pnlAtas to pnlSwitch and show the add-time and switch panels,
            ' which count modes hide.
            pnlAtas.Width = pnlSwitch.Right + 10
            pnlTambahWaktu.Visible = True
            pnlSwitch.Visible = True
            lblModeWaktu.Text = "Sisa waktu"

            ' Same history lookup as the voucher branch: column 5 of the row matching StartTime
            ' becomes the displayed bill.
            Dim br As DataRow() = DtHistoryKiosk.Select("Start = '" & SafeFilter(FmTimerKiosk.StartTime) & "'")
            If br.Length > 0 Then
                Try
                    lblTagihan.Text = CDbl(br(0)(5).ToString().Replace(".", tandaKoma)).ToString("C2")
                Catch
                End Try
            End If


        ElseIf FmTimerKiosk.ModeKiosk = "SONG PACKAGE" Then
            pnlAtas.Width = pnlSwitch.Right + 10
            pnlTambahWaktu.Visible = True
            pnlSwitch.Visible = True
            lblModeWaktu.Text = "Sisa lagu"

            ' Same history lookup for the song package bill.
            Dim br As DataRow() = DtHistoryKiosk.Select("Start = '" & SafeFilter(FmTimerKiosk.StartTime) & "'")
            If br.Length > 0 Then
                Try
                    lblTagihan.Text = CDbl(br(0)(5).ToString().Replace(".", tandaKoma)).ToString("C2")
                Catch
                End Try
            End If

            ' The add-time panel is reused for songs: only the button caption and unit label
            ' change, and TambahWaktu still receives the count.
            btnTambahWaktu.Text = "Tambah Lagu"
            lblUnit.Text = "Lagu"
        ElseIf FmTimerKiosk.ModeKiosk = "SONG COUNT" Then
            ' The bill is shown at once instead of waiting for the first refresh, for example 3
            ' songs × 5000 = 5,000.00 × 3 shown as 15,000.00 in the current culture's currency
            ' format.
            lblTagihan.Text = (FmTimerKiosk.UnitTerpakai * FmTimerKiosk.HargaPerUnit).ToString("C2")

            pnlAtas.Width = pnlWaktu.Right + 10
            pnlTambahWaktu.Visible = False
            pnlSwitch.Visible = False
            lblModeWaktu.Text = "Jumlah lagu"
        End If

        ' Centring must follow the mode branch, because the width of pnlAtas is chosen there.
        pnlAtas.Left = (PanelUtama.Width - pnlAtas.Width) / 2

        pnlPassword.Left = (PanelUtama.Width - pnlPassword.Width) / 2
        lblDefault.Visible = False
        ' Focusing the password box first, with SiPokus set to match, makes the on-screen keyboard
        ' type the password until another input takes focus.
        tbPassword.Select()
        SiPokus = "Password"
        tbPassword.Text = ""
        ' The default hint is the product name lowercased with every non-alphanumeric character
        ' removed, for example "Ab Cd-1" becomes "abcd1".
        Dim ss As String = Application.ProductName
        ss = ss.ToLower
        ss = System.Text.RegularExpressions.Regex.Replace(ss, "[^A-Za-z0-9]", "")
        lblDefault.Text = "(default: " & ss & ")"
        ' Only when the admin password still equals that default is the hint shown and the box
        ' prefilled, so an unchanged setup can act without typing.
        If PassAdmin = ss Then
            lblDefault.Visible = True
            tbPassword.Text = ss
            lblDefault.Visible = True
        End If

        ' Key skins are set before AturTombolKibodQWERT, which then sizes and places the same
        ' controls.
        For Each ctl As Control In pnlKibod.Controls
            ctl.BackgroundImage = My.Resources.btnKiriKel
        Next
        btnClear.BackgroundImage = My.Resources.btnKiriKel
        btnCaps.BackgroundImage = My.Resources.btnKiriKel

        AturTombolKibodQWERT()

        ' The timer starts last so the first fade step sees the finished layout.
        tmrNongol.Start()
    End Sub

    ''' <summary>
    ''' Accepts PassAdmin directly; otherwise it needs at least one DtOperator row whose Password
    ''' equals the typed text. On failure it warns, refocuses the box and returns without stopping
    ''' anything.
    ''' </summary>
    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        If tbPassword.Text <> PassAdmin Then
            Dim dro() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dro.Length <= 0 Then 'Cek Matching Retrieval
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If
        End If

        ' Only count modes record the payment method, and voucher sessions leave ModeBayar as it
        ' is. Package modes stop through StopPaket; any other mode does nothing after the password
        ' check.
        If FmTimerKiosk.ModeKiosk = "TIME COUNT" Or FmTimerKiosk.ModeKiosk = "SONG COUNT" Then

            If FmTimerKiosk.PakaiVoucher = False Then
                If rbCash.Checked Then
                    ModeBayar = "CASH"
                Else
                    ModeBayar = "CARD"
                End If
            End If

            If FmTimerKiosk.ModeKiosk = "TIME COUNT" Then
                FmTimerKiosk.StopUnlimited()
            Else
                FmTimerKiosk.StopCounterUnlimited()
            End If
        ElseIf FmTimerKiosk.ModeKiosk = "TIME PACKAGE" Or FmTimerKiosk.ModeKiosk = "SONG PACKAGE" Then
            FmTimerKiosk.StopPaket()
        End If
    End Sub

    ''' <summary>
    ''' While opacity is at most 0.8, each 100 ms tick adds 0.2. After that, every tick switches the
    ''' interval to one second once and refreshes the labels from FmTimerKiosk.
    ''' </summary>
    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles tmrNongol.Tick
        If Opacity <= 0.8 Then
            Opacity += 0.2
        Else
            If tmrNongol.Interval <> 1000 Then
                tmrNongol.Interval = 1000
            End If

            If FmTimerKiosk.PakaiVoucher Then
                ' Voucher sessions show units left, JumlahUnit minus UnitTerpakai, and the bill is
                ' left as Load set it.
                lblSisaWaktu.Text = (FmTimerKiosk.JumlahUnit - FmTimerKiosk.UnitTerpakai).ToString()

            Else
                If FmTimerKiosk.ModeKiosk = "TIME COUNT" Then
                    ' Elapsed seconds are formatted by TimeSpan, for example 3725 shows as
                    ' 01:02:05, and the bill is recomputed as TotalWaktu × HargaPerUnit.
                    lblSisaWaktu.Text = TimeSpan.FromSeconds(FmTimerKiosk.waktuBerjalan).ToString()
                    lblTagihan.Text = (FmTimerKiosk.TotalWaktu * FmTimerKiosk.HargaPerUnit).ToString("C2")
                ElseIf FmTimerKiosk.ModeKiosk = "TIME PACKAGE" Then
                    ' Remaining time is totalDetik minus waktuBerjalan, for example 3600 − 125 =
                    ' 3475 shows as 00:57:55.
                    lblSisaWaktu.Text = TimeSpan.FromSeconds(FmTimerKiosk.totalDetik - FmTimerKiosk.waktuBerjalan).ToString()
                ElseIf FmTimerKiosk.ModeKiosk = "SONG PACKAGE" Then
                    lblSisaWaktu.Text = (FmTimerKiosk.JumlahUnit - FmTimerKiosk.UnitTerpakai).ToString()
                ElseIf FmTimerKiosk.ModeKiosk = "SONG COUNT" Then
                    ' Count mode shows songs used rather than songs left, with the bill as used ×
                    ' price per unit.
                    lblSisaWaktu.Text = FmTimerKiosk.UnitTerpakai.ToString()
                    lblTagihan.Text = (FmTimerKiosk.UnitTerpakai * FmTimerKiosk.HargaPerUnit).ToString("C2")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets all six editable inputs to white on black, so that the GotFocus handlers can
    ''' highlight only the newly focused one in red.
    ''' </summary>
    Private Sub RestoreBG()
        tbPassword.BackColor = Color.White
        tbPassword.ForeColor = Color.Black
        nupWaktu.BackColor = Color.White
        nupWaktu.ForeColor = Color.Black
        nupHarga.BackColor = Color.White
        nupHarga.ForeColor = Color.Black
        nupBelakangKomaPaket.BackColor = Color.White
        nupBelakangKomaPaket.ForeColor = Color.Black
        nupHargaPermenit.BackColor = Color.White
        nupHargaPermenit.ForeColor = Color.Black
        nupBelakangKomaPermenit.BackColor = Color.White
        nupBelakangKomaPermenit.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Each GotFocus handler follows the same order: set SiPokus, clear every highlight, then paint
    ''' the sender. Painting before RestoreBG would erase the new highlight.
    ''' </summary>
    Private Sub TbPassword_GotFocus(sender As Object, e As EventArgs) Handles tbPassword.GotFocus
        SiPokus = "Password"
        RestoreBG()
        CType(sender, TextBox).BackColor = Color.Red
        CType(sender, TextBox).ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Routes keypad digits to the package duration.
    ''' </summary>
    Private Sub NupWaktu_GotFocus(sender As Object, e As EventArgs) Handles nupWaktu.GotFocus
        SiPokus = "WaktuPaket"
        RestoreBG()
        CType(sender, NumericUpDown).BackColor = Color.Red
        CType(sender, NumericUpDown).ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Routes keypad digits to the whole part of the package price.
    ''' </summary>
    Private Sub NupHarga_GotFocus(sender As Object, e As EventArgs) Handles nupHarga.GotFocus
        SiPokus = "HargaPaket"
        RestoreBG()
        CType(sender, NumericUpDown).BackColor = Color.Red
        CType(sender, NumericUpDown).ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Routes keypad digits to the two-digit fractional part of the package price.
    ''' </summary>
    Private Sub NupBelakangKomaPaket_GotFocus(sender As Object, e As EventArgs) Handles nupBelakangKomaPaket.GotFocus
        SiPokus = "KomaPaket"
        RestoreBG()
        CType(sender, NumericUpDown).BackColor = Color.Red
        CType(sender, NumericUpDown).ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Routes keypad digits to the whole part of the per-minute price used by the switch.
    ''' </summary>
    Private Sub NupHargaPermenit_GotFocus(sender As Object, e As EventArgs) Handles nupHargaPermenit.GotFocus
        SiPokus = "HargaUnlimited"
        RestoreBG()
        CType(sender, NumericUpDown).BackColor = Color.Red
        CType(sender, NumericUpDown).ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Routes keypad digits to the fractional part of the per-minute price.
    ''' </summary>
    Private Sub NupBelakangKomaPermenit_GotFocus(sender As Object, e As EventArgs) Handles nupBelakangKomaPermenit.GotFocus
        SiPokus = "KomaUnlimited"
        RestoreBG()
        CType(sender, NumericUpDown).BackColor = Color.Red
        CType(sender, NumericUpDown).ForeColor = Color.White
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Uses the same password check as BtnStop_Click before adding anything to the session.
    ''' </summary>
    Private Sub BtnTambahWaktu_Click(sender As Object, e As EventArgs) Handles btnTambahWaktu.Click
        If tbPassword.Text <> PassAdmin Then
            Dim dro() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dro.Length <= 0 Then 'Cek Matching Retrieval
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If
        End If

        ' The price is the whole part, the separator and the fraction padded to two digits, for
        ' example 15000 and 5 give "15000" & separator & "05", which parses as 15000.05. If
        ' parsing fails, Biaya stays 0 and the addition still goes ahead at no cost.
        Dim Biaya As Double = 0
        Try
            Biaya = CDbl(nupHarga.Value.ToString & lblKoma1.Text & nupBelakangKomaPaket.Value.ToString("00"))
        Catch

        End Try
        ' CInt rounds the decimal value of nupWaktu before it is passed as the amount to add.
        FmTimerKiosk.TambahWaktu(CInt(nupWaktu.Value), Biaya)
    End Sub

    ''' <summary>
    ''' Uses the same password check, then builds the per-minute price the same way as
    ''' BtnTambahWaktu_Click and passes it to SwitchUnlimited.
    ''' </summary>
    Private Sub BtnSwitch_Click(sender As Object, e As EventArgs) Handles btnSwitch.Click
        If tbPassword.Text <> PassAdmin Then
            Dim dro() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dro.Length <= 0 Then 'Cek Matching Retrieval
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If
        End If

        Dim Biaya As Double = 0
        Try
            Biaya = CDbl(nupHargaPermenit.Value.ToString & lblKoma1.Text & nupBelakangKomaPermenit.Value.ToString("00"))
        Catch

        End Try
        FmTimerKiosk.SwitchUnlimited(Biaya)
    End Sub

    ''' <summary>
    ''' Lays the keys out as three rows and fourteen columns with 1 px gaps. The row height is
    ''' (height − 4) / 3 and the column width is (width − 16) / 14; a 716 × 304 panel gives 100 × 50
    ''' keys and a 40 pt font. Column n starts at n × lbr + n, and row tops are 1, tgb + 2 and 2 ×
    ''' tgb + 3.
    ''' </summary>
    Private Sub AturTombolKibodQWERT()
        Dim iFontStyle As FontStyle = FontStyle.Regular
        Dim tgb As Integer = (pnlKibod.Height - 4) / 3
        Dim lbr As Integer = (pnlKibod.Width - 16) / 14 'Lebar tombol huruf

        Dim lbrx2sisa As Integer = lbr * 14
        Dim sisaLebar As Integer = pnlKibod.Width - lbrx2sisa

        Dim ukuranfont As Integer = 0.4 * (tgb)

        Dim fontTombol As Font = New Font(Fontku, ukuranfont, iFontStyle, GraphicsUnit.Point)

        ' Every key first gets the same size and font; the keys that differ are then widened
        ' below.
        For Each btn As Control In pnlKibod.Controls
            btn.Height = tgb
            btn.Width = lbr
            btn.Font = fontTombol
            If btn Is btSpasi Then
                btn.Width = lbr + lbr + 1
            ElseIf btn Is btBackspace Then
                btn.Width = lbr + lbr + 1
            Else
                btn.Font = fontTombol
            End If
        Next

        'Huruf atas
        btQ.Left = 0 * lbr
        btQ.Top = 1

        btW.Left = 1 * lbr + 1
        btW.Top = 1

        btE.Left = 2 * lbr + 2
        btE.Top = 1

        btR.Left = 3 * lbr + 3
        btR.Top = 1

        btT.Left = 4 * lbr + 4
        btT.Top = 1

        btY.Left = 5 * lbr + 5
        btY.Top = 1

        btU.Left = 6 * lbr + 6
        btU.Top = 1

        btI.Left = 7 * lbr + 7
        btI.Top = 1

        btO.Left = 8 * lbr + 8
        btO.Top = 1

        btP.Left = 9 * lbr + 9
        btP.Top = 1

        btGaris.Left = 10 * lbr + 10
        btGaris.Top = 1

        btKutip.Left = 11 * lbr + 11
        btKutip.Top = 1

        btBackspace.Left = 12 * lbr + 12
        btBackspace.Top = 1
        ' The last key of each row is stretched to the panel's right edge so that rounding
        ' leftovers are filled, for example 716 − (12 × 50 + 12) = 104 px.
        btBackspace.Width = pnlKibod.Width - btBackspace.Left


        'Huruf Tengah
        btA.Left = 0 * lbr
        btA.Top = tgb + 2

        btS.Left = 1 * lbr + 1
        btS.Top = tgb + 2

        btD.Left = 2 * lbr + 2
        btD.Top = tgb + 2

        btF.Left = 3 * lbr + 3
        btF.Top = tgb + 2

        btG.Left = 4 * lbr + 4
        btG.Top = tgb + 2

        btH.Left = 5 * lbr + 5
        btH.Top = tgb + 2

        btJ.Left = 6 * lbr + 6
        btJ.Top = tgb + 2

        btK.Left = 7 * lbr + 7
        btK.Top = tgb + 2

        btL.Left = 8 * lbr + 8
        btL.Top = tgb + 2

        bt1.Left = 9 * lbr + 9
        bt1.Top = tgb + 2

        bt2.Left = 10 * lbr + 10
        bt2.Top = tgb + 2

        bt3.Left = 11 * lbr + 11
        bt3.Top = tgb + 2

        bt4.Left = 12 * lbr + 12
        bt4.Top = tgb + 2

        bt5.Left = 13 * lbr + 13
        bt5.Top = tgb + 2
        ' bt5 ends the middle row and fills the rest of the width in the same way.
        bt5.Width = pnlKibod.Width - bt5.Left

        'Huruf Bawah
        btZ.Left = 0
        btZ.Top = 2 * tgb + 3

        btX.Left = 1 * lbr + 1
        btX.Top = 2 * tgb + 3

        btC.Left = 2 * lbr + 2
        btC.Top = 2 * tgb + 3

        btV.Left = 3 * lbr + 3
        btV.Top = 2 * tgb + 3

        btB.Left = 4 * lbr + 4
        btB.Top = 2 * tgb + 3

        btN.Left = 5 * lbr + 5
        btN.Top = 2 * tgb + 3

        btM.Left = 6 * lbr + 6
        btM.Top = 2 * tgb + 3

        btSpasi.Left = 7 * lbr + 7
        ' Space spans two columns, lbr + lbr + 1 wide from column 7, which is why bt6 starts at
        ' column 9.
        btSpasi.Top = 2 * tgb + 3

        bt6.Left = 9 * lbr + 9
        bt6.Top = 2 * tgb + 3

        bt7.Left = 10 * lbr + 10
        bt7.Top = 2 * tgb + 3

        bt8.Left = 11 * lbr + 11
        bt8.Top = 2 * tgb + 3

        bt9.Left = 12 * lbr + 12
        bt9.Top = 2 * tgb + 3

        bt0.Left = 13 * lbr + 13
        bt0.Top = 2 * tgb + 3
        ' bt0 ends the bottom row and fills the rest of the width.
        bt0.Width = pnlKibod.Width - bt0.Left

        btnCaps.Font = fontTombol
        btnClear.Font = fontTombol


        ' The keyboard starts in lowercase while btnCaps.Tag is still Nothing, which BtnCaps_Click
        ' treats as lowercase.
        KeKecil()
    End Sub

    ''' <summary>
    ''' Sets the letter keys to lowercase. Password typing inserts each key's Text, so this sets the
    ''' case of the letters typed.
    ''' </summary>
    Private Sub KeKecil()
        btA.Text = "a"
        btB.Text = "b"
        btC.Text = "c"
        btD.Text = "d"
        btE.Text = "e"
        btF.Text = "f"
        btG.Text = "g"
        btH.Text = "h"
        btI.Text = "i"
        btJ.Text = "j"
        btK.Text = "k"
        btL.Text = "l"
        btM.Text = "m"
        btN.Text = "n"
        btO.Text = "o"
        btP.Text = "p"
        btQ.Text = "q"
        btR.Text = "r"
        btS.Text = "s"
        btT.Text = "t"
        btU.Text = "u"
        btV.Text = "v"
        btW.Text = "w"
        btX.Text = "x"
        btY.Text = "y"
        btZ.Text = "z"
    End Sub

    ''' <summary>
    ''' The Tag holds the current case: Nothing or "KECIL" means lowercase, so the press switches to
    ''' uppercase and colours the button; "BESAR" switches back.
    ''' </summary>
    Private Sub BtnCaps_Click(sender As Object, e As EventArgs) Handles btnCaps.Click
        If btnCaps.Tag Is Nothing OrElse btnCaps.Tag.ToString = "KECIL" Then
            KeBesar()
            btnCaps.Tag = "BESAR"
            btnCaps.BackColor = Color.DarkOrange
        Else
            KeKecil()
            btnCaps.Tag = "KECIL"
            btnCaps.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Handles every keyboard key and sends the press to the input named by SiPokus.
    ''' </summary>
    Private Sub BtA_Click(sender As Object, e As EventArgs) Handles btZ.Click, btY.Click, btX.Click, btW.Click, btV.Click, btU.Click, btT.Click, btS.Click, btR.Click, btQ.Click, btP.Click, btO.Click, btN.Click, btM.Click, btL.Click, btK.Click, btJ.Click, btI.Click, btH.Click, btG.Click, btF.Click, btE.Click, btD.Click, btC.Click, btB.Click, btA.Click, btSpasi.Click, btKutip.Click, btGaris.Click, bt9.Click, bt8.Click, bt7.Click, bt6.Click, bt5.Click, bt4.Click, bt3.Click, bt2.Click, bt1.Click, bt0.Click, btnClear.Click, btBackspace.Click

        Select Case SiPokus
            Case "WaktuPaket"
                ' Numeric fields are edited as digit strings. Clear sets Minimum, a digit is
                ' appended and Backspace drops the last character, so 12 then "3" gives 123, and
                ' Backspace on 5 gives "" which becomes 0. Letter keys leave teksBaru empty and
                ' are ignored. A value outside the control's range throws; the exception is
                ' swallowed and the old value stays.
                If CType(sender, Object) Is btnClear Then
                    nupWaktu.Value = nupWaktu.Minimum
                    Exit Sub
                End If
                Dim val As Decimal = nupWaktu.Value
                Dim teks As String = val.ToString
                Dim teksBaru As String = ""
                If CType(sender, Object) Is btBackspace Then
                    teksBaru = teks.Substring(0, teks.Length - 1)
                    If teksBaru.Length <= 0 Then
                        teksBaru = "0"
                    End If
                ElseIf CType(sender, Object) Is bt0 Then
                    teksBaru = teks & "0"
                ElseIf CType(sender, Object) Is bt1 Then
                    teksBaru = teks & "1"
                ElseIf CType(sender, Object) Is bt2 Then
                    teksBaru = teks & "2"
                ElseIf CType(sender, Object) Is bt3 Then
                    teksBaru = teks & "3"
                ElseIf CType(sender, Object) Is bt4 Then
                    teksBaru = teks & "4"
                ElseIf CType(sender, Object) Is bt5 Then
                    teksBaru = teks & "5"
                ElseIf CType(sender, Object) Is bt6 Then
                    teksBaru = teks & "6"
                ElseIf CType(sender, Object) Is bt7 Then
                    teksBaru = teks & "7"
                ElseIf CType(sender, Object) Is bt8 Then
                    teksBaru = teks & "8"
                ElseIf CType(sender, Object) Is bt9 Then
                    teksBaru = teks & "9"
                End If

                If teksBaru.Length > 0 Then
                    Try
                        nupWaktu.Value = CInt(teksBaru)
                    Catch

                    End Try
                End If
            ' Same digit editing as the duration, applied to the whole part of the package price.
            Case "HargaPaket"
                If CType(sender, Object) Is btnClear Then
                    nupHarga.Value = nupHarga.Minimum
                    Exit Sub
                End If
                Dim val As Decimal = nupHarga.Value
                Dim teks As String = val.ToString
                Dim teksBaru As String = ""
                If CType(sender, Object) Is btBackspace Then
                    teksBaru = teks.Substring(0, teks.Length - 1)
                    If teksBaru.Length <= 0 Then
                        teksBaru = "0"
                    End If
                ElseIf CType(sender, Object) Is bt0 Then
                    teksBaru = teks & "0"
                ElseIf CType(sender, Object) Is bt1 Then
                    teksBaru = teks & "1"
                ElseIf CType(sender, Object) Is bt2 Then
                    teksBaru = teks & "2"
                ElseIf CType(sender, Object) Is bt3 Then
                    teksBaru = teks & "3"
                ElseIf CType(sender, Object) Is bt4 Then
                    teksBaru = teks & "4"
                ElseIf CType(sender, Object) Is bt5 Then
                    teksBaru = teks & "5"
                ElseIf CType(sender, Object) Is bt6 Then
                    teksBaru = teks & "6"
                ElseIf CType(sender, Object) Is bt7 Then
                    teksBaru = teks & "7"
                ElseIf CType(sender, Object) Is bt8 Then
                    teksBaru = teks & "8"
                ElseIf CType(sender, Object) Is bt9 Then
                    teksBaru = teks & "9"
                End If

                If teksBaru.Length > 0 Then
                    Try
                        nupHarga.Value = CInt(teksBaru)
                    Catch

                    End Try
                End If
            ' Same digit editing for the package fraction. Its range decides how many digits fit
            ' before later presses are rejected.
            Case "KomaPaket"
                If CType(sender, Object) Is btnClear Then
                    nupBelakangKomaPaket.Value = nupBelakangKomaPaket.Minimum
                    Exit Sub
                End If
                Dim val As Decimal = nupBelakangKomaPaket.Value
                Dim teks As String = val.ToString
                Dim teksBaru As String = ""
                If CType(sender, Object) Is btBackspace Then
                    teksBaru = teks.Substring(0, teks.Length - 1)
                    If teksBaru.Length <= 0 Then
                        teksBaru = "0"
                    End If
                ElseIf CType(sender, Object) Is bt0 Then
                    teksBaru = teks & "0"
                ElseIf CType(sender, Object) Is bt1 Then
                    teksBaru = teks & "1"
                ElseIf CType(sender, Object) Is bt2 Then
                    teksBaru = teks & "2"
                ElseIf CType(sender, Object) Is bt3 Then
                    teksBaru = teks & "3"
                ElseIf CType(sender, Object) Is bt4 Then
                    teksBaru = teks & "4"
                ElseIf CType(sender, Object) Is bt5 Then
                    teksBaru = teks & "5"
                ElseIf CType(sender, Object) Is bt6 Then
                    teksBaru = teks & "6"
                ElseIf CType(sender, Object) Is bt7 Then
                    teksBaru = teks & "7"
                ElseIf CType(sender, Object) Is bt8 Then
                    teksBaru = teks & "8"
                ElseIf CType(sender, Object) Is bt9 Then
                    teksBaru = teks & "9"
                End If

                If teksBaru.Length > 0 Then
                    Try
                        nupBelakangKomaPaket.Value = CInt(teksBaru)
                    Catch

                    End Try
                End If
            ' Same digit editing for the whole part of the per-minute price.
            Case "HargaUnlimited"
                If CType(sender, Object) Is btnClear Then
                    nupHargaPermenit.Value = nupHargaPermenit.Minimum
                    Exit Sub
                End If
                Dim val As Decimal = nupHargaPermenit.Value
                Dim teks As String = val.ToString
                Dim teksBaru As String = ""
                If CType(sender, Object) Is btBackspace Then
                    teksBaru = teks.Substring(0, teks.Length - 1)
                    If teksBaru.Length <= 0 Then
                        teksBaru = "0"
                    End If
                ElseIf CType(sender, Object) Is bt0 Then
                    teksBaru = teks & "0"
                ElseIf CType(sender, Object) Is bt1 Then
                    teksBaru = teks & "1"
                ElseIf CType(sender, Object) Is bt2 Then
                    teksBaru = teks & "2"
                ElseIf CType(sender, Object) Is bt3 Then
                    teksBaru = teks & "3"
                ElseIf CType(sender, Object) Is bt4 Then
                    teksBaru = teks & "4"
                ElseIf CType(sender, Object) Is bt5 Then
                    teksBaru = teks & "5"
                ElseIf CType(sender, Object) Is bt6 Then
                    teksBaru = teks & "6"
                ElseIf CType(sender, Object) Is bt7 Then
                    teksBaru = teks & "7"
                ElseIf CType(sender, Object) Is bt8 Then
                    teksBaru = teks & "8"
                ElseIf CType(sender, Object) Is bt9 Then
                    teksBaru = teks & "9"
                End If

                If teksBaru.Length > 0 Then
                    Try
                        nupHargaPermenit.Value = CInt(teksBaru)
                    Catch

                    End Try
                End If
            ' Same digit editing for the per-minute fraction.
            Case "KomaUnlimited"
                If CType(sender, Object) Is btnClear Then
                    nupBelakangKomaPermenit.Value = nupBelakangKomaPermenit.Minimum
                    Exit Sub
                End If
                Dim val As Decimal = nupBelakangKomaPermenit.Value
                Dim teks As String = val.ToString
                Dim teksBaru As String = ""
                If CType(sender, Object) Is btBackspace Then
                    teksBaru = teks.Substring(0, teks.Length - 1)
                    If teksBaru.Length <= 0 Then
                        teksBaru = "0"
                    End If
                ElseIf CType(sender, Object) Is bt0 Then
                    teksBaru = teks & "0"
                ElseIf CType(sender, Object) Is bt1 Then
                    teksBaru = teks & "1"
                ElseIf CType(sender, Object) Is bt2 Then
                    teksBaru = teks & "2"
                ElseIf CType(sender, Object) Is bt3 Then
                    teksBaru = teks & "3"
                ElseIf CType(sender, Object) Is bt4 Then
                    teksBaru = teks & "4"
                ElseIf CType(sender, Object) Is bt5 Then
                    teksBaru = teks & "5"
                ElseIf CType(sender, Object) Is bt6 Then
                    teksBaru = teks & "6"
                ElseIf CType(sender, Object) Is bt7 Then
                    teksBaru = teks & "7"
                ElseIf CType(sender, Object) Is bt8 Then
                    teksBaru = teks & "8"
                ElseIf CType(sender, Object) Is bt9 Then
                    teksBaru = teks & "9"
                End If

                If teksBaru.Length > 0 Then
                    Try
                        nupBelakangKomaPermenit.Value = CInt(teksBaru)
                    Catch

                    End Try
                End If
            Case Else
                ' Password editing works at the caret cp. Setting Text moves the caret, so
                ' SelectionStart is restored after each change. Backspace removes the character
                ' before the caret only when cp > 0.
                Dim cp As Integer = tbPassword.SelectionStart
                If CType(sender, Object) Is btnClear Then
                    tbPassword.Text = ""
                ElseIf CType(sender, Object) Is btBackspace Then
                    If tbPassword.Text.Length > 0 Then
                        If cp > 0 Then
                            tbPassword.Text = tbPassword.Text.Remove(cp - 1, 1)
                            tbPassword.SelectionStart = cp - 1
                        End If
                    End If
                ElseIf CType(sender, Object) Is btSpasi Then
                    tbPassword.Text = tbPassword.Text.Insert(cp, " ")
                    tbPassword.SelectionStart = cp + 1
                Else
                    ' Any other key inserts its caption, so letters follow the current case and
                    ' digits or punctuation go in as labelled.
                    tbPassword.Text = tbPassword.Text.Insert(cp, CType(sender, Button).Text)
                    tbPassword.SelectionStart = cp + 1
                End If
                ' Focusing the box again raises its GotFocus handler, which keeps SiPokus on
                ' "Password", and SelectionLength 0 leaves a bare caret for the next key.
                tbPassword.Focus()
                tbPassword.SelectionLength = 0
        End Select


    End Sub
    ''' <summary>
    ''' Sets the letter keys to uppercase; digit and punctuation keys keep their labels.
    ''' </summary>
    Private Sub KeBesar()
        btA.Text = "A"
        btB.Text = "B"
        btC.Text = "C"
        btD.Text = "D"
        btE.Text = "E"
        btF.Text = "F"
        btG.Text = "G"
        btH.Text = "H"
        btI.Text = "I"
        btJ.Text = "J"
        btK.Text = "K"
        btL.Text = "L"
        btM.Text = "M"
        btN.Text = "N"
        btO.Text = "O"
        btP.Text = "P"
        btQ.Text = "Q"
        btR.Text = "R"
        btS.Text = "S"
        btT.Text = "T"
        btU.Text = "U"
        btV.Text = "V"
        btW.Text = "W"
        btX.Text = "X"
        btY.Text = "Y"
        btZ.Text = "Z"
    End Sub

End Class
