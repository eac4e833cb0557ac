''' <summary>
''' Counts down from 10 once per timer tick and then runs the Windows shutdown command and closes
''' FormSolleRex. Holding Ctrl while double-clicking stops the timer and closes this form instead.
''' </summary>
Public Class FmShutDown

    Dim diCancel As Boolean = False
    Dim ctrShutDown As Integer = 10

    Private Sub FmShutDown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LblInfoShutDown.Left = (Me.Width - Me.LblInfoShutDown.Width) / 2
        Me.LblInfoShutDown.Top = (Me.Height - Me.LblInfoShutDown.Height) / 2

        ' Resetting here makes every reopening start a full countdown again.
        diCancel = False
        ctrShutDown = 10
        TmrShutDown.Start()
    End Sub

    Private Sub TmrShutDown_Tick(sender As Object, e As EventArgs) Handles TmrShutDown.Tick
        If diCancel Then
            TmrShutDown.Stop()
            Me.Close()
            Exit Sub
        End If

        ' The label shows 9 down to 0, and shutdown runs on the tick after 0 is shown, the
        ' eleventh tick.
        If ctrShutDown > 0 Then
            ctrShutDown -= 1
            Me.LblInfoShutDown.Text = "Komputer akan dishutdown : " & ctrShutDown.ToString
        Else
            TmrShutDown.Stop()
            Tuhu2Ndarat = True

            ' Asks Windows to shut down with zero delay.
            System.Diagnostics.Process.Start("shutdown", "-s -t 00")

            FormSolleRex.Close()
        End If
    End Sub

    Private Sub FmShutDown_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        If My.Computer.Keyboard.CtrlKeyDown Then
            TmrShutDown.Stop()
            Me.Close()
        End If
    End Sub
End Class
