' Plays a bumper video over the same area as FmMusikLTC by running an external player process that
' draws into this form's window. Load starts the player with redirected input and output, then
' starts TimerNongol, which fades the form in and hands over to TmrBumper. TmrBumper sends a
' position query on standard input. The reply arrives on the output-reading thread and lands in
' persen_pos. Past 90 percent, FmMusikLTC's BGWPlayVideo worker is started once, and the form
' closes when the player exits or the form is clicked.
Imports SolleRex.Modul

Public Class FmBumper
    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind the process's Exited and OutputDataReceived
    ''' events.
    ''' </summary>
    Private WithEvents VidBumper As Process
    Private persen_pos As Int32 = 0
    Private wMulai As DateTime
    ''' <summary>
    ''' Guards the hand-off so BGWPlayVideo is started at most once per load.
    ''' </summary>
    Private SudahLoad As Boolean = False
    Private Sub FmBumper_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        persen_pos = 0
        SudahLoad = False
        Me.Bounds = FmMusikLTC.Bounds
        VidBumper = New Process
        VidBumper.StartInfo.FileName = PathPlayer
        VidBumper.StartInfo.UseShellExecute = False
        VidBumper.StartInfo.RedirectStandardInput = True
        VidBumper.StartInfo.RedirectStandardOutput = True
        VidBumper.StartInfo.CreateNoWindow = True
        ' Without this the process never raises Exited, and the form would not close itself when
        ' playback ends.
        VidBumper.EnableRaisingEvents = True

        ' The form's window handle is passed so the video renders inside it, and the aspect ratio
        ' uses invariant culture so a 1920x1080 form yields "1.77..." with a dot in every locale.
        VidBumper.StartInfo.Arguments = " -nofontconfig -wid " & Me.Handle.ToInt32 & " -osdlevel 0 -slave -msglevel identify=6" &
                                        " -quiet -fs -aspect " & (Me.Width / Me.Height).ToString(Globalization.CultureInfo.InvariantCulture) &
                                          " -ao dsound,win32, -volume 100 -vo direct3d" &
                                          " """ & PathVidBumper & """ -af scaletempo=scale=1:speed=tempo -speed 1"

        VidBumper.Start()
        Try
            ' Must follow Start, because asynchronous line reads are what raise
            ' OutputDataReceived.
            VidBumper.BeginOutputReadLine()
        Catch

        End Try
        TimerNongol.Start()
    End Sub

    Private Sub TmrBumper_Tick(sender As Object, e As EventArgs) Handles TmrBumper.Tick
        Try
            ' The reply is parsed later in OutputDataReceived, so persen_pos reflects an earlier
            ' query, not this one.
            VidBumper.StandardInput.Write("pausing_keep_force get_percent_pos" & vbCrLf)
        Catch

        End Try
        ' For example, a reported 91 triggers the hand-off, while 90 does not.
        If persen_pos > 90 AndAlso Not SudahLoad Then
            SudahLoad = True
            ' RunWorkerAsync throws if the worker is already running, hence the IsBusy check.
            If Not FmMusikLTC.BGWPlayVideo.IsBusy Then
                FmMusikLTC.BGWPlayVideo.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub FmBumper_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        Try
            If Not VidBumper.HasExited Then
                VidBumper.Kill()
            End If
        Catch

        End Try
        VidBumper.Dispose()
        Me.Close()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Opacity climbs 0.1 per tick from the 0 set in Load, so position polling starts only
        ' after the form is almost fully shown.
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
            wMulai = Now
            TmrBumper.Start()
        End If
    End Sub

    Private Sub VidBumper_OutputDataReceived(sender As Object, e As System.Diagnostics.DataReceivedEventArgs) Handles VidBumper.OutputDataReceived
        Try
            ' Data is Nothing when the output stream closes.
            If Not IsNothing(e.Data) AndAlso e.Data.StartsWith("ANS_PERCENT_POSITION=") Then
                ' For "ANS_PERCENT_POSITION=42", data(1) is "42".
                Dim data As String() = e.Data.Split("=")
                Try
                    persen_pos = CInt(data(1))
                Catch

                End Try
            End If
        Catch

        End Try
    End Sub

    Private Sub VidBumper_Exited(sender As Object, e As EventArgs) Handles VidBumper.Exited
        Try
            If Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
                ' Exited fires off the UI thread, so Close is marshalled through Invoke, which
                ' requires a live handle.
                Me.Invoke(Sub()
                              Me.Close()
                          End Sub)
            End If
        Catch

        End Try
    End Sub
End Class
