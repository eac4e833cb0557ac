' Rewrites the file at PathFileScramble in scrambled form on a BackgroundWorker while a panel
' slides across the form as a busy indicator. The worker starts a temp file with a marker made
' from a fixed prefix and ScramblePass. It appends the source to it in 1 MB chunks through
' ProsesScramble, then empties the original and copies the temp file back into it. HasilScramble
' carries "OK" or an error text to RunWorkerCompleted, which reports it and closes the form.
Imports System.IO

Public Class FormScramble
    ''' <summary>
    ''' Must be set before the form loads; a path that does not exist closes the form at once.
    ''' </summary>
    Friend PathFileScramble As String = ""
    Dim TempPathScr As String
    Dim HasilScramble As String = "OK"
    Private Sub FormScramble_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = FmDatabase.Bounds

        PnlScramble.Width = (Me.Width * 70) / 100
        PnlScramble.Left = (Me.Width - PnlScramble.Width) / 2
        PnlScramble.Top = (Me.Height - PnlScramble.Height) / 2

        If File.Exists(PathFileScramble) = True Then
            TmrScramble.Start()
            If BGWScramble.IsBusy = False Then BGWScramble.RunWorkerAsync()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub TmrScramble_Tick(sender As System.Object, e As System.EventArgs) Handles TmrScramble.Tick
        If PnlDalam.Right <= 0 Then
            PnlDalam.Left = PnlScramble.Width
        Else
            PnlDalam.Left -= 20
        End If

    End Sub

    Private Sub BGWScramble_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWScramble.DoWork
        HasilScramble = "OK"
        Dim txtscramble As String = "JaldaLia" & vbTab & ScramblePass
        Dim bytetx As Byte() = System.Text.Encoding.Unicode.GetBytes(txtscramble)
        Dim T(0 To bytetx.Length) As Byte
        Dim FIn As IO.FileInfo = New IO.FileInfo(PathFileScramble)
        ' A file no longer than the marker is refused. A file that already starts with the marker
        ' is left unchanged, so a second run does not scramble it twice.
        If FIn.Length <= bytetx.Length Then
            HasilScramble = "Ukuran File terlalu kecil"
            Exit Sub
        End If
        Using f As New IO.FileStream(PathFileScramble, IO.FileMode.Open, IO.FileAccess.Read)
            f.Seek(0, IO.SeekOrigin.Begin)
            f.Read(T, 0, bytetx.Length)
        End Using
        If System.Text.Encoding.Unicode.GetString(T).StartsWith(txtscramble) Then
            HasilScramble = "File sudah discramble"
            Exit Sub
        End If

        ' The temp copy sits in the system temp folder under the same file name; WriteAllBytes
        ' replaces any older copy there and starts it with the marker.
        TempPathScr = System.IO.Path.GetTempPath & System.IO.Path.GetFileName(PathFileScramble)
        IO.File.WriteAllBytes(TempPathScr, bytetx)

        Using f2 As New IO.FileStream(PathFileScramble, IO.FileMode.Open, IO.FileAccess.Read)
            Dim MxData As Integer = 1024 * 1024 * 1
            Dim MxData255 As Integer = 4096 '1024*4
            Dim buffer(0 To MxData) As Byte
            Dim bufferTemp(0 To MxData) As Byte
            f2.Seek(0, IO.SeekOrigin.Begin)
            Dim RReadBk As Integer = f2.Read(buffer, 0, MxData)
            Do Until RReadBk <= 0
                ' Only full 1 MB chunks are reordered: their 256 blocks of 4096 bytes are
                ' reversed, so block 0 (bytes 0–4095) lands at offset 255 × 4096 = 1044480. A
                ' shorter final chunk is appended as read.
                If RReadBk = MxData Then
                    For i = 0 To 255
                        Array.Copy(buffer, (MxData255 * (255 - i)), bufferTemp, (MxData255 * i), MxData255)
                    Next
                    Array.Copy(bufferTemp, buffer, MxData)
                End If

                Dim HScr As String = ProsesScramble(buffer, RReadBk)
                If HScr.Equals("OK") = False Then
                    HasilScramble = HScr
                    ' Setting the count to 0 ends the loop after a failed append, and the original
                    ' file is left as it was.
                    RReadBk = 0
                Else
                    RReadBk = f2.Read(buffer, 0, MxData)
                End If
            Loop
        End Using
        If HasilScramble.Equals("OK") = True Then
            ' The original is emptied and refilled only after the whole scrambled copy was
            ' written. The temp file is deleted only if the copy-back succeeded, and a failed
            ' delete is ignored.
            IO.File.WriteAllBytes(PathFileScramble, New Byte() {})
            Using f3 As New IO.FileStream(TempPathScr, IO.FileMode.Open, IO.FileAccess.Read)
                f3.Seek(0, IO.SeekOrigin.Begin)
                Dim MxData As Integer = 1024 * 1024 * 1
                Dim buffer2(0 To MxData) As Byte
                Dim RReadBk2 As Integer = f3.Read(buffer2, 0, MxData)
                Do Until RReadBk2 <= 0
                    Try
                        Using FS As System.IO.FileStream = New System.IO.FileStream(PathFileScramble, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
                            FS.Write(buffer2, 0, RReadBk2)
                            FS.Close()
                        End Using
                        RReadBk2 = f3.Read(buffer2, 0, MxData)
                    Catch ex As Exception
                        HasilScramble = ex.ToString
                        RReadBk2 = 0
                    End Try
                Loop
            End Using

            If HasilScramble.Equals("OK") = True Then
                Try
                    System.IO.File.Delete(TempPathScr)
                Catch
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends the first gedangna bytes of buffer to the temp file, opening a fresh stream for each
    ''' call. It returns "OK" or the exception text instead of throwing.
    ''' </summary>
    Function ProsesScramble(buffer() As Byte, gedangna As Integer) As String
        Try
            Using FS As System.IO.FileStream = New System.IO.FileStream(TempPathScr, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
                FS.Write(buffer, 0, gedangna)
                FS.Close()
            End Using
            Return "OK"
        Catch ex As Exception
            Return ex.ToString
        End Try

    End Function

    Private Sub BGWScramble_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWScramble.RunWorkerCompleted
        ' An exception that escaped DoWork replaces HasilScramble. The form closes either way,
        ' after a message box when the result is not "OK".
        If e.Error IsNot Nothing Then HasilScramble = e.Error.ToString
        If HasilScramble.Equals("OK") = True Then
            Me.Close()
        Else
            MsgBox(HasilScramble)
            Me.Close()
        End If

    End Sub
End Class
