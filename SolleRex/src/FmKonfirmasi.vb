''' <summary>
''' Shows a dialog over FmKiosk that summarizes the chosen usage mode and its price. The caller sets
''' ModePemakaian, and for voucher use the Voucher fields, before showing the form. Load reads these
''' together with FmKiosk's price controls to build the summary text. After the form closes,
''' konfirmasi tells the caller whether the user confirmed, and ModeBayar holds the chosen payment
''' mode.
''' </summary>
Public Class FmKonfirmasi
    Friend konfirmasi As Boolean
    'Voucher , time count , time package , song count , song package
    Friend ModePemakaian As String
    Friend VoucherKode As String
    Friend VoucherUnit As String
    Friend VoucherValue As String
    Friend VoucherHarga As String

    Private Sub FmKonfirmasi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts invisible so that tmrNongol can fade it in.
        Me.Opacity = 0

        Me.Left = FmKiosk.Left + (FmKiosk.Width - Me.Width) / 2
        ' Vertical position uses only FmKiosk's height, measured from the top of the screen.
        Me.Top = (FmKiosk.Height - Me.Height) / 2

        Me.BackgroundImage = My.Resources.bg3
        ' Reset here so that closing the form by any route other than the confirm button leaves it
        ' False.
        konfirmasi = False

        If ModePemakaian = "TIME PACKAGE" Then
            Dim hargaTemp As Double = 0
            Try
                ' Price is rebuilt as text from the whole part, the separator label and a
                ' two-digit fraction. For example, 15, "," and 5 give "15,05", which CDbl reads as
                ' 15.05 under a comma-decimal culture. A failed parse leaves the price at 0.
                hargaTemp = CDbl(FmKiosk.nupHarga.Value.ToString & FmKiosk.lblKoma1.Text & FmKiosk.nupBelakangKomaPaket.Value.ToString("00"))
            Catch
            End Try

            lblPemakaian.Text = "Waktu : " & FmKiosk.nupWaktu.Value.ToString & " menit. Harga " & hargaTemp.ToString("C2")

        ElseIf ModePemakaian = "TIME COUNT" Then
            Dim hargaTemp As Double = 0
            Try
                hargaTemp = CDbl(FmKiosk.nupHargaPermenit.Value.ToString & FmKiosk.lblKoma2.Text & FmKiosk.nupBelakangKomaPermenit.Value.ToString("00"))
            Catch
            End Try
            lblPemakaian.Text = "Waktu tidak dibatasi Harga : " & hargaTemp.ToString("C2") & " per menit"

        ElseIf ModePemakaian = "SONG PACKAGE" Then
            Dim hargaTemp As Double = 0
            Try
                hargaTemp = CDbl(FmKiosk.nupHargaPaketCounter.Value.ToString & FmKiosk.lblKomaPaketCounter.Text & FmKiosk.nupKomaPaketCounter.Value.ToString("00"))
            Catch
            End Try

            lblPemakaian.Text = "Counter : " & FmKiosk.nupPaketCounter.Value.ToString & " song. Harga " & hargaTemp.ToString("C2")

        ElseIf ModePemakaian = "SONG COUNT" Then
            Dim hargaTemp As Double = 0
            Try
                hargaTemp = CDbl(FmKiosk.nupHargaPerLagu.Value.ToString & FmKiosk.lblKomaUnlimitedCounter.Text & FmKiosk.nupKomaPerLagu.Value.ToString("00"))
            Catch
            End Try

            lblPemakaian.Text = "Jumlah lagu tidak dibatasi Harga : " & hargaTemp.ToString("C2") & " per lagu"

        Else
            ' Any mode not matched above is treated as a voucher, and the voucher label takes the
            ' place of the payment choice panel.
            pnlPayment.Visible = False
            lblVoucher.Visible = True
            lblVoucher.Bounds = pnlPayment.Bounds

            lblVoucher.Text = "Voucher : " & VoucherKode
            If VoucherUnit.ToUpper = "MINUTE" Then
                Dim hargaTemp As Double = 0
                Try
                    ' The dot decimal is swapped for tandaKoma so that CDbl parses the price with
                    ' the local separator.
                    hargaTemp = CDbl(VoucherHarga.Replace(".", tandaKoma))
                Catch
                End Try
                lblPemakaian.Text = "Waktu : " & VoucherValue & " menit. Harga " & hargaTemp.ToString("C2")
            Else
                Dim hargaTemp As Double = 0
                Try
                    hargaTemp = CDbl(VoucherHarga.Replace(".", tandaKoma))
                Catch
                End Try
                lblPemakaian.Text = "Counter : " & VoucherValue & " lagu. Harga " & hargaTemp.ToString("C2")
            End If

        End If
        Me.tmrNongol.Start()
    End Sub

    Private Sub BtnKonfirmasi_Click(sender As Object, e As EventArgs) Handles btnKonfirmasi.Click
        konfirmasi = True

        If Me.rbCard.Checked Then
            ModeBayar = "CARD"
        Else
            ModeBayar = "CASH"
        End If
        ' Voucher mode overrides the card or cash choice.
        If ModePemakaian = "VOUCHER" Then
            ModeBayar = "VOUCHER"
        End If

        Me.Close()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        konfirmasi = False
        Me.Close()
    End Sub

    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles tmrNongol.Tick
        ' Opacity rises by 0.2 per tick. Once it reaches 0.8, the timer stops and the form becomes
        ' fully opaque.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            Me.tmrNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub
End Class
