''' <summary>
''' Lets the user pick a starting index, either by typing two digits through ProsesIndeks or by
''' clicking a cell in a four-column, seven-row grid drawn on the background. Either way the value
''' goes into IndeksAwalHuruf, and FmOke86Lv1 is shown if it is not already visible. Back keys or a
''' top-left click close this form and set FmView to NEGARA, while Home or Escape close FmOkeNegara
''' instead.
''' </summary>
Public Class FmOkeIndeks
    Inherits System.Windows.Forms.Form

    Friend Negara As String = "Indonesia"
    Private Puluhan As Integer = -1
    Private Satuan As Integer = -1
    ''' <summary>
    ''' The value -1 means nothing is chosen yet. A typed value can reach 99, but only 0 to 36 opens
    ''' FmOke86Lv1, and clicks give 10 to 36.
    ''' </summary>
    Friend IndeksAwalHuruf As Integer = -1

    Private Sub FmOkeIndeks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Opacity = 0
        'ini harus!!
        Me.Bounds = FmOke86ClassicMode.Bounds

        Dim nmFile As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_indeks.png"
        If IO.File.Exists(nmFile) Then
            Try
                Using img As Drawing.Image = Drawing.Image.FromFile(nmFile)
                    ' The image is copied into a new Bitmap so the one read from the file can be
                    ' disposed at once; FormClosed disposes the copy.
                    Me.BackgroundImage = New Drawing.Bitmap(img)
                End Using
            Catch
            End Try
        End If

        If FmOkeNegara._idx = 1 Then
            LblFilter.Text = "ARTIST → " & Negara.ToUpper
        ElseIf FmOkeNegara._idx = 2 Then
            LblFilter.Text = "TITLE → " & Negara.ToUpper
        Else
            LblFilter.Text = ""
        End If
        Try
            Dim FontJudul As New Font(Modul.Fontku, CSng((Me.Height * 6) / 100), Me.Font.Style, GraphicsUnit.Pixel)
            LblFilter.Font = FontJudul
        Catch
        End Try

        ' These are reset on every load so that a half-typed number or an earlier choice is not
        ' carried into a new showing.
        Puluhan = -1
        Satuan = -1
        IndeksAwalHuruf = -1
        TimerNongol.Start()

    End Sub

    Private Sub TimerNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNongol.Tick
        If Me.Opacity < 0.8 Then
            Me.Opacity = Me.Opacity + 0.2
        Else
            Me.Opacity = 1
            TimerNongol.Stop()
        End If
    End Sub

    Friend Sub ProsesIndeks(ByVal tidx As Integer)
        Dim Angka As Integer
        If tidx = Keys.BrowserBack Or tidx = Keys.Back Then
            FmOke86ClassicMode.FmView = "NEGARA"
            Me.Close()
            Exit Sub
        ElseIf tidx = Keys.BrowserHome Or tidx = Keys.Escape Then
            FmOkeNegara.Close()
            Exit Sub
        End If
        ' The digit keys D0 to D9 have codes 48 to 57, so Angka is the digit typed.
        Angka = tidx - 48
        If (Angka >= 0 And Angka <= 9) Then
            ' The first digit waits in Puluhan and the second completes the number, e.g. typing 1
            ' then 5 gives 15.
            If Puluhan < 0 Then
                Puluhan = Angka
                If FmOkeNegara._idx = 1 Then
                    LblFilter.Text = "ARTIST → " & Negara.ToUpper & " → " & CStr(Puluhan)
                ElseIf FmOkeNegara._idx = 2 Then
                    LblFilter.Text = "TITLE → " & Negara.ToUpper & " → " & CStr(Puluhan)
                Else
                    LblFilter.Text = ""
                End If
            Else
                Satuan = Angka
                If FmOkeNegara._idx = 1 Then
                    LblFilter.Text = "ARTIST → " & Negara.ToUpper & " → " & CStr(Puluhan) & CStr(Satuan)
                ElseIf FmOkeNegara._idx = 2 Then
                    LblFilter.Text = "TITLE → " & Negara.ToUpper & " → " & CStr(Puluhan) & CStr(Satuan)
                Else
                    LblFilter.Text = ""
                End If
                IndeksAwalHuruf = Puluhan * 10 + Satuan
                ' Clearing Puluhan makes the next digit start a new two-digit entry.
                Puluhan = -1
                Satuan = 0
                If FmOkeNegara._idx = 1 Then
                    LblFilter.Text = "ARTIST → " & Negara.ToUpper
                ElseIf FmOkeNegara._idx = 2 Then
                    LblFilter.Text = "TITLE → " & Negara.ToUpper
                Else
                    LblFilter.Text = ""
                End If

                If (IndeksAwalHuruf >= 0 And IndeksAwalHuruf <= 36) Then
                    If Not FmOke86Lv1.Visible Then FmOke86Lv1.Show(Me)
                End If
            End If
        End If
    End Sub

    Private Sub FmOkeIndeks_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        If e.X < 100 And e.Y < 100 Then
            FmOke86ClassicMode.FmView = "NEGARA"
            Me.Close()
            Exit Sub
        End If

        Dim awalx As Double = 0.0351390922401171
        Dim tengahx As Double = 0.27306
        Dim akhirx As Double = 0.51683748
        Dim akhiriniganti As Double = 0.77379209
        Dim posXAkhir As Double = 0.95095168374817

        Dim posYAwal As Double = 0.196614583333333
        Dim posYAkhir As Double = 0.846354166666667

        Dim posX As Double = e.X / Me.Width
        Dim posY As Double = e.Y / Me.Height

        ' The grid spans about 0.035 to 0.951 of the width and 0.197 to 0.846 of the height.
        ' Column borders at about 0.273, 0.517 and 0.774 give columns 0 to 3.
        If posX > awalx And posX < posXAkhir And posY > posYAwal And posY < posYAkhir Then
            Dim idxX As Integer = 0

            If posX > akhiriniganti Then
                idxX = 3
            ElseIf posX > akhirx Then
                idxX = 2
            ElseIf posX > tengahx Then
                idxX = 1
            End If

            Dim baris As Double = 0
            Dim lebar As Double = posYAkhir - posYAwal
            Dim lebarper As Double = lebar / 7
            ' The row, 0 to 6, comes from seven equal bands, and cells are numbered down each
            ' column, so the cell number is column times 7 plus row.
            baris = Math.Floor((posY - posYAwal) / lebar * 7)
            Dim idxTerpilih As Integer = idxX * 7 + CInt(baris)

            ' Only cells 0 to 26 are accepted, and they map to 10 to 36. For example, x 0.6 and y
            ' 0.5 give column 2 and row floor(0.3034/0.6497*7)=3, so cell 17 and index 27. Cell
            ' 27, the last cell, is ignored.
            If idxTerpilih >= 0 And idxTerpilih <= 26 Then
                IndeksAwalHuruf = idxTerpilih + 10
                If Not FmOke86Lv1.Visible Then FmOke86Lv1.Show(Me)
            End If
        End If

    End Sub

    Private Sub FmOkeIndeks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The image is detached before it is disposed so the form never paints a disposed image.
        Dim img As Drawing.Image = Me.BackgroundImage
        Me.BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub
End Class
