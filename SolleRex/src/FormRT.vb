''' <summary>
''' Borderless overlay laid over FmMusikLTC. TmrNongol fades it in, then every 2500 ms TmrLiveRT
''' picks the label to show from the playback percentage. The form closes itself once PlayerRunning
''' is False.
''' </summary>
Public Class FormRT
    ''' <summary>
    ''' Selects which label TmrScroll_Tick moves: "NP" for LblNowPlay, "NX" for LblNext, "RT" for
    ''' LblScroll. Any other value makes the next tick stop the timer.
    ''' </summary>
    Dim ScrollMode As String = "RT"
    Dim PersenPos As Integer = 0
 
    ''' <summary>
    ''' Set when StartRT begins the fade-in; TmrNongol_Tick holds the overlay until 5000 ms after
    ''' it.
    ''' </summary>
    Dim WMulai As Date
    Private Sub FormRT_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Starts invisible for the fade-in and covers the top strip of FmMusikLTC, with the same
        ' left, top and width and 12 percent of its height.
        Me.Opacity = 0
        Me.Left = FmMusikLTC.Left
        Me.Top = FmMusikLTC.Top
        Me.Width = FmMusikLTC.Width
        Me.Height = (FmMusikLTC.Height * 12) / 100
        ' Font sizes follow the form height. For a 1000 px tall FmMusikLTC the form is 120 px,
        ' giving LblScroll 57.6 pt and the other two labels 30 pt.
        Dim MyFont As New Font(Fontku, (Me.Height * 48) / 100, FontStyle.Regular, GraphicsUnit.Point) '--> new Font(NamaFont,      SizeFont, StyleFont,               UnitFont)
        LblScroll.Font = MyFont
        LblScroll.Top = (Me.Height - LblScroll.Height) / 2
        LblScroll.Left = 10

        MyFont = New Font(Fontku, (Me.Height * 25) / 100, FontStyle.Regular, GraphicsUnit.Point) '--> new Font(NamaFont,      SizeFont, StyleFont,               UnitFont)
        LblNowPlay.Font = MyFont
        LblNext.Font = MyFont

        LblNowPlay.Top = (Me.Height - LblNowPlay.Height) / 2
        LblNext.Top = (Me.Height - LblNext.Height) / 2

        LblNowPlay.Left = 10
        LblNext.Left = Me.Width - LblNext.Width - 10

        LblNowPlay.Visible = True
        LblScroll.Visible = False
        LblNext.Visible = False
        UpdateInterval()
        StartRT()
    End Sub
    ''' <summary>
    ''' Being Friend, this can be called again from outside the form to reapply a changed
    ''' IntervalTmrScroll.
    ''' </summary>
    Friend Sub UpdateInterval()
        TmrScroll.Interval = IntervalTmrScroll
    End Sub
    Private Sub StartRT()
        LblNowPlay.Text = "PLAY : " & JdlNowPlay.ToUpper & " - " & PenyanyiNowPlay
        LblNowPlay.Visible = True
        LblScroll.Visible = False
        LblNext.Visible = False

        ' In DorrezaMode the scroll text names the sample video and the form grows to half of
        ' FmMusikLTC's height. Otherwise the text comes from row 3, column 1 of TabelOption and
        ' the height returns to 12 percent.
        If DorrezaMode = True Then
            LblScroll.Text = "DORREZA SAMPLE VIDEO : " & JdlNowPlay.ToUpper & " - " & PenyanyiNowPlay.ToUpper
            Me.Height = (FmMusikLTC.Height * 50) / 100
        Else
            LblScroll.Text = TabelOption(3).Item(1).ToString
            Me.Height = (FmMusikLTC.Height * 12) / 100
        End If

        LblScroll.Left = 10

        Me.Visible = True
        If TextRenderer.MeasureText(LblNowPlay.Text, LblNowPlay.Font).Width > Me.Width Then
            ScrollMode = "NP"
            TmrScroll.Start()
        Else
            TmrScroll.Stop()
        End If

        WMulai = Now
        TmrNongol.Start()
    End Sub
    Private Sub TmrLiveRT_Tick(sender As System.Object, e As System.EventArgs) Handles TmrLiveRT.Tick

        ' Integer assignment rounds the quotient, so position 45 of length 300 gives 15, still
        ' inside the now-playing window.
        If VIDEO_LENGTH > 0 Then PersenPos = (VIDEO_POS / VIDEO_LENGTH) * 100

        If PlayerRunning = True Then
            ' In DorrezaMode the position is ignored: only the scroll text is shown, and no fade
            ' is started.
            If DorrezaMode = True Then
                If TabelOption(20).Item(1).ToString = "1" Then
                    ScrollMode = "RT"
                    LblNowPlay.Visible = False
                    LblScroll.Visible = True
                    LblNext.Visible = False
                    If TmrScroll.Enabled = False Then TmrScroll.Start()
                End If
            Else
                ' Windows pick the label: 0–15 now playing, 85–98 next track, 30–60 the scroll
                ' text when option 20 is "1". Outside them, for example at 20 or 70, the overlay
                ' fades out through TmrT1.
                If (PersenPos >= 0 And PersenPos <= 15) Or (PersenPos >= 30 And PersenPos <= 60) Or (PersenPos >= 85 And PersenPos <= 98) Then
                    If PersenPos <= 15 Then
                        LblNowPlay.Visible = True
                        LblScroll.Visible = False
                        LblNext.Visible = False
                        LblNowPlay.Text = "PLAY : " & JdlNowPlay.ToUpper

                        Dim sz As Size = TextRenderer.MeasureText(LblNowPlay.Text, LblNowPlay.Font)
                        If sz.Width > Me.Width Then
                            ScrollMode = "NP"
                            If TmrScroll.Enabled = False Then TmrScroll.Start()
                        Else
                            TmrScroll.Stop()
                        End If
                    ElseIf PersenPos >= 85 Then
                        ' The next entry is the first row of TabelPlayList, columns 0 and 1; an
                        ' empty table shows a placeholder instead.
                        If TabelPlayList.Rows.Count > 0 Then
                            LblNext.Text = "Next : " & TabelPlayList(0).Item(0).ToString & " - " & TabelPlayList(0).Item(1).ToString
                        Else
                            LblNext.Text = "Next : Playlist empty..."
                        End If

                        LblNowPlay.Visible = False
                        LblScroll.Visible = False
                        LblNext.Visible = True
                        If TextRenderer.MeasureText(LblNext.Text, LblNext.Font).Width > Me.Width Then
                            ScrollMode = "NX"
                            If TmrScroll.Enabled = False Then TmrScroll.Start()
                        Else
                            TmrScroll.Stop()
                            LblNext.Left = Me.Width - LblNext.Width - 10
                        End If

                    Else
                        If TabelOption(20).Item(1).ToString = "1" Then
                            ScrollMode = "RT"
                            LblNowPlay.Visible = False
                            LblScroll.Visible = True
                            LblNext.Visible = False
                            If TmrScroll.Enabled = False Then TmrScroll.Start()
                        End If

                    End If


                    ' TmrN1 ends at exactly 0.8 and TmrT1 at exactly 0, so these checks stop
                    ' retriggering once a fade is done. Starting one fade stops the other.
                    If Me.Opacity < 0.8 Then
                        TmrT1.Stop()
                        TmrN1.Start()
                    End If
                Else
                    If Me.Opacity > 0 Then
                        TmrN1.Stop()
                        TmrT1.Start()
                    End If

                End If
            End If
        Else
            TmrLiveRT.Stop()
            TmrScroll.Stop()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves the chosen label left by JarakScroll pixels per tick. Once its right edge passes the
    ''' form's left edge, it jumps to Left = Me.Width and re-enters from the right.
    ''' </summary>
    Private Sub TmrScroll_Tick(sender As System.Object, e As System.EventArgs) Handles TmrScroll.Tick
        If ScrollMode = "NP" Then
            If LblNowPlay.Right < 0 Then
                LblNowPlay.Left = Me.Width
            Else
                LblNowPlay.Left -= JarakScroll
            End If
        ElseIf ScrollMode = "NX" Then
            If LblNext.Right < 0 Then
                LblNext.Left = Me.Width
            Else
                LblNext.Left -= JarakScroll
            End If
        ElseIf ScrollMode = "RT" Then
            If LblScroll.Right < 0 Then
                LblScroll.Left = Me.Width
            Else
                LblScroll.Left -= JarakScroll
            End If
        Else
            TmrScroll.Stop()
        End If
    End Sub

    Private Sub TmrNongol_Tick(sender As System.Object, e As System.EventArgs) Handles TmrNongol.Tick
        ' Raises opacity by 0.1 per tick up to 0.7. It then waits until 5000 ms after WMulai
        ' before fixing opacity at 0.8 and starting TmrLiveRT.
        If Me.Opacity < 0.7 Then
            Me.Opacity += 0.1
        Else
            If Now.Subtract(WMulai).TotalMilliseconds > 5000 Then
                TmrNongol.Stop()
                Me.Opacity = 0.8
                TmrLiveRT.Start()
            End If

        End If
    End Sub

    Private Sub TmrT1_Tick(sender As System.Object, e As System.EventArgs) Handles TmrT1.Tick
        ' Fades out in 0.1 steps. Below 0.1 it sets exactly 0 and also stops scrolling.
        If Me.Opacity >= 0.1 Then
            Me.Opacity -= 0.1
        Else
            TmrT1.Stop()
            TmrScroll.Stop()
            Me.Opacity = 0
        End If

    End Sub

    Private Sub TmrN1_Tick(sender As System.Object, e As System.EventArgs) Handles TmrN1.Tick
        ' Fades in by 0.1 per tick and ends at exactly 0.8, the level TmrLiveRT_Tick treats as
        ' fully shown.
        If Me.Opacity <= 0.7 Then
            Me.Opacity += 0.1
        Else
            TmrN1.Stop()
            Me.Opacity = 0.8
        End If
    End Sub
End Class
