''' <summary>
''' Lets the user pick a filter number, either by clicking a two-column, five-row grid on the
''' background or by key code through ProsesIndeks. The value is stored in JumlahFilterHuruf and
''' then FmOke86Lv1 is shown. Back keys or a top-left click close this form and return FmView to
''' NEGARA, while Home or Escape close FmOkeNegara.
''' </summary>
Public Class FmOkeJlhHuruf
    Inherits System.Windows.Forms.Form

    Friend JumlahFilterHuruf As Integer = 0

    Private Sub FmOkeJlhHuruf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Opacity = 0
        'ini harus!!
        Me.Bounds = FmOke86ClassicMode.Bounds

        Dim nmFile As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_jlh_huruf.png"
        If IO.File.Exists(nmFile) Then
            Try
                Me.BackgroundImage = Drawing.Image.FromFile(nmFile)
            Catch
            End Try
        End If
        If FmOkeNegara._idx = 1 Then
            LblFilter.Text = "ARTIST > MANDARIN"
        ElseIf FmOkeNegara._idx = 2 Then
            LblFilter.Text = "TITLE > MANDARIN"
        Else
            LblFilter.Text = ""
        End If
        Try
            Dim FontJudul As New Font(Modul.Fontku, CSng((Me.Height * 6) / 100), Me.Font.Style, GraphicsUnit.Pixel)
            LblFilter.Font = FontJudul
        Catch
        End Try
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
        If tidx = Keys.BrowserBack Or tidx = Keys.Back Then
            FmOke86ClassicMode.FmView = "NEGARA"
            Me.Close()
            Exit Sub
        ElseIf tidx = Keys.BrowserHome Or tidx = Keys.Escape Then
            FmOkeNegara.Close()
            Exit Sub
        End If
        ' Codes 48 to 58 give 0 to 10, and unlike a click, this path stores the value even when
        ' FmOke86Lv1 is already open.
        If tidx >= 48 And tidx <= 58 Then
            JumlahFilterHuruf = tidx - 48
            If Not FmOke86Lv1.Visible Then FmOke86Lv1.Show(Me)
        End If
    End Sub

    Private Sub FmOkeJlhHuruf_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        If e.X < 100 And e.Y < 100 Then
            FmOke86ClassicMode.FmView = "NEGARA"
            Me.Close()
            Exit Sub
        End If

        Dim perX As Double = e.X / Me.Width
        Dim perY As Double = e.Y / Me.Height

        Dim idxter As Integer = 0
        ' Only presses right of 0.426 of the width and between 0.258 and 0.904 of the height
        ' count. The right column, past 0.677, starts numbering at 5.
        If perX > 0.42606149341142 And perY > 0.2578125 And perY < 0.903645833333333 Then
            If perX > 0.677159590043924 Then
                idxter = 5
            End If
            Dim perY2 As Double
            Dim tinggiArea As Double = 0.645833333333333
            ' There are five equal rows over the 0.6458-high area. For example, x 0.8 and y 0.6
            ' give 5 plus floor(0.3422/0.6458*5)=2, which is 7 and is stored as 8.
            perY2 = Math.Floor(((perY - 0.2578125) / tinggiArea) * 5)
            idxter = idxter + CInt(perY2)
            If Not FmOke86Lv1.Visible Then
                JumlahFilterHuruf = idxter + 1
                FmOke86Lv1.Show(Me)
            End If
            Exit Sub
        End If

    End Sub
End Class
