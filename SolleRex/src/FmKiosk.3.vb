' Runs the kiosk lock screen. On load it covers FormGrid, fills the package grids and price fields
' from shared tables, and then does one of two things: if DtHistoryKiosk already has a RUNNING row
' it resumes that session, and otherwise it fades itself in. Every action button first checks the
' text in tbPassword, either against PassAdmin or against the Password column of DtOperator. The
' time buttons and exit accept either kind of password, while the admin menu and shutdown accept
' PassAdmin only. Starting a session adds a RUNNING row to DtHistoryKiosk, passes its values to
' FmTimerKiosk, sets KioskNggoDanciNdarat so FormClosing allows the close, and then closes this
' form. The focus handlers store a field label in SiPokus and highlight that field.
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.Media
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions
Imports System.Management

Partial Public Class FmKiosk
    Inherits System.Windows.Forms.Form

    Private Sub FmKiosk_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The form starts fully transparent, and tmrNongol raises the opacity later. If Load
        ' resumes a running session, the form closes while still invisible.
        Me.Opacity = 0

        ' Covers the same area as FormGrid, with PanelUtama centred inside it. The licence notice
        ' takes these bounds, so it is checked after them.
        Me.Bounds = FormGrid.Bounds
        CekLisensiKiosk()
        ' The "/" operator yields a Double, which is rounded when assigned to the Integer
        ' position. For example, (1025 - 800) / 2 = 112.5 becomes 112, because VB rounds to even.
        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2
        PanelUtama.BackgroundImage = My.Resources.tabel_lagu_border
        Me.BackgroundImage = FormSolleRex.BackgroundImage

        btnAdmin.BackgroundImage = My.Resources.btnKiriKel
        btnCounter.BackgroundImage = My.Resources.btnKiriKel
        btnExit.BackgroundImage = My.Resources.btnKiriKel
        btnHistory.BackgroundImage = My.Resources.btnKiriKel
        btnPaket.BackgroundImage = My.Resources.btnKiriKel
        btnShutDown.BackgroundImage = My.Resources.btnKiriKel
        btnUnlimited.BackgroundImage = My.Resources.btnKiriKel
        btnUnlimitedCounter.BackgroundImage = My.Resources.btnKiriKel

        ' tandaKoma becomes the separator label between the whole and fractional price fields. The
        ' button handlers also read lblKoma1.Text back when they build the price string that is
        ' converted to Double.
        lblKoma1.Text = tandaKoma
        lblKoma2.Text = tandaKoma
        lblKomaUnlimitedCounter.Text = tandaKoma
        lblKomaPaketCounter.Text = tandaKoma

        ' Column 1 feeds nupWaktu and column 2 feeds the package price (see
        ' DgvTimeTable_SelectionChanged). Column 0 takes the grid width left after the 200 + 80
        ' pixel columns, with 20 pixels to spare.
        dgvTimeTable.DataSource = DtWaktuKiosk
        dgvTimeTable.Columns(2).Width = 200
        dgvTimeTable.Columns(1).Width = 80
        dgvTimeTable.Columns(0).Width = dgvTimeTable.Width - 300
        dgvTimeTable.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvTimeTable.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTimeTable.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgvCounter.DataSource = DtCounterKiosk
        dgvCounter.Columns(2).Width = 180
        dgvCounter.Columns(1).Width = 100
        dgvCounter.Columns(0).Width = dgvTimeTable.Width - 300
        dgvCounter.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvCounter.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvCounter.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        lblDefault.Visible = False
        tbPassword.Select()

        ' SiPokus holds a label naming the field that receives input. It starts on the password
        ' field, which is also selected above.
        SiPokus = "Password"
        tbPassword.Text = ""

        'PASSWORD DEFAULT
        Dim DefaultPassword As String = Application.ProductName
        ' The default password is the product name, lowercased, with every character that is not a
        ' letter or digit removed. For example, "My App-1" becomes "myapp1".
        DefaultPassword = DefaultPassword.ToLower
        DefaultPassword = Regex.Replace(DefaultPassword, "[^A-Za-z0-9]", "")
        lblDefault.Text = "(default: " & DefaultPassword & ")"
        ' If the admin password is still the default, the hint is shown and the password box is
        ' prefilled. The admin-only buttons then work without any typing.
        If PassAdmin = DefaultPassword Then
            lblDefault.Visible = True
            tbPassword.Text = DefaultPassword
            lblDefault.Visible = True
        End If

        ' Option row 32, column 1 holds the per-minute price as "whole.fraction". For example,
        ' "1500.50" gives 1500 and 50. If there is no period, index 1 throws and the fraction
        ' control keeps its value. A value outside a control's range also throws and is swallowed.
        Dim hargaunlimited() As String = TabelOption(32)(1).ToString.Split(".")
        Try
            nupHargaPermenit.Value = CInt(hargaunlimited(0))
        Catch
        End Try
        Try
            nupBelakangKomaPermenit.Value = CInt(hargaunlimited(1))
        Catch
        End Try

        'ambil harga unlimited counter
        Dim HargaUnlimitedCounter() As String = TabelOption(33)(1).ToString.Split(".")
        ' Option row 33 is read the same way into the per-song price fields, with the same silent
        ' handling of a missing fraction or an out-of-range value.
        Try
            nupHargaPerLagu.Value = CInt(HargaUnlimitedCounter(0))
        Catch
        End Try
        Try
            nupKomaPerLagu.Value = CInt(HargaUnlimitedCounter(1))
        Catch
        End Try

        ' Every control directly inside pnlKibod gets the same background. btnClear and btnCaps
        ' are set separately.
        For Each whatever As Control In pnlKibod.Controls
            whatever.BackgroundImage = My.Resources.btnKiriKel
        Next
        btnClear.BackgroundImage = My.Resources.btnKiriKel
        btnCaps.BackgroundImage = My.Resources.btnKiriKel
        AturTombolKibodQWERT()

        ' Resume path. From the first RUNNING row, column 0 is the start time, column 2 the mode,
        ' column 3 the total minutes (0 if it is not numeric) and column 8 the voucher code.
        ' Column 8 is also copied into ModeBayar.
        Dim DrCekVoc() As DataRow = DtHistoryKiosk.Select("Status = 'RUNNING'")
        If DrCekVoc.Count > 0 Then
            FmTimerKiosk.StartTime = DrCekVoc(0)(0).ToString
            Dim TotalWaktu As Integer = 0
            Try
                TotalWaktu = CInt(DrCekVoc(0)(3).ToString)
            Catch
            End Try
            FmTimerKiosk.TotalWaktu = TotalWaktu
            FmTimerKiosk.ModeKiosk = DrCekVoc(0)(2).ToString
            FmTimerKiosk.KodeVoucher = DrCekVoc(0)(8).ToString
            ModeBayar = DrCekVoc(0)(8).ToString
            ' The flag must be set before Me.Close below, or FmKIOSK_FormClosing cancels the
            ' close.
            KioskNggoDanciNdarat = True
            If Not FmTimerKiosk.Visible Then
                FmTimerKiosk.Show(FmMusikLTC)
            End If
            Me.Close()
            Exit Sub
        Else
            ' The fade-in only starts when no session is being resumed.
            tmrNongol.Start()
        End If

    End Sub

    ''' <summary>
    ''' This handler is wired to btnPaket, despite its name, and starts a TIME PACKAGE session. For
    ''' a password that is not the admin one, the first matching operator row's column 0 becomes
    ''' NamaOperator.
    ''' </summary>
    Private Sub BtnAdmin_Click(sender As System.Object, e As System.EventArgs) Handles btnPaket.Click
        If Not tbPassword.Text = PassAdmin Then
            Dim DrOp() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If DrOp.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If

            NamaOperator = DrOp(0)(0).ToString
        Else
            NamaOperator = "Admin"
        End If

        ' The confirmation is modal. The session starts only if FmKonfirmasi.konfirmasi is True
        ' after the dialog closes.
        If FmKonfirmasi.Visible = True Then Exit Sub
        FmKonfirmasi.ModePemakaian = "TIME PACKAGE"
        FmKonfirmasi.ShowDialog(Me)
        If Not FmKonfirmasi.konfirmasi = True Then Exit Sub

        Dim start As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim DrNew As DataRow
        Dim DrNNew As DataRow = DtHistoryKiosk.NewRow
        DrNNew(0) = start
        ' The end time is the start plus nupWaktu minutes, and both use the same text format.
        DrNNew(1) = Now.AddMinutes(nupWaktu.Value).ToString("yyyy-MM-dd HH:mm:ss")
        DrNNew(2) = "TIME PACKAGE"
        DrNNew(3) = nupWaktu.Value.ToString
        Dim AmbilHarga As Double = 0
        Try
            ' The price text joins the whole part, the separator label and a two-digit fraction,
            ' so 25000, "," and 5 give "25000,05". That text is then implicitly converted to
            ' Double. If the conversion fails, the price stays 0.
            AmbilHarga = nupHarga.Value.ToString & lblKoma1.Text & nupBelakangKomaPaket.Value.ToString("00")
        Catch
        End Try
        ' Column 4 holds the price per minute, so 30000 over 60 minutes gives 500. Because the
        ' division is done in Double, zero minutes yields Infinity (or NaN for 0/0) rather than an
        ' exception.
        DrNNew(4) = (AmbilHarga / nupWaktu.Value).ToString
        ' Column 5 stores the total price with a period and a two-digit fraction, whatever
        ' tandaKoma is.
        DrNNew(5) = nupHarga.Value.ToString & "." & nupBelakangKomaPaket.Value.ToString("00")
        DrNNew(6) = "RUNNING"
        DrNNew(7) = "0"
        DrNNew(8) = ModeBayar
        DrNNew(9) = NamaOperator
        DrNew = DrNNew
        DtHistoryKiosk.Rows.Add(DrNew)
        T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)

        FmTimerKiosk.PakaiVoucher = False
        FmTimerKiosk.StartTime = start
        FmTimerKiosk.TotalWaktu = nupWaktu.Value
        FmTimerKiosk.ModeKiosk = "TIME PACKAGE"

        ' The flag lets FormClosing allow the Me.Close below. FmTimerKiosk is shown with
        ' FmMusikLTC as its owner.
        KioskNggoDanciNdarat = True
        FmTimerKiosk.Show(FmMusikLTC)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Each tick adds 0.1 to the opacity until it reaches 0.9, then sets it to 1 and stops, so a
    ''' fade from 0 takes about ten ticks.
    ''' </summary>
    Private Sub tmrNongol_Tick(sender As System.Object, e As System.EventArgs) Handles tmrNongol.Tick
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
            Exit Sub
        End If
        tmrNongol.Stop()
        Me.Opacity = 1
        ' FmMusikLTC.PlayPause is called only when PlayerRunning is true and PlayerPose is false.
        If PlayerRunning = True Then
            If PlayerPose = False Then
                FmMusikLTC.PlayPause()
            End If
        End If
        If CetakReceiptn = True Then
            ' The flag is cleared before printing, so a pending receipt prints once per fade-in.
            CetakReceiptn = False
            PrintReceipt.Print()
        End If
    End Sub

    ''' <summary>
    ''' Closing is refused until KioskNggoDanciNdarat is true. Every path in this form that closes
    ''' sets the flag first.
    ''' </summary>
    Private Sub FmKIOSK_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If KioskNggoDanciNdarat = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' IndeksDGV's result is checked for -1 before use. The price cell is split on both the period
    ''' and tandaKoma. The fraction is taken as an integer, so "25000.50" gives 25000 and 50, but
    ''' "25000.5" gives 25000 and 5.
    ''' </summary>
    Private Sub DgvTimeTable_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvTimeTable.SelectionChanged
        Dim NmrSlctn As Integer = IndeksDGV(dgvTimeTable)
        If NmrSlctn > -1 Then
            Try
                nupWaktu.Value = CInt(dgvTimeTable(1, NmrSlctn).Value.ToString)
            Catch
            End Try
            Dim FloatHarga() As String = dgvTimeTable(2, NmrSlctn).Value.ToString.Split(("." & tandaKoma).ToCharArray())
            Try
                nupHarga.Value = CInt(FloatHarga(0))
            Catch
            End Try
            Try
                nupBelakangKomaPaket.Value = CInt(FloatHarga(1))
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns every input field to white on black. Each GotFocus handler calls this before
    ''' painting its own field red, so only the focused field stays highlighted.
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

        nupPaketCounter.BackColor = Color.White
        nupPaketCounter.ForeColor = Color.Black
        nupHargaPaketCounter.BackColor = Color.White
        nupHargaPaketCounter.ForeColor = Color.Black
        nupKomaPaketCounter.BackColor = Color.White
        nupKomaPaketCounter.ForeColor = Color.Black

        nupHargaPerLagu.BackColor = Color.White
        nupHargaPerLagu.ForeColor = Color.Black
        nupKomaPerLagu.BackColor = Color.White
        nupKomaPerLagu.ForeColor = Color.Black

        tbVoucher.BackColor = Color.White
        tbVoucher.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Each of the GotFocus handlers below follows this pattern: store the field's label in
    ''' SiPokus, clear all highlights, then highlight the sender.
    ''' </summary>
    Private Sub TbPassword_GotFocus(sender As System.Object, e As System.EventArgs) Handles tbPassword.GotFocus
        SiPokus = "Password"
        RestoreBG()
        tbPassword.BackColor = Color.Red
        tbPassword.ForeColor = Color.White
    End Sub

    Private Sub NupWaktu_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupWaktu.GotFocus
        SiPokus = "WaktuPaket"
        RestoreBG()
        nupWaktu.BackColor = Color.Red
        nupWaktu.ForeColor = Color.White
    End Sub

    Private Sub NupHarga_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupHarga.GotFocus
        SiPokus = "HargaPaket"
        RestoreBG()
        nupHarga.BackColor = Color.Red
        nupHarga.ForeColor = Color.White
    End Sub

    Private Sub NupBelakangKomaPaket_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupBelakangKomaPaket.GotFocus
        SiPokus = "KomaPaket"
        RestoreBG()
        nupBelakangKomaPaket.BackColor = Color.Red
        nupBelakangKomaPaket.ForeColor = Color.White
    End Sub

    Private Sub NupHargaPermenit_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupHargaPermenit.GotFocus
        SiPokus = "HargaUnlimited"
        RestoreBG()
        nupHargaPermenit.BackColor = Color.Red
        nupHargaPermenit.ForeColor = Color.White
    End Sub

    Private Sub NupBelakangKomaPermenit_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupBelakangKomaPermenit.GotFocus
        SiPokus = "KomaUnlimited"
        RestoreBG()
        nupBelakangKomaPermenit.BackColor = Color.Red
        nupBelakangKomaPermenit.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' The admin menu requires PassAdmin, because operator passwords are not checked here.
    ''' FmTimerKiosk and FmKonfirmasi are closed if they are visible, so nothing is left open over
    ''' FormGrid.
    ''' </summary>
    Private Sub BtnAdmin_Click_1(sender As System.Object, e As System.EventArgs) Handles btnAdmin.Click
        If Not tbPassword.Text = PassAdmin Then
            MsgBox("Password tidak sesuai")
            tbPassword.Select()
            Exit Sub
        End If
        KioskNggoDanciNdarat = True
        FormGrid.TampilkanMenuAdmin()
        If FmTimerKiosk.Visible Then FmTimerKiosk.Close()
        If FmKonfirmasi.Visible Then FmKonfirmasi.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes "0" into option row 31, column 1, then sets the flag so this form is allowed to
    ''' close.
    ''' </summary>
    Friend Sub LaKpoP()
        MsgBox("Personal lisensi! Dapatkan lisensi untuk KIOSK mode!")
        TabelOption(31)(1) = "0"
        KioskNggoDanciNdarat = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both branches do the same thing, so any valid operator password or PassAdmin closes
    ''' FormSolleRex. Both flags are set first so the close is not refused.
    ''' </summary>
    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        If Not tbPassword.Text = PassAdmin Then
            Dim DrOp() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If DrOp.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If
            KioskNggoDanciNdarat = True
            Tuhu2Ndarat = True
            FormSolleRex.Close()
        Else
            KioskNggoDanciNdarat = True
            Tuhu2Ndarat = True
            FormSolleRex.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only the admin password may shut down. The flags are set and FormSolleRex closes even when the
    ''' prompt is cancelled.
    ''' </summary>
    Private Sub BtnShutDown_Click(sender As System.Object, e As System.EventArgs) Handles btnShutDown.Click
        If Not tbPassword.Text = PassAdmin Then
            MsgBox("Password tidak sesuai")
            tbPassword.Select()
            Exit Sub
        End If
        KioskNggoDanciNdarat = True
        Tuhu2Ndarat = True
        If MsgBox("Shutdown?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' This runs Windows' shutdown command with -s and a zero-second delay.
            Process.Start("shutdown", "-s -t 00")
        End If
        FormSolleRex.Close()
    End Sub

    ''' <summary>
    ''' Starts a TIME COUNT session with the same password and confirmation steps as the package
    ''' button. NamaOperator is set from the matched operator row, or to "Admin".
    ''' </summary>
    Private Sub BtnUnlimited_Click(sender As System.Object, e As System.EventArgs) Handles btnUnlimited.Click
        If Not tbPassword.Text = PassAdmin Then
            Dim DrOp() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If DrOp.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            End If
            NamaOperator = DrOp(0)(0).ToString
        Else
            NamaOperator = "Admin"
        End If


        If FmKonfirmasi.Visible = True Then Exit Sub
        FmKonfirmasi.ModePemakaian = "TIME COUNT"
        FmKonfirmasi.ShowDialog(Me)
        If Not FmKonfirmasi.konfirmasi = True Then Exit Sub

        Dim start As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim DrNew As DataRow
        Dim DrNNew As DataRow = DtHistoryKiosk.NewRow
        ' The start and end times are equal, and columns 3 and 5 are 0, because no duration or
        ' total is fixed in advance. Column 8 is left empty.
        DrNNew(0) = start
        DrNNew(1) = start
        DrNNew(2) = "TIME COUNT"
        DrNNew(3) = 0
        Dim AktualPrice As Double = 0
        Try
            ' Column 4 gets the per-minute price, built the same way as the package price: whole
            ' part, lblKoma1 text, two-digit fraction. It falls back to 0 if the conversion fails.
            AktualPrice = nupHargaPermenit.Value.ToString & lblKoma1.Text & nupBelakangKomaPermenit.Value.ToString("00")
        Catch
        End Try
        DrNNew(4) = AktualPrice
        DrNNew(5) = 0
        DrNNew(6) = "RUNNING"
        DrNNew(7) = "0"
        DrNNew(8) = ""
        DrNNew(9) = NamaOperator
        DrNew = DrNNew
        DtHistoryKiosk.Rows.Add(DrNew)
        T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)

        FmTimerKiosk.PakaiVoucher = False
        FmTimerKiosk.StartTime = start
        ' TotalWaktu takes whatever nupWaktu currently holds, even though this mode stores 0
        ' minutes in the history row.
        FmTimerKiosk.TotalWaktu = nupWaktu.Value
        FmTimerKiosk.ModeKiosk = "TIME COUNT"

        KioskNggoDanciNdarat = True
        FmTimerKiosk.Show(FmMusikLTC)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Any pointer movement or typing on this screen resets FormGrid.JmlhIdleB1 to 0.
    ''' </summary>
    Private Sub FmKIOSK_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Panel3.MouseMove, tbPassword.MouseMove, Panel2.MouseMove, nupHargaPermenit.MouseMove, nupBelakangKomaPermenit.MouseMove, Panel4.MouseMove, Panel1.MouseMove, nupBelakangKomaPaket.MouseMove, nupWaktu.MouseMove, nupHarga.MouseMove
        FormGrid.JmlhIdleB1 = 0
    End Sub

    ''' <summary>
    ''' The buttons, the time grid and the labels below reset the same idle counter. So do typing in
    ''' the password box and moving over grid cells.
    ''' </summary>
    Private Sub BtnAdmin_MouseMove(sender As Object, e As MouseEventArgs) Handles btnUnlimited.MouseMove, btnShutDown.MouseMove, btnExit.MouseMove, btnAdmin.MouseMove, btnPaket.MouseMove, dgvTimeTable.MouseMove
        FormGrid.JmlhIdleB1 = 0
    End Sub

    Private Sub Label1_MouseMove(sender As Object, e As MouseEventArgs) Handles lblDefault.MouseMove, Label6.MouseMove, Label3.MouseMove, lblKoma2.MouseMove, lblKoma1.MouseMove, Label1.MouseMove
        FormGrid.JmlhIdleB1 = 0
    End Sub

    Private Sub TbPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbPassword.TextChanged
        FormGrid.JmlhIdleB1 = 0
    End Sub

    Private Sub DgvTimeTable_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTimeTable.CellMouseMove
        FormGrid.JmlhIdleB1 = 0
    End Sub

    Private Sub NupCounter_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupPaketCounter.GotFocus
        SiPokus = "Jumlah Paket Counter"
        RestoreBG()
        nupPaketCounter.BackColor = Color.Red
        nupPaketCounter.ForeColor = Color.White
    End Sub

    Private Sub NupHargaCounter_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupHargaPaketCounter.GotFocus
        SiPokus = "Harga Paket Counter"
        RestoreBG()
        nupHargaPaketCounter.BackColor = Color.Red
        nupHargaPaketCounter.ForeColor = Color.White
    End Sub

    Private Sub NupKomaCounter_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupKomaPaketCounter.GotFocus
        SiPokus = "Koma Paket Counter"
        RestoreBG()
        nupKomaPaketCounter.BackColor = Color.Red
        nupKomaPaketCounter.ForeColor = Color.White
    End Sub

    Private Sub NupHargaPerLagu_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupHargaPerLagu.GotFocus
        SiPokus = "Harga Unlimited Counter"
        RestoreBG()
        nupHargaPerLagu.BackColor = Color.Red
        nupHargaPerLagu.ForeColor = Color.White
    End Sub

    Private Sub NupKomaPerLagu_GotFocus(sender As System.Object, e As System.EventArgs) Handles nupKomaPerLagu.GotFocus
        SiPokus = "Koma Unlimited Counter"
        RestoreBG()
        nupKomaPerLagu.BackColor = Color.Red
        nupKomaPerLagu.ForeColor = Color.White
    End Sub

    Private Sub TbVoucher_GotFocus(sender As System.Object, e As System.EventArgs) Handles tbVoucher.GotFocus
        SiPokus = "voucher"
        RestoreBG()
        tbVoucher.BackColor = Color.Red
        tbVoucher.ForeColor = Color.White
        ' The "--VOUCHER--" placeholder is cleared when the field gains focus, while any other
        ' text is kept.
        If tbVoucher.Text = "--VOUCHER--" Then tbVoucher.Text = ""
    End Sub

    ''' <summary>
    ''' This mirrors DgvTimeTable_SelectionChanged for the counter grid. Column 1 fills
    ''' nupPaketCounter, and the column 2 price is split on the period or tandaKoma into the whole
    ''' and fraction fields, which are left unchanged if a part is missing or invalid.
    ''' </summary>
    Private Sub DgvCounter_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvCounter.SelectionChanged
        Dim NmrSlctn As Integer = IndeksDGV(dgvCounter)
        If NmrSlctn > -1 Then
            Try
                nupPaketCounter.Value = CInt(dgvCounter(1, NmrSlctn).Value.ToString)
            Catch
            End Try
            Dim FloatHarga() As String = dgvCounter(2, NmrSlctn).Value.ToString.Split(("." & tandaKoma).ToCharArray())
            Try
                nupHargaPaketCounter.Value = CInt(FloatHarga(0))
            Catch
            End Try
            Try
                nupKomaPaketCounter.Value = CInt(FloatHarga(1))
            Catch
            End Try
        End If
    End Sub

End Class
