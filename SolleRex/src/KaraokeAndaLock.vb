Public Class KaraokeAndaLock

    ''' <summary>
    ''' Opacity starts at 0 so the screen doesn't flash before TimerNongol fades it in. It takes
    ''' FormSolleRex's bounds so the lock covers exactly the same area.
    ''' </summary>
    Private Sub KaraokeAndaLock_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Opacity = 0
        Me.Bounds = FormSolleRex.Bounds

        LabelStatus.Width = Me.ClientSize.Width
        LabelStatus.Left = 0
        ' The status strip is the bottom 18% of the form. For example, a 600 px high client area
        ' gives a 108 px label at top 492.
        LabelStatus.Height = Me.ClientSize.Height * 18 / 100
        LabelStatus.Top = Me.ClientSize.Height - LabelStatus.Height

        Dim lokasi As String = Application.StartupPath & "\JaldaLia\tools\resources\"
        ' bg_anda.png wins, and bg_01.png is used only when it is absent. With neither file, the
        ' black BackColor shows.
        If IO.File.Exists(lokasi & "bg_anda.png") Then
            Using f As New IO.FileStream(lokasi & "bg_anda.png", IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(f)
                Me.BackgroundImage = New Bitmap(img)
            End Using
        ElseIf IO.File.Exists(lokasi & "bg_01.png") Then
            Using f As New IO.FileStream(lokasi & "bg_01.png", IO.FileMode.Open, IO.FileAccess.Read), img As Image = Image.FromStream(f)
                Me.BackgroundImage = New Bitmap(img)
            End Using
        End If

        TimerNongol.Start()
    End Sub

    Private Sub KaraokeAndaLock_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        ' Ctrl, Alt and Shift must all be held during the double-click. Tuhu2Ndarat is set first
        ' so it is already true while FormSolleRex closes.
        If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.AltKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
            Tuhu2Ndarat = True
            FormSolleRex.Close()
        End If
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.1, so the fade takes about ten ticks. The last step snaps to 1 and
        ' stops the timer.
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
        Else
            Me.Opacity = 1
            TimerNongol.Stop()
        End If
    End Sub

    Private Sub LabelStatus_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LabelStatus.MouseDoubleClick
        ' The label covers the bottom strip, so it repeats the same key check for double-clicks
        ' that land on it.
        If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.AltKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
            Tuhu2Ndarat = True
            FormSolleRex.Close()
        End If
    End Sub

End Class
