''' <summary>
''' Scrolls a song table one row at a time, with auto-repeat that speeds up, and fades itself in and
''' out over the table. Kudatas and Kuteruh shift the shared start index IndeksAwalTabelLagu,
''' refresh FormLayar's grid and FormGrid's scroll percentage, then start a timer that keeps
''' stepping the same way. Each first stops both timers, so only one direction repeats at once, and
''' at either end FormLayar.SetMentok is called instead. BukaScroll runs a fade-in, hold and
''' fade-out chain of timers, and Nutup cuts that chain off at once.
''' </summary>
Public Class FormScroll
    Friend WBukaScroll As DateTime
    Friend Sub Kudatas()
        StopScroll()
        If IndeksAwalTabelLagu > 0 Then
            IndeksAwalTabelLagu -= 1
            FormLayar.SetIsiGridViewLagu()
            FormGrid.SetPersenScroll()
            ' The first repeat waits 300 ms, so a single step comes before repeating begins.
            TmrKudatas.Interval = 300
            TmrKudatas.Start()
        Else
            FormLayar.SetMentok()
        End If
    End Sub
    Friend Sub Kuteruh()
        StopScroll()
        ' Keeps the index at most the last row index; with 10 rows it stops at 9.
        If IndeksAwalTabelLagu + 1 < TabelLagu.Rows.Count Then
            IndeksAwalTabelLagu += 1
            FormLayar.SetIsiGridViewLagu()
            FormGrid.SetPersenScroll()
            TmrKuteruh.Interval = 300
            TmrKuteruh.Start()
        Else
            FormLayar.SetMentok()
        End If

    End Sub
    Friend Sub StopScroll()
        TmrKudatas.Stop()
        TmrKuteruh.Stop()
    End Sub
    Private Sub TmrKudatas_Tick(sender As Object, e As EventArgs) Handles TmrKudatas.Tick
        If IndeksAwalTabelLagu > 0 Then
            IndeksAwalTabelLagu -= 1
            FormLayar.SetIsiGridViewLagu()
            FormGrid.SetPersenScroll()
            ' Each tick cuts the interval by 40 while it is above 50: 300, 260, 220 … 60, then 20,
            ' where it stays, so the repeat accelerates.
            If TmrKudatas.Interval > 50 Then
                Dim TT As Timer = TmrKudatas
                TT.Interval = TT.Interval - 40
            End If
        Else
            TmrKudatas.Stop()
            FormLayar.SetMentok()
        End If
    End Sub
    Private Sub TmrKuteruh_Tick(sender As Object, e As EventArgs) Handles TmrKuteruh.Tick
        If IndeksAwalTabelLagu + 1 < TabelLagu.Rows.Count Then
            IndeksAwalTabelLagu += 1
            FormLayar.SetIsiGridViewLagu()
            FormGrid.SetPersenScroll()
            If TmrKuteruh.Interval > 50 Then
                Dim TT As Timer = TmrKuteruh
                TT.Interval = TT.Interval - 40
            End If
        Else
            TmrKuteruh.Stop()
            FormLayar.SetMentok()
        End If
    End Sub

    Private Sub FormScroll_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    Friend Sub AturTampilan()
        ' The panel takes a twelfth of the table panel's width, converted to whole pixels.
        PnlScrollAll.Width = FormLayar.PanelTabelLagu.Width / 12
        PnlScrollAll.Left = FormLayar.PanelTabelLagu.Width - FormLayar.ListGridLagu(0).Left - PnlScrollAll.Width + 4
        PnlScrollAll.Top = FormLayar.PanelTabelLagu.Top + FormLayar.ListGridLagu(0).Top
        ' Spans from the first to the last visible grid row, so JumlahBarisData must be at least
        ' 1.
        PnlScrollAll.Height = FormLayar.ListGridLagu(JumlahBarisData - 1).Bottom - FormLayar.ListGridLagu(0).Top
        BtnUp.Left = 0
        BtnUp.Top = 0
        BtnUp.Width = PnlScrollAll.Width
        ' Buttons are 60% as tall as wide; BtnDown copies this size at the bottom, and BtnScroll
        ' starts just below BtnUp.
        BtnUp.Height = BtnUp.Width * 60 / 100
        BtnDown.Bounds = BtnUp.Bounds
        BtnDown.Top = PnlScrollAll.Height - BtnDown.Height
        BtnScroll.Bounds = BtnUp.Bounds
        BtnScroll.Top = BtnUp.Bottom
    End Sub

    Friend Sub BukaScroll()
        ' Resetting the time on each call extends how long the panel stays visible.
        WBukaScroll = Now
        TimerNongol.Stop()
        TimerNgilang.Stop()
        TimerLive.Stop()
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Opacity rises in steps of 0.2 until it reaches about 0.6, then the hold timer takes
        ' over.
        If Me.Opacity < 0.6 Then
            Me.Opacity += 0.2
        Else
            TimerNongol.Stop()
            TimerLive.Start()
        End If
    End Sub

    Private Sub TimerLive_Tick(sender As Object, e As EventArgs) Handles TimerLive.Tick
        ' The two seconds count from BukaScroll, so fade-in time is included.
        If Now.Subtract(WBukaScroll).TotalSeconds > 2 Then
            TimerLive.Stop()
            TimerNgilang.Start()
        End If
    End Sub
    Friend Sub Nutup()
        TimerNongol.Stop()
        TimerLive.Stop()
        TimerNgilang.Stop()
        ' Hides at once, with no fade.
        Me.Opacity = 0
    End Sub

    Private Sub TimerNgilang_Tick(sender As Object, e As EventArgs) Handles TimerNgilang.Tick
        ' Snaps to 0 on the last step so no small leftover opacity remains.
        If Me.Opacity > 0.2 Then
            Me.Opacity -= 0.2
        Else
            TimerNgilang.Stop()
            Me.Opacity = 0
        End If
    End Sub
End Class
