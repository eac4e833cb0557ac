''' <summary>
''' Kiosk settings form that loads option table rows 31 to 37 into its controls, fades itself in,
''' and on Apply writes the controls back to the same rows and saves the whole table to option.cfg.
''' Prices are kept as "whole.fraction" strings split across two numeric boxes. The other buttons
''' open related kiosk setup forms owned by this one.
''' </summary>
Public Class FmKioskSetup
    Private Sub FmKioskSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts fully transparent so the form appears only after its controls are filled, when
        ' TimerNongol fades it in.
        Me.Opacity = 0
        Me.Bounds = FmAdmin.Bounds
        ' Centres the panel inside the form, which was just sized to cover FmAdmin.
        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2
        PanelUtama.BackgroundImage = My.Resources.tabel_lagu_border

        ' Only the text "1" turns kiosk mode on, and any other value leaves it off.
        If TabelOption(31)(1).ToString = "1" Then
            cbKioskMode.Checked = True
        Else
            cbKioskMode.Checked = False
        End If

        lblKoma1.Text = tandaKoma
        lblKoma2.Text = tandaKoma

        ' A price such as "3.25" splits into 3 and 25. Each part loads in its own Try, so a
        ' missing fraction or an out-of-range value leaves that box at its current value.
        Dim nilai1 As String() = TabelOption(32)(1).ToString.Split(".")
        Try
            nupHargaPerMenit.Value = CInt(nilai1(0))
        Catch
        End Try
        Try
            nupBelakangKomaPerMenit.Value = CInt(nilai1(1))
        Catch
        End Try

        Dim nilai2 As String() = TabelOption(33)(1).ToString.Split(".")
        Try
            nupHargaPerLagu.Value = CInt(nilai2(0))
        Catch
        End Try
        Try
            nupBelakangKomaPerLagu.Value = CInt(nilai2(1))
        Catch
        End Try
        Try
            ' Uses the same silent fallback as the prices when the stored value does not parse or
            ' fit the box.
            nupWaktu.Value = CInt(TabelOption(34)(1).ToString)
        Catch
        End Try

        tbHeadline1.Text = TabelOption(35)(1).ToString
        tbHeadline2.Text = TabelOption(36)(1).ToString
        tbHeadline3.Text = TabelOption(37)(1).ToString

        TimerNongol.Start()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If cbKioskMode.Checked Then
            TabelOption(31)(1) = "1"
        Else
            TabelOption(31)(1) = "0"
        End If
        ' Rebuilds the "whole.fraction" form that Load splits, so 3 and 25 give "3.25".
        TabelOption(32)(1) = nupHargaPerMenit.Value.ToString & "." & nupBelakangKomaPerMenit.Value.ToString
        TabelOption(33)(1) = nupHargaPerLagu.Value.ToString & "." & nupBelakangKomaPerLagu.Value.ToString

        TabelOption(34)(1) = nupWaktu.Value.ToString
        TabelOption(35)(1) = tbHeadline1.Text
        TabelOption(36)(1) = tbHeadline2.Text
        TabelOption(37)(1) = tbHeadline3.Text

        ' Until this call, the changes exist only in the in-memory table. Cancel and Close skip
        ' it, so those changes stay in memory but are not saved to the file.
        T2F(Application.StartupPath & "\JaldaLia\data\option.cfg", vbTab, TabelOption)

        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSetupPackageTime_Click(sender As Object, e As EventArgs) Handles btnSetupPackageTime.Click
        ' The Visible check means a second click does nothing while the form is already open.
        If Not FmSetupWaktuKiosk.Visible Then FmSetupWaktuKiosk.Show(Me)
    End Sub

    Private Sub btnSetupCounter_Click(sender As Object, e As EventArgs) Handles btnSetupCounter.Click
        If Not FmSetupCounterKiosk.Visible Then FmSetupCounterKiosk.Show(Me)
    End Sub

    Private Sub btnOperator_Click(sender As Object, e As EventArgs) Handles btnOperator.Click
        If Not FmOperatorKioskSetup.Visible Then FmOperatorKioskSetup.Show(Me)
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Opacity climbs by 0.3 per tick until it reaches about 0.9, then the timer stops and
        ' opacity snaps to 1.
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.3
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub

    Private Sub btnVoucherSetup_Click(sender As Object, e As EventArgs) Handles btnVoucherSetup.Click
        If Not FmVoucherKioskSetup.Visible Then FmVoucherKioskSetup.Show(Me)
    End Sub

    Private Sub btnReceiptSetup_Click(sender As Object, e As EventArgs) Handles btnReceiptSetup.Click
        ' Unlike the other setup buttons, this opens its form modally and blocks this form until
        ' it closes.
        If Not FmReceiptnSetup.Visible Then FmReceiptnSetup.ShowDialog(Me)
    End Sub
End Class
