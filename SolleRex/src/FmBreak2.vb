''' <summary>
''' Same looping-video break as FmBreak1, but for the second screen. It covers FmLayar2, plays
''' PathIklan2 through the external player drawn into this form's window, and closes if either file
''' is missing, on a click, when PlayerRunning is set, or on the first large mouse jump. Closing
''' kills and disposes the player process if one was started.
''' </summary>
Public Class FmBreak2
    Dim VidBreak1 As Process
    Private tEx As Integer = -1
    Private tEy As Integer = -1

    Private Sub FmBreak2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Taking FmLayar2's bounds makes the video overlay that form's screen area.
        Me.Bounds = FmLayar2.Bounds

        Dim plyr As String = Application.StartupPath & "\" & "JaldaLia" & "\tools" & "\player\DorrezaLite.exe"
        If System.IO.File.Exists(plyr) Then
            If System.IO.File.Exists(PathIklan2) Then
                Me.Cursor = KURSOR

                VidBreak1 = New Process
                VidBreak1.StartInfo.FileName = plyr
                VidBreak1.StartInfo.UseShellExecute = False
                VidBreak1.StartInfo.RedirectStandardInput = True
                VidBreak1.StartInfo.RedirectStandardOutput = True
                VidBreak1.StartInfo.CreateNoWindow = True
                ' These arguments match FmBreak1 except for the file, so the same handle embedding
                ' and invariant-culture aspect formatting apply here.
                VidBreak1.StartInfo.Arguments = " -nofontconfig -wid " & Me.Handle.ToInt32 & " -osdlevel 0 -slave -really-quiet -fs -aspect " & (Me.Width / Me.Height).ToString(Globalization.CultureInfo.InvariantCulture) & " -ao dsound,win32," & " -volume 100 -vo direct3d " & Chr(34) & PathIklan2 & Chr(34) & " -af scaletempo=scale=1:speed=tempo -speed 1" & " -loop 0"
                VidBreak1.Start()

                TmrIdle.Start()
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub FmBreak2_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub FmBreak2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Kill throws if the player never started or has already exited; the empty Catch
            ' ignores that.
            VidBreak1.Kill()
        Catch
        End Try
        If VidBreak1 IsNot Nothing Then VidBreak1.Dispose()
    End Sub

    Private Sub TmrIdle_Tick(sender As Object, e As EventArgs) Handles TmrIdle.Tick
        ' Unlike FmBreak1, there is no screen-count check, so PlayerRunning alone ends the break.
        If PlayerRunning Then
            TmrIdle.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub FmBreak2_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If tEx > -1 Then
            ' There is no shake counter here: a single jump of more than 50 px on either axis from
            ' the last accepted position closes the form.
            If (Math.Abs(e.X - tEx) > 50) Then
                Me.Close()
            Else
                tEx = e.X
            End If
        Else
            tEx = e.X
        End If
        If tEy > -1 Then
            If (Math.Abs(e.Y - tEy) > 50) Then
                Me.Close()
            Else
                tEy = e.Y
            End If
        Else
            tEy = e.Y
        End If
    End Sub
End Class
