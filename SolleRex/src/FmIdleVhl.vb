''' <summary>
''' A topmost overlay covering FmMusikLTC that fades in and closes on any key, a click, or enough
''' large mouse jumps. TmrNongol drives the fade, and TmrSS calls FormSolleRex.SS_VHL on every tick.
''' </summary>
Public Class FmIdleVhl
    ''' <summary>
    ''' These hold the last accepted pointer position, and -1 means no position has been seen yet.
    ''' </summary>
    Private tEx As Integer = -1
    Private tEy As Integer = -1
    ''' <summary>
    ''' Counts large pointer jumps, and more than 3 closes the form.
    ''' </summary>
    Private jlhshake As Integer = 0

    Private Sub FmIdleVhl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.Opacity = 0
        Me.Bounds = FmMusikLTC.Bounds
        TmrNongol.Start()
    End Sub

    Private Sub TmrNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrNongol.Tick
        ' Raises opacity from 0 by 0.1 per tick. Once it reaches 0.9 it is set to exactly 1 and
        ' the timer stops.
        If Me.Opacity < 0.9 Then
            Me.Opacity = Me.Opacity + 0.1
        Else
            Me.Opacity = 1
            TmrNongol.Stop()
        End If
    End Sub

    Private Sub FmIdleVhl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub FmIdleVhl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If tEx > -1 Then
            ' A jump counts without moving the reference point, so staying far from it keeps
            ' counting. For example, with the reference at 100, X=160 and then X=170 add 2.
            If Math.Abs(e.X - tEx) > 50 Then
                jlhshake += 1
            Else
                tEx = e.X
            End If
        Else
            tEx = e.X
        End If

        If tEy > -1 Then
            If Math.Abs(e.Y - tEy) > 20 Then
                jlhshake += 1
            Else
                tEy = e.Y
            End If
        Else
            tEy = e.Y
        End If

        ' Both axes can add in one event, so two large diagonal moves are enough to close the
        ' form.
        If jlhshake > 3 Then
            Me.Close()
        End If
    End Sub

    Private Sub FmIdleVhl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub TmrSS_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrSS.Tick
        FormSolleRex.SS_VHL()

    End Sub

End Class
