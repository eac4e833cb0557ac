''' <summary>
''' Shows a five-choice home menu on a form that takes the bounds of FmOke86ClassicMode, sizes its
''' controls in proportion to that form, and fades itself in on a timer. When the fade ends, the
''' tab-separated table is read from disk, or FmOkeJlhHurufGen is shown if the file is absent.
''' Choices arrive as key codes 49 to 53, either from outside through proses_sub or from mouse
''' presses mapped to the same codes, and proses_sub then opens FmOkeNegara or FmOke86Lv1.
''' </summary>
Public Class FmOkeHome
    Inherits System.Windows.Forms.Form

    Friend OpsiHome As String = "ARTIST"

    Private Sub FmOkeHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starting transparent lets TimerNongol fade the form in, and the bounds must be copied
        ' before the layout below because every size comes from Me.Height and Me.Width.
        Me.Opacity = 0
        'ini harus!!
        Me.Bounds = FmOke86ClassicMode.Bounds

        BtnBack.Top = 10
        BtnBack.Left = 10
        ' The back button is a square one tenth of the form height, e.g. a 1080-pixel form gives
        ' 108 by 108.
        BtnBack.Height = CInt(Me.Height / 10)
        BtnBack.Width = BtnBack.Height

        PanelJudulMenu.Left = BtnBack.Right + 5
        PanelJudulMenu.Top = 0
        PanelJudulMenu.Height = BtnBack.Bottom + 10
        PanelJudulMenu.Width = Me.Width - PanelJudulMenu.Left

        Try
            Dim FontJudul As New Font(Modul.Fontku, CSng((PanelJudulMenu.Height * 60) / 100), Me.Font.Style, GraphicsUnit.Pixel)
            LblJudul.Font = FontJudul
        Catch
        End Try

        PanelMenuUtama.Top = PanelJudulMenu.Bottom + 10
        PanelMenuUtama.Height = Me.Height - PanelMenuUtama.Top - 20
        PanelMenuUtama.Width = CInt(PanelMenuUtama.Height * 120 / 100)
        PanelMenuUtama.Left = CInt((Me.Width - PanelMenuUtama.Width) / 2)

        LblJudul.Left = 25
        LblJudul.Top = CInt((PanelJudulMenu.Height - LblJudul.Height) / 2)

        TabelJlhHuruf = New DataTable
        TimerNongol.Start()

    End Sub

    Private Sub TimerNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.2, so the form reaches full opacity after about five ticks and then the
        ' timer stops.
        If Me.Opacity < 0.8 Then
            Me.Opacity = Me.Opacity + 0.2
        Else
            Me.Opacity = 1
            TimerNongol.Stop()

            ' Reading the file only after the fade lets the form appear first; if the file is
            ' missing, TabelJlhHuruf stays the empty table made in Load.
            Dim FileJlhHuruf As String = Application.StartupPath & "\JaldaLia\data\mnd_jlh_kata.tbl"
            If IO.File.Exists(FileJlhHuruf) Then
                TabelJlhHuruf = F2T(FileJlhHuruf, vbTab)
            Else
                If Not FmOkeJlhHurufGen.Visible Then FmOkeJlhHurufGen.Show(Me)
            End If

        End If
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        If My.Computer.Keyboard.AltKeyDown Then
            FmOke86ClassicMode.Close()
        End If
    End Sub

    Friend Sub proses_sub(ByVal tidx As Integer)
        ' Codes 49 to 53 are the key codes of the digits 1 to 5; any other code does nothing.
        If (tidx >= 1 + 48 And tidx <= 5 + 48) Then
            FmOke86ClassicMode.FmView = "NEGARA"

            If tidx = 1 + 48 Then
                OpsiHome = "ARTIST"
            ElseIf tidx = 2 + 48 Then
                OpsiHome = "TITLE"
            ElseIf tidx = 3 + 48 Then
                OpsiHome = "TOP 100"
            ElseIf tidx = 4 + 48 Then
                OpsiHome = "NEW SONGS"
            Else
                OpsiHome = "PLAYLIST"
            End If

            If OpsiHome = "PLAYLIST" Then
                If Not FmOke86Lv1.Visible Then FmOke86Lv1.Show(Me)
            Else
                If Not FmOkeNegara.Visible Then
                    ' FmOkeIndeks and FmOkeJlhHuruf read this 1 to 4 value to choose their ARTIST
                    ' or TITLE label.
                    FmOkeNegara._idx = tidx - 48
                    FmOkeNegara.Show(Me)
                End If
            End If

        End If

    End Sub

    Private Sub PanelMenuUtama_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMenuUtama.MouseClick

    End Sub

    Private Sub FmOkeHome_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim perX As Double
        Dim perY As Double

        If My.Computer.Keyboard.AltKeyDown Then
            ' With Alt held, a press in the top-left 150 pixels closes the main form, and every
            ' other Alt press is ignored.
            If e.X < 150 And e.Y < 150 Then
                FmOke86ClassicMode.Close()
            End If
            Exit Sub
        End If

        perX = e.X / Me.Width
        perY = e.Y / Me.Height
        Dim optDipilih As Double = -1
        ' The hotspots are fractions of the form size, so they follow the background at any
        ' resolution, and their vertical bands don't overlap. For example, a press at 70 percent
        ' across and 15 percent down selects option 0, which becomes code 49 and ARTIST.
        If perX >= 0.6266 And perX <= 0.94143 And perY >= 0.110677 And perY <= 0.23177 Then
            optDipilih = 0
        ElseIf perX >= 0.511713 And perX <= 0.82796486 And perY >= 0.2890625 And perY <= 0.41015625 Then
            optDipilih = 1
        ElseIf perX >= 0.57540263 And perX <= 0.9399707 And perY >= 0.46484375 And perY <= 0.58723958 Then
            optDipilih = 2
        ElseIf perX >= 0.43557833 And perX <= 0.8938506 And perY >= 0.63151041 And perY <= 0.75651041 Then
            optDipilih = 3
        ElseIf perX >= 0.49267935 And perX <= 0.9385065 And perY >= 0.813802083 And perY <= 0.9309895 Then
            optDipilih = 4
        End If

        If optDipilih >= 0 And optDipilih <= 4 Then
            proses_sub(CInt(optDipilih) + 49)
        End If

    End Sub

End Class
