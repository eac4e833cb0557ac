' Lets the user set the server IP and, outside the VIPKARAOKE mode, a room number from 1 to 4. It
' saves them to text files under the startup path and asks for a restart after a successful save.
Imports System.IO
Public Class FmSetRoomIndeks

    Private Sub FmSetRoomIndeks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Rsl = "VIPKARAOKE" Then
            TBServerIp.Text = VIPKARAOKESERVERIP
            NUDIndeks.Visible = False
            Label2.Visible = False

            BtnRoomOption.Visible = True

        Else
            TBServerIp.Text = IPServer
            NUDIndeks.Maximum = 4

            ' The stored index is zero-based and shown one-based, e.g. IndeksRoom 2 shows 3; an
            ' out-of-range value leaves the control's default.
            Dim indeksne = (IndeksRoom + 1)
            If indeksne >= NUDIndeks.Minimum And indeksne <= NUDIndeks.Maximum Then
                NUDIndeks.Value = indeksne
            End If
        End If
    End Sub

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        ' Unlike Cancel, this sets Tuhu2Ndarat before closing.
        Tuhu2Ndarat = True
        Me.Close()

    End Sub

    Private Sub BtnSet_Click(sender As Object, e As EventArgs) Handles BtnSet.Click
        ' Only emptiness is checked; the text is saved as typed.
        If TBServerIp.Text.Length <= 0 Then
            MsgBox("Isikan IP Server")
            TBServerIp.Focus()
            Exit Sub
        End If

        If Rsl = "VIPKARAOKE" Then
            Dim DIE = Application.StartupPath & "\JaldaLia\VIPConfig\VIPKaraokeServerIP.txt"
            Try
                File.WriteAllText(DIE, TBServerIp.Text)
            Catch ex As Exception
                MsgBox("Gagal menyimpan IP Server: " & ex.Message)
                Exit Sub
            End Try
        Else
            Dim PathServerIP As String
            PathServerIP = Application.StartupPath & "\serverip.txt"
            Try
                File.WriteAllText(PathServerIP, TBServerIp.Text)
            Catch ex As Exception
                MsgBox("Gagal menyimpan IP Server: " & ex.Message)
                Exit Sub
            End Try

            ' Converted back to zero-based, e.g. 3 becomes "2"; if this write fails, serverip.txt
            ' has already been written.
            Dim NextIndeksRoom As String = (NUDIndeks.Value - 1).ToString
            Dim PathIndeksRoom As String
            PathIndeksRoom = Application.StartupPath & "\indeks_room.txt"
            Try
                File.WriteAllText(PathIndeksRoom, NextIndeksRoom)
            Catch ex As Exception
                MsgBox("Gagal menyimpan indeks room: " & ex.Message)
                Exit Sub
            End Try
        End If


        MsgBox("OK. Silahkan restart programnya.")
        Tuhu2Ndarat = True
        Me.Close()

    End Sub

    Private Sub BtnRoomOption_Click(sender As Object, e As EventArgs) Handles BtnRoomOption.Click
        ' The option form is shown only when it isn't already visible, so repeated clicks don't
        ' call Show again on the open form.
        If Not FmVipKaraokeOption.Visible Then

            FmVipKaraokeOption.Show(Me)
        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        Me.Close()
    End Sub
End Class
