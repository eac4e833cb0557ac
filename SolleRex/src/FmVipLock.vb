''' <summary>
''' Shows a full-window lock screen over FmMusikLTC's bounds and plays a looping video in it through
''' an external player. On load it pauses playback if a player is running and not already paused,
''' then starts the player process drawing PathIklan1 into this form's window handle, and begins a
''' fade-in. When the fade finishes it shows, or refreshes, the FmVipRTeks text strip owned by this
''' form. Closing it closes the second-screen companion and the strip and ends the player process;
''' double-click closes it, and Ctrl+click opens FmSetRoomIndeks.
''' </summary>
Public Class FmVipLock
    Dim VidBreak1 As Process
    Private Sub FmVipLock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts fully transparent so that TimerNongol can fade it in.
        Me.Opacity = 0
        Me.Bounds = FmMusikLTC.Bounds
        If PlayerRunning Then
            ' PlayPause is called only while playing, so a track that is already paused stays as
            ' it is.
            If Not PlayerPose Then
                FmMusikLTC.PlayPause()
            End If
        End If
        Dim fplay As String = Application.StartupPath & "\JaldaLia\tools\player\DorrezaLite.exe"
        ' The player starts only if both the executable and the video file exist; otherwise
        ' VidBreak1 stays Nothing and the lock shows without video.
        If System.IO.File.Exists(fplay) AndAlso System.IO.File.Exists(PathIklan1) Then
            VidBreak1 = New Process()
            VidBreak1.StartInfo.FileName = fplay
            VidBreak1.StartInfo.UseShellExecute = False
            VidBreak1.StartInfo.RedirectStandardInput = True
            VidBreak1.StartInfo.RedirectStandardOutput = True
            VidBreak1.StartInfo.CreateNoWindow = True
            ' -wid with this form's handle puts the video inside the form. The aspect is width
            ' over height, written with the invariant culture so the decimal separator is always a
            ' dot; for example, 1920 by 1080 gives 1.7777777777777777.
            VidBreak1.StartInfo.Arguments = " -nofontconfig -wid " & CInt(Me.Handle) & " -osdlevel 0 -slave -really-quiet -fs -aspect " & (Me.Width / Me.Height).ToString(System.Globalization.CultureInfo.InvariantCulture) & " -ao dsound,win32, -volume 100 -vo direct3d """ & PathIklan1 & """ -af scaletempo=scale=1:speed=tempo -speed 1 -loop 0"
            VidBreak1.Start()
        End If
        TimerNongol.Start()

        ' The companion form opens only with more than one screen, single-screen mode off, and the
        ' companion not already shown.
        If JumlahLayar > 1 And Not Force1Screen AndAlso Not FmTutupVIP2.Visible Then
            FmTutupVIP2.Show(FmLayar2)
        End If
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.1. The tick after the opacity reaches 0.9 snaps it to 1 and stops the
        ' timer.
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
            If Not FmVipRTeks.Visible Then
                FmVipRTeks.Show(Me)
            Else
                FmVipRTeks.SetTeks()
            End If
        End If
    End Sub

    Private Sub FmVipLock_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FmTutupVIP2.Visible Then
            FmTutupVIP2.Close()
        End If
        FmVipRTeks.Close()
        ' Any exception from Kill is swallowed so closing always goes on, and Finally disposes and
        ' clears the process either way.
        Try
            VidBreak1.Kill()
        Catch
        Finally
            If VidBreak1 IsNot Nothing Then
                VidBreak1.Dispose()
                VidBreak1 = Nothing
            End If
        End Try
    End Sub

    Private Sub FmVipLock_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        Me.Close()
    End Sub

    Private Sub FmVipLock_Click(sender As Object, e As EventArgs) Handles Me.Click
        If My.Computer.Keyboard.CtrlKeyDown Then
            If Not FmSetRoomIndeks.Visible Then
                FmSetRoomIndeks.Show(Me)
            Else
                FmSetRoomIndeks.Close()
                FmSetRoomIndeks.Show(Me)
            End If
        End If
    End Sub
End Class
