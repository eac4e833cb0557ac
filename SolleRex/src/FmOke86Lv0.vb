' Builds a menu screen sized to FmOke86ClassicMode, with a square back button, a title strip
' beside it and a main menu panel centred below, and then fades it in. A click on the menu panel
' opens FmOkeNegara with a number from 1 to 5, while Alt-clicks close the whole classic mode.
Imports System.IO
Public Class FmOke86Lv0
    Private Sub FmOke86Lv0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.Bounds = FmOke86ClassicMode.Bounds
        BtnBack.Top = 10
        BtnBack.Left = 10
        ' Sizes follow the form height: a 1000×800 form gives an 80×80 button at (10,10), a
        ' 100-high title strip, a 60-pixel font, and a menu panel of 804×670 at left 98, top 110.
        BtnBack.Height = Me.Height / 10
        BtnBack.Width = BtnBack.Height
        PanelJudulMenu.Left = BtnBack.Right + 5
        PanelJudulMenu.Top = 0
        PanelJudulMenu.Height = BtnBack.Bottom + 10
        PanelJudulMenu.Width = Me.Width - PanelJudulMenu.Left
        ' If the font cannot be built, the label keeps its current font.
        Try
            Dim fontgue As New Font(Fontku, (PanelJudulMenu.Height * 60) / 100, Me.Font.Style, GraphicsUnit.Pixel)
            LblJudul.Font = fontgue
        Catch

        End Try
        PanelMenuUtama.Top = PanelJudulMenu.Bottom + 10
        PanelMenuUtama.Height = Me.Height - PanelMenuUtama.Top - 20
        PanelMenuUtama.Width = PanelMenuUtama.Height * 120 / 100
        PanelMenuUtama.Left = (Me.Width - PanelMenuUtama.Width) / 2
        LblJudul.Left = 25
        ' This runs after the font change, so the centring uses the label's current height.
        LblJudul.Top = (PanelJudulMenu.Height - LblJudul.Height) / 2

        Dim pnlpath As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\oke86_menu_utama.png"
        ' A missing or unreadable image leaves the panel without a background.
        If IO.File.Exists(pnlpath) Then
            Try
                PanelMenuUtama.BackgroundImage = Image.FromFile(pnlpath)
            Catch

            End Try
        End If
        Dim btnbckpath As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\home.png"
        If IO.File.Exists(btnbckpath) Then
            Try
                BtnBack.BackgroundImage = Image.FromFile(btnbckpath)
            Catch

            End Try
        End If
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

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ' Without Alt held the click does nothing; closing FmOke86ClassicMode also closes
        ' FmOkeHome through its FormClosing handler.
        If My.Computer.Keyboard.AltKeyDown Then
            FmOke86ClassicMode.Close()
        End If
    End Sub

    Private Sub PanelJudulMenu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelJudulMenu.DoubleClick
        Me.Close()
    End Sub

    Private Sub FmOke86Lv0_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        If My.Computer.Keyboard.AltKeyDown Then
            FmOke86ClassicMode.Close()
        End If
    End Sub

    Private Sub proses_sub(ByVal tidx As Integer)
        ' While FmOkeNegara is open, further picks are ignored; _idx is set before Show so it is
        ' in place when the window opens.
        If FmOkeNegara.Visible = False Then
            FmOkeNegara._idx = tidx
            FmOkeNegara.Show(Me)
        End If

    End Sub

    Private Sub PanelMenuUtama_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMenuUtama.MouseClick
        ' This splits the panel into five equal bands from top to bottom: with Height 500, a click
        ' at Y 230 gives Floor(2.3) = 2, so entry 3 is sent.
        Dim tingi As Double = Math.Floor((e.Y / PanelMenuUtama.Height) * 5)
        proses_sub(tingi + 1)
    End Sub
End Class
