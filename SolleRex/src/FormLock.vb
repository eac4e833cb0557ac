''' <summary>
''' Client-mode lock screen over the song screen while the room is not checked in. It loops the
''' lock video (PathVidLock) inside itself, and FmTeksLock sits on its top strip with the reason,
''' which BGWLive writes into FmTeksLock.LabelStatus.
''' </summary>
Public Class FormLock
    Dim VidLock As Process

    Private Sub FormLock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        ' Covers the song screen it is shown over.
        Bounds = FormLayar.Bounds
        Cursor = KURSOR
        ' If the player or the video is missing, the black screen stays without video.
        If IO.File.Exists(PathPlayer) AndAlso IO.File.Exists(PathVidLock) Then
            VidLock = New Process()
            VidLock.StartInfo.FileName = PathPlayer
            VidLock.StartInfo.UseShellExecute = False
            VidLock.StartInfo.RedirectStandardInput = True
            VidLock.StartInfo.RedirectStandardOutput = True
            VidLock.StartInfo.CreateNoWindow = True
            VidLock.StartInfo.Arguments = " -nofontconfig -wid " & Me.Handle.ToInt32 & " -osdlevel 0 -slave -really-quiet -fs -aspect " & (Me.Width / Me.Height).ToString(Globalization.CultureInfo.InvariantCulture) & " -ao dsound,win32, -volume 100 -vo direct3d """ & PathVidLock & """ -af scaletempo=scale=1:speed=tempo -speed 1 -loop 0"
            VidLock.Start()
        End If
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        If Opacity < 0.9 Then
            Opacity += 0.1
        Else
            TimerNongol.Stop()
            Opacity = 1
            ' The reason strip appears once the lock screen is fully shown.
            If Not FmTeksLock.Visible Then FmTeksLock.Show(Me)
        End If
    End Sub

    Private Sub FormLock_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FmTeksLock.Visible Then FmTeksLock.Close()
        ' Kill throws when no player was started or it has already exited.
        Try
            VidLock.Kill()
        Catch
        End Try
        If VidLock IsNot Nothing Then VidLock.Dispose()
    End Sub
End Class
