''' <summary>
''' Sizes itself to FmLayar2's bounds, and a Ctrl+click on it shows FmSetRoomIndeks owned by this
''' form.
''' </summary>
Public Class FmTutupVIP2
    Private Sub FmTutupVIP2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Bounds = FmLayar2.Bounds
    End Sub

    Private Sub FmTutupVIP2_Click(sender As Object, e As EventArgs) Handles Me.Click
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If FmSetRoomIndeks.Visible = False Then
                FmSetRoomIndeks.Show(Me)
            Else
                ' When the form is already visible, it is closed first so that it shows again with
                ' this form as owner.
                FmSetRoomIndeks.Close()
                FmSetRoomIndeks.Show(Me)
            End If
        End If
    End Sub
End Class
