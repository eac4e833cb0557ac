' Lays out and drives an on-screen keyboard inside pnlKibod. AturTombolKibodQWERT sizes and places
' every key from the panel's size at the moment it runs, then calls KeKecil so the letter keys
' start lowercase. btnCaps switches the letter captions between KeKecil and KeBesar and keeps its
' state in its own Tag. Every character, digit, Space, Backspace and Clear key shares one click
' handler, which reads the SiPokus string to pick a target. Numeric fields are rebuilt as digit
' strings, while tbVoucher and tbPassword are edited at the caret. Text keys insert their caption,
' so the Caps state decides the case typed, but the numeric targets append fixed digit literals
' and ignore it.
Partial Public Class FmKiosk
    Inherits Form

#Region "KIBOD QWERT"
    ''' <summary>
    ''' Computes key sizes from pnlKibod's current Width and Height and sets positions once; nothing
    ''' here reacts to later resizing, so it has to run again if the panel size changes. Example for
    ''' a 716 x 154 panel: tinggi = 50 and lebar = 50; rows start at Top 1, 52 and 103; Backspace
    ''' starts at 612 and is 104 wide; the last keys of rows two and three start at 663 and are 53
    ''' wide.
    ''' </summary>
    Private Sub AturTombolKibodQWERT()
        Dim Gaya = FontStyle.Regular
        ' Three rows, with 4 pixels kept for the 1-pixel margins above, between and below them.
        ' "/" yields a Double and CInt rounds to the nearest integer, with .5 going to the even
        ' one. When the division is exact, the third row ends one pixel above the panel's bottom
        ' edge.
        Dim tinggi = CInt((pnlKibod.Height - 4) / 3)
        ' Fourteen key slots across, with 16 pixels kept for the 1-pixel gaps. Any rounding slack
        ' is absorbed by stretching each row's last key to the right edge further down.
        Dim lebar = CInt((pnlKibod.Width - 16) / 14)
        Dim lbr = lebar * 14
        Dim sisadiv = pnlKibod.Width - lbr
        ' The caption size is 40% of the key height, in points; for example, 50-pixel keys get a
        ' 20-point font in the Fontku family.
        Dim pkt = CInt(0.4 * tinggi)
        ' One new Font object is created per call and shared by every key it is assigned to.
        Dim FontTombol = New Font(Fontku, pkt, Gaya, GraphicsUnit.Point)
        ' Every control in the panel first gets the same height, width and font. The placement
        ' code below then sets Left and Top for each key and overrides the width of the keys that
        ' end a row.
        For Each TombolKibod As Control In pnlKibod.Controls
            With TombolKibod
                .Height = tinggi
                .Width = lebar
                .Font = FontTombol
                ' Space and Backspace take two slots plus the 1-pixel gap between them.
                ' Backspace's width is replaced again further down, when it is stretched to the
                ' panel edge.
                If TombolKibod Is btSpasi Then
                    .Width = 2 * lebar + 1
                ElseIf TombolKibod Is btBackspace Then
                    .Width = 2 * lebar + 1
                Else
                    .Font = FontTombol
                End If
            End With
        Next
        'ROW 1
        btQ.Left = 0 * lebar
        ' A key in slot i sits at i * lebar + i, which leaves a 1-pixel gap between neighbours;
        ' row one starts at Top 1.
        btQ.Top = 1
        btW.Left = 1 * lebar + 1
        btW.Top = 1
        btE.Left = 2 * lebar + 2
        btE.Top = 1
        btR.Left = 3 * lebar + 3
        btR.Top = 1
        btT.Left = 4 * lebar + 4
        btT.Top = 1
        btY.Left = 5 * lebar + 5
        btY.Top = 1
        btU.Left = 6 * lebar + 6
        btU.Top = 1
        btI.Left = 7 * lebar + 7
        btI.Top = 1
        btO.Left = 8 * lebar + 8
        btO.Top = 1
        btP.Left = 9 * lebar + 9
        btP.Top = 1
        btGaris.Left = 10 * lebar + 10
        btGaris.Top = 1
        btKutip.Left = 11 * lebar + 11
        btKutip.Top = 1
        btBackspace.Left = 12 * lebar + 12
        btBackspace.Top = 1
        ' Backspace is in slot 12 and ends row one, so it runs to the right edge and covers slots
        ' 12 and 13 plus whatever rounding left over.
        btBackspace.Width = pnlKibod.Width - btBackspace.Left
        'ROW 2
        btA.Left = 0 * lebar
        ' Row two starts one gap below row one: 1 + tinggi + 1.
        btA.Top = tinggi + 2
        btS.Left = 1 * lebar + 1
        btS.Top = tinggi + 2
        btD.Left = 2 * lebar + 2
        btD.Top = tinggi + 2
        btF.Left = 3 * lebar + 3
        btF.Top = tinggi + 2
        btG.Left = 4 * lebar + 4
        btG.Top = tinggi + 2
        btH.Left = 5 * lebar + 5
        btH.Top = tinggi + 2
        btJ.Left = 6 * lebar + 6
        btJ.Top = tinggi + 2
        btK.Left = 7 * lebar + 7
        btK.Top = tinggi + 2
        btL.Left = 8 * lebar + 8
        btL.Top = tinggi + 2
        bt1.Left = 9 * lebar + 9
        bt1.Top = tinggi + 2
        bt2.Left = 10 * lebar + 10
        bt2.Top = tinggi + 2
        bt3.Left = 11 * lebar + 11
        bt3.Top = tinggi + 2
        bt4.Left = 12 * lebar + 12
        bt4.Top = tinggi + 2
        bt5.Left = 13 * lebar + 13
        bt5.Top = tinggi + 2
        ' bt5 is in slot 13 and is stretched to the right edge, so rounding in lebar leaves no
        ' strip of empty panel after it.
        bt5.Width = pnlKibod.Width - bt5.Left
        'Row 3
        btZ.Left = 0
        ' Row three starts at the top margin plus two rows and two gaps: 2 * tinggi + 3.
        btZ.Top = 2 * tinggi + 3
        ' The first term is always zero, so btX lands on slot 1 at lebar + 1, like the other keys.
        btX.Left = 0 * CInt(lebar / 2) + 1 * lebar + 1
        btX.Top = 2 * tinggi + 3
        btC.Left = 2 * lebar + 2
        btC.Top = 2 * tinggi + 3
        btV.Left = 3 * lebar + 3
        btV.Top = 2 * tinggi + 3
        btB.Left = 4 * lebar + 4
        btB.Top = 2 * tinggi + 3
        btN.Left = 5 * lebar + 5
        btN.Top = 2 * tinggi + 3
        btM.Left = 6 * lebar + 6
        btM.Top = 2 * tinggi + 3
        ' Space covers slots 7 and 8, since its width is 2 * lebar + 1, so the digit keys resume
        ' at slot 9.
        btSpasi.Left = 7 * lebar + 7
        btSpasi.Top = 2 * tinggi + 3
        bt6.Left = 9 * lebar + 9
        bt6.Top = 2 * tinggi + 3
        bt7.Left = 10 * lebar + 10
        bt7.Top = 2 * tinggi + 3
        bt8.Left = 11 * lebar + 11
        bt8.Top = 2 * tinggi + 3
        bt9.Left = 12 * lebar + 12
        bt9.Top = 2 * tinggi + 3
        bt0.Left = 13 * lebar + 13
        bt0.Top = 2 * tinggi + 3
        ' bt0 is stretched to the right edge for the same reason as bt5.
        bt0.Width = pnlKibod.Width - bt0.Left
        ' btnCaps and btnClear get the key font explicitly; if they belong to pnlKibod, this
        ' repeats what the loop already did.
        btnCaps.Font = FontTombol
        btnClear.Font = FontTombol
        'BACALAH HURUF KECIL
        KeKecil()
    End Sub
    ''' <summary>
    ''' Sets lowercase captions on the 26 letter keys. The shared click handler inserts a key's Text
    ''' into the text boxes, so these captions decide what gets typed. It is called at the end of
    ''' layout and whenever Caps is switched off.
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
    ''' Toggles the letter captions and uses btnCaps.Tag as the state flag and an orange background
    ''' as the visible cue. Tag must already hold a value before the first click, because ToString
    ''' is called on it directly.
    ''' </summary>
    Private Sub BtnCaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaps.Click
        ' Only a Tag equal to "KECIL" counts as the lowercase state. Any other value is treated as
        ' uppercase, so the press returns the keyboard to lowercase.
        If btnCaps.Tag.ToString = "KECIL" Then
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
    ''' One handler for every keyboard key. Keys are told apart by reference (Is), not by caption,
    ''' so in the numeric cases letter keys, Space and the Caps state have no effect. The same
    ''' pattern repeats for each numeric field, and the last two cases edit text at the caret.
    ''' </summary>
    Private Sub BtA_Click(ByVal Sayaku As Object, ByVal e As System.EventArgs) Handles bt9.Click, bt8.Click, btV.Click, bt7.Click, btA.Click, bt6.Click, btB.Click, bt5.Click, btC.Click, bt4.Click, btD.Click, bt3.Click, btE.Click, bt2.Click, btF.Click, bt1.Click, btG.Click, bt0.Click, btH.Click, btZ.Click, btI.Click, btY.Click, btJ.Click, btX.Click, btK.Click, btW.Click, btL.Click, btM.Click, btU.Click, btGaris.Click, btT.Click, btKutip.Click, btS.Click, btSpasi.Click, btR.Click, btBackspace.Click, btQ.Click, btN.Click, btP.Click, btO.Click, btnClear.Click
        ' SiPokus names the field being edited. Any value not listed here, including Nothing,
        ' falls through to the password box in Case Else.
        Select Case SiPokus
            ' The numeric pattern used by every case down to "Koma Unlimited Counter" works like
            ' this. Clear jumps to Minimum. Backspace drops the last character of Value's text. A
            ' digit key appends that digit. Any other key leaves HasilApa empty, so nothing
            ' changes.
            Case "WaktuPaket"
                ' Clear is handled first and exits, so it never reaches the string-building steps.
                If Sayaku Is btnClear Then
                    nupWaktu.Value = nupWaktu.Minimum
                    Exit Sub
                End If
                ' Value is read fresh on every press, so edits made directly in the control carry
                ' over into the next key press.
                Dim Nilaine As String = nupWaktu.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    ' Example: 250 becomes "25", while a single digit such as 7 becomes "", which
                    ' the next check turns into 0.
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    ' An empty result is replaced by "0" because an empty HasilApa is what the
                    ' later check treats as "no key that changes the value".
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    ' Example: 25 plus key 3 gives "253", and 0 plus key 5 gives "05", which CInt
                    ' reads as 5, so a leading zero disappears.
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                ' Empty here means the key was neither a digit nor Backspace.
                If HasilApa.Length > 0 Then
                    ' A result outside the control's allowed range, or a string too large for
                    ' Integer, throws and is swallowed, so the field keeps its previous value. For
                    ' example, with a Maximum of 999, pressing 4 on 250 gives 2504 and is ignored.
                    ' Backspacing down to "0" is ignored the same way when Minimum is above zero.
                    Try
                        nupWaktu.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing as WaktuPaket, applied to nupHarga.
            Case "HargaPaket"
                If Sayaku Is btnClear Then
                    nupHarga.Value = nupHarga.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupHarga.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupHarga.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupBelakangKomaPaket; the value is converted
            ' with CInt, so it is always set as a whole number.
            Case "KomaPaket"
                If Sayaku Is btnClear Then
                    nupBelakangKomaPaket.Value = nupBelakangKomaPaket.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupBelakangKomaPaket.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupBelakangKomaPaket.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupHargaPermenit.
            Case "HargaUnlimited"
                If Sayaku Is btnClear Then
                    nupHargaPermenit.Value = nupHargaPermenit.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupHargaPermenit.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupHargaPermenit.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupBelakangKomaPermenit.
            Case "KomaUnlimited"
                If Sayaku Is btnClear Then
                    nupBelakangKomaPermenit.Value = nupBelakangKomaPermenit.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupBelakangKomaPermenit.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupBelakangKomaPermenit.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If

            ' Same digit-string editing, applied to nupPaketCounter; this Case label contains
            ' spaces and must match SiPokus exactly.
            Case "Jumlah Paket Counter"
                If Sayaku Is btnClear Then
                    nupPaketCounter.Value = nupPaketCounter.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupPaketCounter.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupPaketCounter.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupHargaPaketCounter.
            Case "Harga Paket Counter"
                If Sayaku Is btnClear Then
                    nupHargaPaketCounter.Value = nupHargaPaketCounter.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupHargaPaketCounter.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupHargaPaketCounter.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupKomaPaketCounter.
            Case "Koma Paket Counter"
                If Sayaku Is btnClear Then
                    nupKomaPaketCounter.Value = nupKomaPaketCounter.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupKomaPaketCounter.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupKomaPaketCounter.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupHargaPerLagu.
            Case "Harga Unlimited Counter"
                If Sayaku Is btnClear Then
                    nupHargaPerLagu.Value = nupHargaPerLagu.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupHargaPerLagu.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupHargaPerLagu.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Same digit-string editing, applied to nupKomaPerLagu; it is the last numeric case
            ' before the two text cases.
            Case "Koma Unlimited Counter"
                If Sayaku Is btnClear Then
                    nupKomaPerLagu.Value = nupKomaPerLagu.Minimum
                    Exit Sub
                End If
                Dim Nilaine As String = nupKomaPerLagu.Value.ToString
                Dim HasilApa As String = ""
                If Sayaku Is btBackspace Then
                    HasilApa = Nilaine.Substring(0, Nilaine.Length - 1)
                    If HasilApa.Length <= 0 Then
                        HasilApa = "0"
                    End If
                ElseIf Sayaku Is bt0 Then
                    HasilApa = Nilaine & "0"
                ElseIf Sayaku Is bt1 Then
                    HasilApa = Nilaine & "1"
                ElseIf Sayaku Is bt2 Then
                    HasilApa = Nilaine & "2"
                ElseIf Sayaku Is bt3 Then
                    HasilApa = Nilaine & "3"
                ElseIf Sayaku Is bt4 Then
                    HasilApa = Nilaine & "4"
                ElseIf Sayaku Is bt5 Then
                    HasilApa = Nilaine & "5"
                ElseIf Sayaku Is bt6 Then
                    HasilApa = Nilaine & "6"
                ElseIf Sayaku Is bt7 Then
                    HasilApa = Nilaine & "7"
                ElseIf Sayaku Is bt8 Then
                    HasilApa = Nilaine & "8"
                ElseIf Sayaku Is bt9 Then
                    HasilApa = Nilaine & "9"
                End If
                If HasilApa.Length > 0 Then
                    Try
                        nupKomaPerLagu.Value = CInt(HasilApa)
                    Catch
                    End Try
                End If
            ' Text editing at the caret in tbVoucher; the Case Else branch repeats the same steps
            ' for tbPassword.
            Case "voucher"
                ' The caret position is captured before Text is changed, because assigning Text
                ' moves the caret back to the start. Each branch then restores the caret
                ' explicitly.
                Dim Kurnya As Integer = tbVoucher.SelectionStart
                ' Clear empties the box, and the caret stays at 0.
                If Sayaku Is btnClear Then
                    tbVoucher.Text = ""
                ElseIf Sayaku Is btBackspace Then
                    If tbVoucher.Text.Length > 0 Then
                        ' At caret 0 there is nothing to the left to delete, so the press does
                        ' nothing. The character removed is the one left of the caret, not the
                        ' last one: "AB|C" with the caret at 2 becomes "A|C".
                        If Kurnya > 0 Then
                            tbVoucher.Text = tbVoucher.Text.Remove(Kurnya - 1, 1)
                            tbVoucher.SelectionStart = Kurnya - 1
                        End If
                    End If
                ElseIf Sayaku Is btSpasi Then
                    ' Space is inserted at the caret rather than appended, and the caret moves
                    ' past it.
                    tbVoucher.Text = tbVoucher.Text.Insert(Kurnya, " ")
                    tbVoucher.SelectionStart = Kurnya + 1
                Else
                    ' Every other key inserts its current caption, so letters follow the Caps
                    ' state. Only the selection start is used, so any highlighted range is not
                    ' replaced. The caret advances by one, which matches the single-letter
                    ' captions set by KeKecil and KeBesar.
                    tbVoucher.Text = tbVoucher.Text.Insert(Kurnya, DirectCast(Sayaku, Button).Text)
                    tbVoucher.SelectionStart = Kurnya + 1
                End If
                ' Clicking a key button takes focus away from the text box, so focus is handed
                ' back to keep the caret visible and let physical typing continue there.
                tbVoucher.Focus()
                ' Leaves a plain caret with no highlighted range after each key press.
                tbVoucher.SelectionLength = 0
            ' The default target covers every SiPokus value not matched above. It edits tbPassword
            ' with the same caret rules as the voucher case: Clear empties it, Backspace deletes
            ' left of the caret, and other keys insert at it.
            Case Else
                Dim Kurnya As Integer = tbPassword.SelectionStart
                If Sayaku Is btnClear Then
                    tbPassword.Text = ""
                ElseIf Sayaku Is btBackspace Then
                    If tbPassword.Text.Length > 0 Then
                        If Kurnya > 0 Then
                            tbPassword.Text = tbPassword.Text.Remove(Kurnya - 1, 1)
                            tbPassword.SelectionStart = Kurnya - 1
                        End If
                    End If
                ElseIf Sayaku Is btSpasi Then
                    tbPassword.Text = tbPassword.Text.Insert(Kurnya, " ")
                    tbPassword.SelectionStart = Kurnya + 1
                Else
                    tbPassword.Text = tbPassword.Text.Insert(Kurnya, DirectCast(Sayaku, Button).Text)
                    tbPassword.SelectionStart = Kurnya + 1
                End If
                tbPassword.Focus()
                tbPassword.SelectionLength = 0
        End Select
    End Sub
    ''' <summary>
    ''' Uppercase counterpart of KeKecil. Only the 26 letter keys change; the digit, Garis and Kutip
    ''' keys keep their captions.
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
#End Region

#Region "AREA KOMPONEN"

#End Region

End Class
