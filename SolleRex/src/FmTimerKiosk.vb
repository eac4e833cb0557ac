' Shows a thin timer strip for one kiosk session, centred at the top of FmMusikLTC. Load reads the
' session from the DtHistoryKiosk row whose Start column equals StartTime, then starts tmrKiosk.
' Each tick recomputes the elapsed seconds from the start timestamp and redraws the count-up, the
' countdown or the song count for ModeKiosk. TambahWaktu, SwitchUnlimited and Ngcredit change that
' row during the session, and each Stop method closes it out and persists it through T2F. Callers
' must set StartTime and ModeKiosk before the form loads, and the form refuses to close until a
' Stop method or LaKpoP sets TimerReadyNdarat.
Imports System.Globalization

Public Class FmTimerKiosk

    ''' <summary>
    ''' Holds the session start as "yyyy-MM-dd HH:mm:ss" text. It is the key for every history row
    ''' lookup and becomes IDCetakReceipt when a receipt is requested.
    ''' </summary>
    Friend StartTime As String
    ''' <summary>
    ''' In package modes this is the package length in minutes. In TIME COUNT each tick overwrites
    ''' it with the whole minutes elapsed.
    ''' </summary>
    Friend TotalWaktu As Int32
    Friend ModeKiosk As String
    Friend wMulai As Date
    ''' <summary>
    ''' Holds the seconds since wMulai. Assigning the Double from TotalSeconds to Int32 rounds it to
    ''' a whole second.
    ''' </summary>
    Friend waktuBerjalan As Int32
    ''' <summary>
    ''' Holds the package length in seconds (TotalWaktu * 60). Only the package modes compare it
    ''' with waktuBerjalan.
    ''' </summary>
    Friend totalDetik As Int64
    ''' <summary>
    ''' While this is False, FormClosing cancels every close unless Tuhu2Ndarat is set.
    ''' </summary>
    Dim TimerReadyNdarat As Boolean

    Friend JumlahUnit As Int32
    Friend UnitTerpakai As Int32
    Friend HargaPerUnit As Double
    Friend PakaiVoucher As Boolean
    Friend KodeVoucher As String

    Dim altTime As Date
    ''' <summary>
    ''' Counts blink toggles. TmrBlink_Tick stops after 16 of them, and Ngcredit resets the count
    ''' before it starts a new run.
    ''' </summary>
    Dim ctrBlink As Int32 = 0

    ''' <summary>
    ''' Allows the close when Tuhu2Ndarat or TimerReadyNdarat is True, and stops the blink timer
    ''' only in the second case.
    ''' </summary>
    Private Sub FmTimerKiosk_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Tuhu2Ndarat Then
            If Not TimerReadyNdarat Then
                e.Cancel = True
                Exit Sub
            Else
                tmrBlink.Stop()
            End If
        End If

    End Sub

    Private Sub FmTimerKiosk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The starting width fits the main label plus 3 px. The song modes widen the strip further
        ' down so the alternate panel fits.
        Me.Width = lblWaktu.Right + 3

        JumlahUnit = 0
        UnitTerpakai = 0

        lblWaktu.BorderStyle = BorderStyle.Fixed3D
        lblWaktu.ForeColor = Color.White

        pnlAlternate.Visible = False

        Me.Opacity = 0.9

        ' ParseExact throws if StartTime does not match this exact pattern, so the caller must
        ' store the start in that format.
        wMulai = Date.ParseExact(StartTime, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        waktuBerjalan = Now().Subtract(wMulai).TotalSeconds

        HargaPerUnit = 0.0

        ' Only the first matching row is used. The code reads column 3 as the unit count, column 4
        ' as the price per unit and column 7 as the units used.
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            Try
                ' If a conversion fails, the empty Catch keeps whatever was already assigned. A
                ' bad column 3 leaves both counts at 0, and a bad column 7 keeps the column 3
                ' value.
                JumlahUnit = drHistory(0)(3).ToString
                UnitTerpakai = drHistory(0)(7).ToString
            Catch ex As Exception
            End Try
            Try
                ' The price is stored with a dot decimal. The dot is swapped for tandaKoma before
                ' the implicit conversion, and a failure leaves the 0.0 set above.
                HargaPerUnit = drHistory(0)(4).ToString.Replace(".", tandaKoma)
            Catch ex As Exception
            End Try


            ' In TIME PACKAGE the unit count is minutes. In SONG PACKAGE each song is worth
            ' TabelOption(34)(1) minutes, with 1 as the default: 3 songs at 5 minutes each give 15
            ' minutes, so totalDetik is 900.
            If ModeKiosk = "TIME PACKAGE" Then
                TotalWaktu = JumlahUnit
            ElseIf ModeKiosk = "SONG PACKAGE" Then
                Dim jumlahPerPaket As Int32 = 1
                Try
                    jumlahPerPaket = TabelOption(34)(1).ToString
                Catch ex As Exception
                End Try
                TotalWaktu = jumlahPerPaket * JumlahUnit
            End If
        End If

        ' The count modes do not set TotalWaktu here, so totalDetik is meaningful only for the two
        ' package modes.
        totalDetik = (TotalWaktu * 60)

        If ModeKiosk = "TIME COUNT" Then
            ' TimeSpan.ToString gives hh:mm:ss, so 3725 seconds shows as 01:02:05. A package that
            ' has already run out shows a negative value until the first tick stops it.
            lblWaktu.Text = TimeSpan.FromSeconds(waktuBerjalan).ToString

        ElseIf ModeKiosk = "TIME PACKAGE" Then
            lblWaktu.Text = TimeSpan.FromSeconds(totalDetik - waktuBerjalan).ToString

        ElseIf ModeKiosk = "SONG PACKAGE" Then
            pnlAlternate.Visible = True
            lblWaktu.Text = "Sisa : " + (JumlahUnit - UnitTerpakai).ToString + " lagu"
            lblAltTime.Text = TimeSpan.FromSeconds(totalDetik - waktuBerjalan).ToString

            Me.Width = pnlAlternate.Right + 3

        ElseIf ModeKiosk = "SONG COUNT" Then
            pnlAlternate.Visible = True
            lblWaktu.Text = "Digunakan : " + UnitTerpakai.ToString + " lagu"
            lblAltTime.Text = TimeSpan.FromSeconds(waktuBerjalan).ToString

            Me.Width = pnlAlternate.Right + 3

        End If

        ' The strip is centered on FmMusikLTC. A width of 1024 with a 483-wide strip gives 270.5, which
        ' is rounded on assignment.
        Me.Left = FmMusikLTC.Left + ((FmMusikLTC.Width - Me.Width) / 2)
        Me.Top = 0

        ' Closing is locked until a Stop method or LaKpoP unlocks it.
        TimerReadyNdarat = False
        tmrKiosk.Start()
    End Sub

    Private Sub TmrKiosk_Tick(sender As System.Object, e As System.EventArgs) Handles tmrKiosk.Tick
        ' Elapsed time comes from the wall clock rather than from a counter, so late or skipped
        ' ticks cause no drift.
        waktuBerjalan = Now().Subtract(wMulai).TotalSeconds

        If ModeKiosk = "TIME COUNT" Then
            ' The division is floating point before the floor, so 179 seconds gives 2 minutes.
            TotalWaktu = Math.Floor(waktuBerjalan / 60)
            lblWaktu.Text = TimeSpan.FromSeconds(waktuBerjalan).ToString

        ElseIf ModeKiosk = "TIME PACKAGE" Then

            lblWaktu.Text = TimeSpan.FromSeconds(totalDetik - waktuBerjalan).ToString

            ' The timer is stopped before StopPaket, which can show a modal message box, so a
            ' later tick cannot call StopPaket again.
            If (totalDetik - waktuBerjalan) <= 0 Then
                tmrKiosk.Stop()
                StopPaket()
            ElseIf (totalDetik - waktuBerjalan) <= 300 Then
                If lblWaktu.ForeColor = Color.White Then
                    lblWaktu.ForeColor = Color.Blue
                    lblWaktu.BorderStyle = BorderStyle.None
                Else
                    lblWaktu.ForeColor = Color.White
                    lblWaktu.BorderStyle = BorderStyle.Fixed3D
                End If
            End If

        ElseIf ModeKiosk = "SONG PACKAGE" Then
            lblAltTime.Text = TimeSpan.FromSeconds(totalDetik - waktuBerjalan).ToString

            If (totalDetik - waktuBerjalan) <= 0 Then
                tmrKiosk.Stop()
                StopPaket()
            ElseIf (totalDetik - waktuBerjalan) <= 300 Then
                ' SONG PACKAGE flashes the panel background instead, so the song-count label stays
                ' readable.
                If pnlAlternate.BackColor = Color.Black Then
                    pnlAlternate.BackColor = Color.Blue
                Else
                    pnlAlternate.BackColor = Color.Black
                End If
            End If

            ' This is refreshed on every tick because Ngcredit can change UnitTerpakai between
            ' ticks.
            lblWaktu.Text = "Sisa : " + (JumlahUnit - UnitTerpakai).ToString + " lagu"

        ElseIf ModeKiosk = "SONG COUNT" Then
            lblAltTime.Text = TimeSpan.FromSeconds(waktuBerjalan).ToString
            lblWaktu.Text = "Digunakan : " + UnitTerpakai.ToString + " lagu"

        End If

    End Sub

    ''' <summary>
    ''' Ends a package session by writing the end time to column 1, COMPLETE to column 6 and
    ''' ModeBayar to column 8. Columns 3 to 5 keep their values, so the amount already recorded
    ''' stands.
    ''' </summary>
    Friend Sub StopPaket()
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            drHistory(0)(1) = Now().ToString("yyyy-MM-dd HH:mm:ss")
            drHistory(0)(6) = "COMPLETE"
            drHistory(0)(8) = ModeBayar
            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        ' This must be set before Me.Close, or FormClosing would cancel the close.
        TimerReadyNdarat = True
        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If

        ' A "1" in receipt column 10 asks before flagging a print, a "0" flags it without asking,
        ' and any other value flags nothing.
        If dtReceiptn(0)(10).ToString = "1" Then
            If MsgBox("Print Receipt?", vbYesNo, "Konfirmasi Print") = MsgBoxResult.Yes Then
                CetakReceiptn = True
                IDCetakReceipt = StartTime
            End If
        ElseIf dtReceiptn(0)(10).ToString = "0" Then
            CetakReceiptn = True
            IDCetakReceipt = StartTime
        End If

        Me.Close()

        If Not FmKiosk.Visible Then
            ' The kiosk form is shown again, with FormGrid as its owner, only if it is hidden.
            FmKiosk.Show(FormGrid)
        End If
    End Sub

    ''' <summary>
    ''' Ends a TIME COUNT session and bills the whole minutes used. For example, 1830 seconds gives
    ''' 30 minutes, and at 1.50 per minute column 5 becomes "45.00".
    ''' </summary>
    Friend Sub StopUnlimited()
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            drHistory(0)(1) = Now().ToString("yyyy-MM-dd HH:mm:ss")

            drHistory(0)(3) = Math.Floor(waktuBerjalan / 60).ToString

            Dim jmlUnit As Integer = 0
            Dim hrg As Double = 0.0
            Try
                ' Column 3 is read back through the same string conversion that the price uses. If
                ' either conversion fails, the amount falls to 0.
                jmlUnit = drHistory(0)(3).ToString
                hrg = drHistory(0)(4).ToString.Replace(".", tandaKoma)
            Catch ex As Exception
            End Try
            ' F2 formats with the current culture's separator, so a comma is turned back into a
            ' dot to keep the stored format.
            drHistory(0)(5) = (jmlUnit * hrg).ToString("F2").Replace(",", ".")

            drHistory(0)(6) = "COMPLETE"
            drHistory(0)(8) = ModeBayar
            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        TimerReadyNdarat = True
        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If

        If dtReceiptn(0)(10).ToString = "1" Then
            If MsgBox("Print Receipt?", vbYesNo, "Konfirmasi Print") = MsgBoxResult.Yes Then
                CetakReceiptn = True
                IDCetakReceipt = StartTime
            End If
        ElseIf dtReceiptn(0)(10).ToString = "0" Then
            CetakReceiptn = True
            IDCetakReceipt = StartTime
        End If

        Me.Close()

        If Not FmKiosk.Visible Then
            FmKiosk.Show(FormGrid)
        End If
    End Sub

    ''' <summary>
    ''' Ends a SONG COUNT session and bills the songs used: 7 songs at 2.50 give "17.50" in column
    ''' 5.
    ''' </summary>
    Friend Sub StopCounterUnlimited()
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            drHistory(0)(1) = Now().ToString("yyyy-MM-dd HH:mm:ss")

            drHistory(0)(3) = UnitTerpakai

            Dim hrg As Double = 0.0
            Try
                hrg = drHistory(0)(4).ToString.Replace(".", tandaKoma)
            Catch ex As Exception
            End Try
            drHistory(0)(5) = (UnitTerpakai * hrg).ToString("F2").Replace(",", ".")

            drHistory(0)(6) = "COMPLETE"
            drHistory(0)(8) = ModeBayar
            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        TimerReadyNdarat = True
        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If

        If dtReceiptn(0)(10).ToString = "1" Then
            If MsgBox("Print Receipt?", vbYesNo, "Konfirmasi Print") = MsgBoxResult.Yes Then
                CetakReceiptn = True
                IDCetakReceipt = StartTime
            End If
        ElseIf dtReceiptn(0)(10).ToString = "0" Then
            CetakReceiptn = True
            IDCetakReceipt = StartTime
        End If

        Me.Close()

        If Not FmKiosk.Visible Then
            FmKiosk.Show(FormGrid)
        End If
    End Sub

    ''' <summary>
    ''' Writes the same columns as StopPaket and leaves the stored units and amount untouched.
    ''' </summary>
    Friend Sub StopCounterPaket()
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            drHistory(0)(1) = Now().ToString("yyyy-MM-dd HH:mm:ss")

            drHistory(0)(6) = "COMPLETE"
            drHistory(0)(8) = ModeBayar
            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        TimerReadyNdarat = True
        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If

        If dtReceiptn(0)(10).ToString = "1" Then
            If MsgBox("Print Receipt?", vbYesNo, "Konfirmasi Print") = MsgBoxResult.Yes Then
                CetakReceiptn = True
                IDCetakReceipt = StartTime
            End If
        ElseIf dtReceiptn(0)(10).ToString = "0" Then
            CetakReceiptn = True
            IDCetakReceipt = StartTime
        End If

        Me.Close()

        If Not FmKiosk.Visible Then
            FmKiosk.Show(FormGrid)
        End If
    End Sub

    ''' <summary>
    ''' Extends a package. In TIME PACKAGE _waktuna is minutes, and in SONG PACKAGE it is songs. For
    ''' example, 2 extra songs at 4 minutes each add 8 minutes, which is 480 seconds. In the count
    ''' modes only the amount changes.
    ''' </summary>
    Friend Sub TambahWaktu(_waktuna As Int32, _tambahanBiaya As Double)
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            Dim biaya As Double = 0.0
            Try
                biaya = drHistory(0)(5).ToString.Replace(".", tandaKoma)
            Catch ex As Exception
            End Try
            biaya += _tambahanBiaya

            If ModeKiosk = "TIME PACKAGE" Then
                TotalWaktu += _waktuna
                drHistory(0)(3) = TotalWaktu.ToString
            ElseIf ModeKiosk = "SONG PACKAGE" Then
                JumlahUnit += _waktuna
                Dim jumlahPerPaket As Int32 = 1
                Try
                    jumlahPerPaket = TabelOption(34)(1).ToString
                Catch ex As Exception
                End Try
                TotalWaktu += jumlahPerPaket * _waktuna
                drHistory(0)(3) = JumlahUnit.ToString
            End If
            ' totalDetik is recomputed here so the next tick counts down to the new end.
            totalDetik = (TotalWaktu * 60)

            drHistory(0)(5) = biaya.ToString("F2").Replace(",", ".")

            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turns a package into open counting at the given price per unit. Package and count song modes
    ''' share the panel layout set in Load, and the tick handler picks up the new mode on its next
    ''' run.
    ''' </summary>
    Friend Sub SwitchUnlimited(_hargaPerMenit As Double)
        If ModeKiosk = "TIME PACKAGE" Then
            ModeKiosk = "TIME COUNT"
        ElseIf ModeKiosk = "SONG PACKAGE" Then
            ModeKiosk = "SONG COUNT"
        End If

        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            drHistory(0)(2) = ModeKiosk
            drHistory(0)(4) = _hargaPerMenit.ToString("F2").Replace(",", ".")

            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If

        If FmTambahWaktu.Visible Then
            FmTambahWaktu.Close()
        End If
    End Sub

    ''' <summary>
    ''' Records one song played. It first reloads both counts from the row so the form's values
    ''' follow the stored ones.
    ''' </summary>
    Friend Sub Ngcredit()
        Dim drHistory() As DataRow = DtHistoryKiosk.Select("Start = '" + SafeFilter(StartTime) + "'")
        If drHistory.Length > 0 Then
            Try
                JumlahUnit = drHistory(0)(3).ToString
                UnitTerpakai = drHistory(0)(7).ToString
            Catch ex As Exception
            End Try

            UnitTerpakai += 1
            drHistory(0)(7) = UnitTerpakai.ToString

            If ModeKiosk = "SONG COUNT" Then
                ' In SONG COUNT the unit column always equals the songs used, so the count goes on.
                JumlahUnit = UnitTerpakai
                drHistory(0)(3) = UnitTerpakai.ToString
                lblWaktu.Text = "Digunakan : " + UnitTerpakai.ToString + " lagu"
            Else
                lblWaktu.Text = "Sisa : " + (JumlahUnit - UnitTerpakai).ToString + " lagu"
            End If

            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)

            ' A credit that arrives during a blink run does not restart the run.
            If Not tmrBlink.Enabled Then
                ctrBlink = 0
                tmrBlink.Start()
            End If

            ' The check is strictly below zero. With 5 songs bought, the fifth credit leaves 0 and
            ' the session continues, and the sixth gives -1 and calls StopPaket. In SONG COUNT the
            ' two counts are equal, so this never fires.
            If (JumlahUnit - UnitTerpakai) < 0 Then
                StopPaket()
            End If

        End If
    End Sub

    Private Sub TmrBlink_Tick(sender As System.Object, e As System.EventArgs) Handles tmrBlink.Tick
        ' 16 toggles make 8 flashes, after which the label is reset to white on black.
        If ctrBlink < 16 Then
            If lblWaktu.BackColor = Color.Black Then
                lblWaktu.BackColor = Color.White
                lblWaktu.ForeColor = Color.Black
            Else
                lblWaktu.BackColor = Color.Black
                lblWaktu.ForeColor = Color.White
            End If
            ctrBlink += 1
        Else
            tmrBlink.Stop()
            lblWaktu.BackColor = Color.Black
            lblWaktu.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Shows a licence message, unlocks closing and closes the form without writing the history row
    ''' or showing FmKiosk again.
    ''' </summary>
    Friend Sub LaKpoP()
        MsgBox("Personal lisensi! Dapatkan lisensi untuk KIOSK mode!")
        TimerReadyNdarat = True
        Me.Close()
    End Sub

End Class
