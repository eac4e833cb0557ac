' Starts kiosk sessions from the kiosk form and prints their receipts. The song package, song
' count and voucher buttons each end the same way. Each checks its entry rule, then waits for the
' modal FmKonfirmasi, appends a RUNNING row to DtHistoryKiosk and hands the table to T2F. It then
' fills FmTimerKiosk's properties, shows it owned by FmMusikLTC and closes this form. The receipt
' page handler reads back a history row by the Start value held in IDCetakReceipt. It lays the row
' out using the layout settings in dtReceiptn and the header texts in TabelOption.
Imports System.Drawing.Font
Imports System.Drawing
Imports System.Drawing.Printing
Partial Public Class FmKiosk
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Password gate: PassAdmin is checked first, then DtOperator rows whose Password matches the
    ''' filtered text. With duplicate passwords the first matching row's column 0 becomes
    ''' NamaOperator. A failed match returns focus to the password box and starts nothing.
    ''' </summary>
    Private Sub BtnCounter_Click(sender As Object, e As EventArgs) Handles btnCounter.Click

        If tbPassword.Text = PassAdmin Then
            NamaOperator = "Admin"
        Else
            Dim dR() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dR.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            Else
                NamaOperator = dR(0)(0).ToString
            End If
        End If


        ' NamaOperator is already set at this point even if the method returns here. ShowDialog
        ' blocks until FmKonfirmasi closes, so konfirmasi is read only after the user has
        ' answered.
        If FmKonfirmasi.Visible Then Exit Sub

        FmKonfirmasi.ModePemakaian = "SONG PACKAGE"
        FmKonfirmasi.ShowDialog(Me)

        If FmKonfirmasi.konfirmasi = False Then Exit Sub

        ' The same timestamp string fills column 0 here and FmTimerKiosk.StartTime below.
        ' PrintReceipt_PrintPage finds a row by its Start value, and with two sessions started in
        ' the same second it takes the first.
        Dim startTime = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim dRb As DataRow = DtHistoryKiosk.NewRow
        dRb(0) = startTime
        dRb(1) = Now.AddMinutes(nupWaktu.Value).ToString("yyyy-MM-dd HH:mm:ss")
        dRb(2) = "SONG PACKAGE"
        dRb(3) = nupPaketCounter.Value.ToString
        Dim hargaPaketStr As Double = 0
        Try
            ' Builds the price as text and lets VB convert it to Double under the current culture.
            ' For example, 25 and "," and 5 give "25,05", which is 25.05 where comma is the
            ' decimal mark. A failed conversion leaves 0.
            hargaPaketStr = nupHargaPaketCounter.Value.ToString & lblKomaPaketCounter.Text & nupKomaPaketCounter.Value.ToString("00")
        Catch
        End Try
        ' Per-unit price is the total divided by the package song count. For example, 25.05 / 5 =
        ' 5.01.
        dRb(4) = (hargaPaketStr / nupPaketCounter.Value).ToString
        ' The total is always stored with "." as separator whatever the culture. The receipt code
        ' swaps "." for tandaKoma before converting it back.
        dRb(5) = nupHargaPaketCounter.Value.ToString & "." & nupKomaPaketCounter.Value.ToString("00")
        dRb(6) = "RUNNING"
        dRb(7) = "0"
        dRb(8) = ModeBayar
        dRb(9) = NamaOperator

        DtHistoryKiosk.Rows.Add(dRb)
        T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)


        FmTimerKiosk.StartTime = startTime
        FmTimerKiosk.TotalWaktu = nupWaktu.Value
        FmTimerKiosk.ModeKiosk = "SONG PACKAGE"
        FmTimerKiosk.PakaiVoucher = False
        KioskNggoDanciNdarat = True
        ' The timer is owned by FmMusikLTC, not this form, so closing this form does not close the
        ' timer. KioskNggoDanciNdarat is set before Me.Close so it is already True while the close
        ' runs.
        FmTimerKiosk.Show(FmMusikLTC)
        Me.Close()

    End Sub


    Private Sub BtnUnlimitedCounter_Click(sender As Object, e As EventArgs) Handles btnUnlimitedCounter.Click

        If tbPassword.Text = PassAdmin Then
            NamaOperator = "Admin"
        Else
            Dim dR() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dR.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            Else
                NamaOperator = dR(0)(0).ToString
            End If
        End If


        If FmKonfirmasi.Visible Then Exit Sub

        FmKonfirmasi.ModePemakaian = "SONG COUNT"
        FmKonfirmasi.ShowDialog(Me)

        If FmKonfirmasi.konfirmasi = False Then Exit Sub

        ' Song count rows start with no end time (end equals start), 0 units, 0 total and an empty
        ' payment. Only the per-song price is filled.
        Dim startTime = Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim dRb As DataRow = DtHistoryKiosk.NewRow
        dRb(0) = startTime
        dRb(1) = startTime
        dRb(2) = "SONG COUNT"
        dRb(3) = 0
        Dim hargaPerLaguStr As Double = 0
        Try
            ' Same text-to-Double conversion as the package price. With an unparsable value the
            ' per-song price stays 0.
            hargaPerLaguStr = nupHargaPerLagu.Value.ToString & lblKomaUnlimitedCounter.Text & nupKomaPerLagu.Value.ToString("00")
        Catch
        End Try
        dRb(4) = hargaPerLaguStr
        dRb(5) = 0
        dRb(6) = "RUNNING"
        dRb(7) = "0"
        dRb(8) = ""
        dRb(9) = NamaOperator
        DtHistoryKiosk.Rows.Add(dRb)
        T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)


        FmTimerKiosk.StartTime = startTime
        ' The countdown length still comes from nupWaktu even though this mode records no end
        ' time.
        FmTimerKiosk.TotalWaktu = nupWaktu.Value
        FmTimerKiosk.ModeKiosk = "SONG COUNT"
        FmTimerKiosk.PakaiVoucher = False
        KioskNggoDanciNdarat = True
        FmTimerKiosk.Show(FmMusikLTC)
        Me.Close()

    End Sub


    Private Sub BtnReedem_Click(sender As Object, e As EventArgs) Handles btnReedem.Click

        ' An empty code is rejected before any table lookup.
        If tbVoucher.Text.Length <= 0 Then
            MsgBox("Isikan kode voucher")
            tbVoucher.Select()
            Exit Sub
        End If


        Dim dR() As DataRow = DtVoucher.Select("Voucher = '" & SafeFilter(tbVoucher.Text) & "'")
        If dR.Length > 0 Then


            ' A found voucher must have status column 5 equal to READY in any letter case. Any
            ' other value is reported as already used.
            If dR(0)(5).ToString.ToUpper <> "READY" Then
                MsgBox("Kode voucher sudah digunakan")
                tbVoucher.Select()
                Exit Sub
            End If

            If FmKonfirmasi.Visible Then Exit Sub

            FmKonfirmasi.ModePemakaian = "VOUCHER"
            ' Columns 1 to 4 of the voucher row are code, value, unit and price. They are passed
            ' as strings for the confirmation form to display.
            FmKonfirmasi.VoucherKode = dR(0)(1).ToString
            FmKonfirmasi.VoucherValue = dR(0)(2).ToString
            FmKonfirmasi.VoucherUnit = dR(0)(3).ToString
            FmKonfirmasi.VoucherHarga = dR(0)(4).ToString
            FmKonfirmasi.ShowDialog(Me)

            If FmKonfirmasi.konfirmasi = False Then Exit Sub

            ' A unit of MINUTE starts a time package. Every other unit falls through to a song
            ' package.
            If dR(0)(3).ToString.ToUpper = "MINUTE" Then

                Dim startTime = Now.ToString("yyyy-MM-dd HH:mm:ss")
                Dim dRb As DataRow = DtHistoryKiosk.NewRow
                dRb(0) = startTime

                ' vvRes defaults to 1, keeps 1 when the value does not parse, and is forced to 1
                ' when zero or negative. This keeps the division below away from zero. For value
                ' "30", the end is now + 30 minutes and the per-unit price is price / 30.
                Dim vvRes As Integer = 1
                Try
                    vvRes = CInt(dR(0)(2).ToString)
                Catch
                End Try

                If vvRes <= 0 Then vvRes = 1
                dRb(1) = Now.AddMinutes(vvRes).ToString("yyyy-MM-dd HH:mm:ss")
                dRb(2) = "TIME PACKAGE"
                dRb(3) = dR(0)(2).ToString

                Dim hargaPaketStr As Double = 0
                Try
                    ' Voucher prices are stored with "."; swapping in tandaKoma lets the implicit
                    ' culture conversion read them. For example, "15000.50" becomes "15000,50"
                    ' when tandaKoma is ",".
                    hargaPaketStr = dR(0)(4).ToString.Replace(".", tandaKoma)
                Catch
                End Try
                dRb(4) = (hargaPaketStr / vvRes).ToString

                dRb(5) = dR(0)(4).ToString
                dRb(6) = "RUNNING"
                dRb(7) = "0"
                dRb(8) = dR(0)(1).ToString
                dRb(9) = "Voucher Client"
                ' For voucher sessions the voucher code is the payment method, both in the row and
                ' in ModeBayar.
                ModeBayar = dR(0)(1).ToString

                DtHistoryKiosk.Rows.Add(dRb)
                T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)


                FmTimerKiosk.StartTime = startTime
                FmTimerKiosk.TotalWaktu = vvRes
                FmTimerKiosk.ModeKiosk = "TIME PACKAGE"
                FmTimerKiosk.PakaiVoucher = True
                FmTimerKiosk.KodeVoucher = dR(0)(1).ToString
                ' The voucher is marked USED only after confirmation and after the history row is
                ' added. Its table is then passed to T2F, so a cancelled dialog leaves it READY.
                dR(0)(5) = "USED"
                T2F(PathDtVoucher, vbTab, DtVoucher)
                KioskNggoDanciNdarat = True
                FmTimerKiosk.Show(FmMusikLTC)
                Me.Close()

            Else


                Dim startTime = Now.ToString("yyyy-MM-dd HH:mm:ss")
                Dim dRb As DataRow = DtHistoryKiosk.NewRow
                dRb(0) = startTime

                Dim vvRes As Integer = 1
                Try
                    vvRes = CInt(dR(0)(2).ToString)
                Catch
                End Try

                If vvRes <= 0 Then vvRes = 1
                ' In this branch the end time and TotalWaktu come from nupWaktu. The voucher value
                ' is used only as the song count and as the divisor for the per-unit price.
                dRb(1) = Now.AddMinutes(nupWaktu.Value).ToString("yyyy-MM-dd HH:mm:ss")
                dRb(2) = "SONG PACKAGE"
                dRb(3) = dR(0)(2).ToString

                Dim hargaPaketStr As Double = 0
                Try
                    hargaPaketStr = dR(0)(4).ToString.Replace(".", tandaKoma)
                Catch
                End Try
                dRb(4) = (hargaPaketStr / vvRes).ToString

                dRb(5) = dR(0)(4).ToString
                dRb(6) = "RUNNING"
                dRb(7) = "0"
                dRb(8) = dR(0)(1).ToString
                dRb(9) = "Voucher Client"
                ModeBayar = dR(0)(1).ToString
                DtHistoryKiosk.Rows.Add(dRb)
                T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)


                FmTimerKiosk.StartTime = startTime
                FmTimerKiosk.TotalWaktu = nupWaktu.Value
                FmTimerKiosk.ModeKiosk = "SONG PACKAGE"
                FmTimerKiosk.PakaiVoucher = True
                FmTimerKiosk.KodeVoucher = dR(0)(1).ToString
                dR(0)(5) = "USED"
                T2F(PathDtVoucher, vbTab, DtVoucher)
                KioskNggoDanciNdarat = True
                FmTimerKiosk.Show(FmMusikLTC)
                Me.Close()

            End If

        Else
            ' Reached when no DtVoucher row has this code.
            MsgBox("Kode voucher tidak valid")
            tbVoucher.Select()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Uses the same password gate as the session buttons. FmHistory is shown owned by this form,
    ''' and only if it is not already open.
    ''' </summary>
    Private Sub BtnHistory_Click(sender As Object, e As EventArgs) Handles btnHistory.Click

        If tbPassword.Text = PassAdmin Then
            NamaOperator = "Admin"
            If FmHistory.Visible = False Then FmHistory.Show(Me)
        Else

            Dim dR() As DataRow = DtOperator.Select("Password = '" & SafeFilter(tbPassword.Text) & "'")
            If dR.Length <= 0 Then
                MsgBox("Password tidak sesuai")
                tbPassword.Select()
                Exit Sub
            Else

                NamaOperator = dR(0)(0).ToString

                If FmHistory.Visible = False Then FmHistory.Show(Me)

            End If
        End If

    End Sub


    Private Sub TmrTaskManager_Tick(sender As Object, e As EventArgs) Handles tmrTaskManager.Tick
        ' The tick handler calls NutupTaskManager at most once every two seconds whatever the
        ' timer interval is. wTaskManager holds the time of the last call.
        If Now.Subtract(wTaskManager).TotalSeconds > 2 Then
            wTaskManager = Now
            NutupTaskManager()
        End If
    End Sub

#Region "Cetak"

    Private Sub PrintReceipt_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintReceipt.PrintPage

        ' Finds the history row whose Start matches IDCetakReceipt. When nothing matches, the page
        ' is left blank, but the ID is still cleared at the end.
        Dim drCrot() As DataRow = DtHistoryKiosk.Select("Start = '" & SafeFilter(IDCetakReceipt) & "'")
        If drCrot.Count > 0 Then

            Dim pWidth As Double = 280
            Dim pHeight As Double = 5
            Dim PMargin As Double = 0

            Dim ukFont As Integer = 9
            Dim namaFont As String = _
                     "Times New Roman"
            Try
                ' Font size comes from column 9 of the receipt settings row, falling back to 9.
                ' The name in column 1 is used only when listFont contains it.
                ukFont = dtReceiptn(0)(9).ToString
            Catch
            End Try
            If listFont.Contains(dtReceiptn(0)(1).ToString) = True Then
                namaFont = dtReceiptn(0)(1).ToString
            End If
            ' A "1" in column 2 selects the width, top and margin from the settings row. Any other
            ' value takes them from the printer's paper size and margin bounds.
            If dtReceiptn(0)(2).ToString = "1" Then
                Try
                    pWidth = CInt(dtReceiptn(0)(3).ToString)
                Catch
                End Try
                Try
                    pHeight = CInt(dtReceiptn(0)(5).ToString)
                Catch
                End Try
                Try
                    PMargin = CInt(dtReceiptn(0)(6).ToString)
                Catch
                End Try
            Else
                pWidth = e.PageSettings.PaperSize.Width
                pHeight = e.MarginBounds.Top
                PMargin = e.MarginBounds.Left
            End If

            Dim x0 As Double = 0
            ' The value column starts at 5/14 of the width, so a 280-wide receipt puts labels at 0
            ' and values at 100.
            Dim x05 As Double = 0.35714285714285715 * pWidth

            Dim fontJudul As New System.Drawing.Font(namaFont, _
                       ukFont + 2, System.Drawing.FontStyle.Bold)
            Dim fontJudulKedua As New System.Drawing.Font(namaFont, _
                       ukFont + 1, System.Drawing.FontStyle.Regular)
            Dim fontItem As New System.Drawing.Font(namaFont, _
                       ukFont, System.Drawing.FontStyle.Regular)
            Dim fontAngka As New System.Drawing.Font(namaFont, _
                       ukFont, System.Drawing.FontStyle.Regular)
            Dim fontAngkaBold As New System.Drawing.Font(namaFont, _
                       ukFont, System.Drawing.FontStyle.Bold)
            Dim fontAngkaItalic As New System.Drawing.Font(namaFont, _
                       ukFont, System.Drawing.FontStyle.Italic)
            Dim fontfooter As New System.Drawing.Font(namaFont, _
                       ukFont - 1, System.Drawing.FontStyle.Regular)

            Dim sF As New System.Drawing.SizeF
            sF = e.Graphics.MeasureString(TabelOption(35)(1).ToString, fontJudul)
            ' Each header line is centred as (width − text width) / 2, then pHeight moves down by
            ' that line's measured height.
            e.Graphics.DrawString(TabelOption(35)(1).ToString, fontJudul, Brushes.Black, CSng((pWidth - sF.Width) / 2), pHeight)
            pHeight += sF.Height
            sF = e.Graphics.MeasureString(TabelOption(36)(1).ToString, fontJudulKedua)
            e.Graphics.DrawString(TabelOption(36)(1).ToString, fontJudulKedua, Brushes.Black, CSng((pWidth - sF.Width) / 2), pHeight)
            pHeight += sF.Height
            sF = e.Graphics.MeasureString(TabelOption(37)(1).ToString, fontJudulKedua)
            e.Graphics.DrawString(TabelOption(37)(1).ToString, fontJudulKedua, Brushes.Black, CSng((pWidth - sF.Width) / 2), pHeight)
            ' From here on every row advances by the height measured for the third header line,
            ' not by the item font. The value then gets an extra 20% gap before the separator.
            pHeight += sF.Height * 1.2

            e.Graphics.DrawLine(Pens.DarkGreen, 0, CSng(pHeight), CSng(pWidth), CSng(pHeight))
            pHeight += sF.Height * 0.5
            e.Graphics.DrawString("Date", fontItem, Brushes.Black, x0, pHeight)
            ' Column 1 of the history row (the recorded end time) is what prints as Date.
            e.Graphics.DrawString(": " & drCrot(0)(1).ToString, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height
            e.Graphics.DrawString("Operator", fontItem, Brushes.Black, x0, pHeight)
            e.Graphics.DrawString(": " & drCrot(0)(9).ToString, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height
            e.Graphics.DrawString("Payment", fontItem, Brushes.Black, x0, pHeight)
            e.Graphics.DrawString(": " & drCrot(0)(8).ToString, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height
            e.Graphics.DrawString("Mode", fontItem, Brushes.Black, x0, pHeight)
            e.Graphics.DrawString(": " & drCrot(0)(2).ToString, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height
            e.Graphics.DrawString("Total Unit", fontItem, Brushes.Black, x0, pHeight)
            e.Graphics.DrawString(": " & drCrot(0)(3).ToString, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height
            e.Graphics.DrawString("Harga Per Unit", fontItem, Brushes.Black, x0, pHeight)
            Dim hargan As String = drCrot(0)(4).ToString
            Try
                ' Swaps "." for tandaKoma, then formats the number as currency for the current
                ' culture. If conversion fails, the stored text is printed unchanged.
                hargan = CDbl(hargan.Replace(".", tandaKoma)).ToString("C2")

            Catch
            End Try
            e.Graphics.DrawString(": " & hargan, fontItem, Brushes.Black, x05, pHeight)
            pHeight += sF.Height

            e.Graphics.DrawLine(Pens.DarkGreen, 0, CSng(pHeight), CSng(pWidth), CSng(pHeight))
            pHeight += sF.Height * 0.5
            e.Graphics.DrawString("Total Harga", fontAngkaBold, Brushes.Black, x0, pHeight)
            Dim hargaTotal As String = drCrot(0)(5).ToString
            Try
                hargaTotal = CDbl(hargaTotal.Replace(".", tandaKoma)).ToString("C2")

            Catch
            End Try
            e.Graphics.DrawString(": " & hargaTotal, fontAngkaBold, Brushes.Black, x05, pHeight)
            pHeight += sF.Height

            ' Each font is created anew for every page, so each is disposed here.
            fontJudul.Dispose()
            fontJudulKedua.Dispose()
            fontItem.Dispose()
            fontAngka.Dispose()
            fontAngkaBold.Dispose()
            fontAngkaItalic.Dispose()
            fontfooter.Dispose()

        End If

        ' The ID is cleared after every page, so the next print must set IDCetakReceipt again
        ' before it prints.
        IDCetakReceipt = ""

    End Sub

#End Region


End Class
