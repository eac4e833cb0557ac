''' <summary>
''' Plays a looping video from PathIklan1 over the same area as FormSolleRex by starting an external
''' player that draws into this form's window. The form closes itself when the player or the video
''' file is missing, on a click, after enough large mouse jumps, or when the timer sees
''' PlayerRunning set while JumlahLayar is at most 1 or Force1Screen is set. Closing kills and
''' disposes the player process if one was started.
''' </summary>
Public Class FmBreak1
    Dim VidBreak1 As Process
    ''' <summary>
    ''' tEx and tEy hold the last accepted pointer position; -1 means none is recorded yet, so the
    ''' first MouseMove only stores it.
    ''' </summary>
    Private tEx As Integer = -1
    Private tEy As Integer = -1
    Private jlhshake As Integer = 0

    Private Sub FmBreak1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Bounds = FormSolleRex.Bounds

        Dim plyr As String = Application.StartupPath & "\" & "JaldaLia" & "\tools" & "\player\DorrezaLite.exe"
        If System.IO.File.Exists(plyr) Then
            If System.IO.File.Exists(PathIklan1) Then
                Me.Cursor = KURSOR
                ' These are reset on each load, so shake counting starts from zero every time the
                ' form is shown.
                jlhshake = 0
                tEx = -1
                tEy = -1

                VidBreak1 = New Process
                VidBreak1.StartInfo.FileName = plyr
                VidBreak1.StartInfo.UseShellExecute = False
                VidBreak1.StartInfo.RedirectStandardInput = True
                VidBreak1.StartInfo.RedirectStandardOutput = True
                VidBreak1.StartInfo.CreateNoWindow = True
                ' -wid passes this form's handle so the player renders inside it. The aspect ratio
                ' uses the invariant culture so it always has a decimal point, e.g. 1920 by 1080
                ' gives 1.77777777777778. Chr(34) quotes the path so spaces survive.
                VidBreak1.StartInfo.Arguments = " -nofontconfig -wid " & Me.Handle.ToInt32 & " -osdlevel 0 -slave -really-quiet -fs -aspect " & (Me.Width / Me.Height).ToString(Globalization.CultureInfo.InvariantCulture) & " -ao dsound,win32," & " -volume 100 -vo direct3d " & Chr(34) & PathIklan1 & Chr(34) & " -af scaletempo=scale=1:speed=tempo -speed 1" & " -loop 0"
                VidBreak1.Start()

                TmrIdle.Start()
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub FmBreak1_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub FmBreak1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Kill throws when Load closed early without starting the player or when the player
            ' has already exited; the empty Catch ignores both cases.
            VidBreak1.Kill()
        Catch
        End Try
        If VidBreak1 IsNot Nothing Then VidBreak1.Dispose()
    End Sub

    Private Sub TmrIdle_Tick(sender As Object, e As EventArgs) Handles TmrIdle.Tick
        ' The close only happens when JumlahLayar is at most 1 or Force1Screen is set.
        If PlayerRunning AndAlso (JumlahLayar <= 1 Or Force1Screen) Then
            TmrIdle.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub FmBreak1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If tEx > -1 Then
            ' A jump of more than 50 px counts as a shake and leaves the anchor unchanged. With
            ' anchor 100, moves to 160 and then 170 count twice, while smaller moves slide the
            ' anchor along.
            If (Math.Abs(e.X - tEx) > 50) Then
                jlhshake = jlhshake + 1
            Else
                tEx = e.X
            End If
        Else
            tEx = e.X
        End If
        If tEy > -1 Then
            ' The vertical threshold is tighter at 20 px, and a single event can add two shakes
            ' when both axes jump.
            If (Math.Abs(e.Y - tEy) > 20) Then
                jlhshake = jlhshake + 1
            Else
                tEy = e.Y
            End If
        Else
            tEy = e.Y
        End If
        ' Six shakes are needed to close the form.
        If jlhshake > 5 Then
            Me.Close()
        End If
    End Sub
End Class
