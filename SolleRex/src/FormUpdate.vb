''' <summary>
''' Downloads four part files concurrently into the tools folder, joins them into an executable
''' beside the application, and hands off to a batch script that launches it. The Update button
''' starts all four WebClient downloads. Each completion handler clears its busy flag, records any
''' error and calls Lanjut, which acts only once no part is busy. If every part succeeded,
''' GabungFile joins them and the application exits; otherwise the collected error text is shown and
''' the form closes. Closing the form sets ditutup and cancels the downloads, so later completions
''' do nothing.
''' </summary>
Public Class FormUpdate

    Dim WithEvents wc1 As New Net.WebClient
    Dim WithEvents wc2 As New Net.WebClient
    Dim WithEvents wc3 As New Net.WebClient
    Dim WithEvents wc4 As New Net.WebClient
    ''' <summary>
    ''' Per-part busy flags; Lanjut treats the set of downloads as finished only when all four are
    ''' False.
    ''' </summary>
    Dim w1LagiProses As Boolean
    Dim w2LagiProses As Boolean
    Dim w3LagiProses As Boolean
    Dim w4LagiProses As Boolean
    ''' <summary>
    ''' Per-part success flags: Load resets them, the Update click sets them True, and a Catch or a
    ''' completion error clears one.
    ''' </summary>
    Dim w1ok As Boolean
    Dim w2ok As Boolean
    Dim w3ok As Boolean
    Dim w4ok As Boolean

    Dim pathdl1 As String
    Dim pathdl2 As String
    Dim pathdl3 As String
    Dim pathdl4 As String

    ''' <summary>
    ''' Accumulates exception text from every failed part, one per line, for the single message
    ''' Lanjut shows.
    ''' </summary>
    Dim err As String = ""
    ''' <summary>
    ''' Set on close so that completion events raised by CancelAsync make Lanjut return without
    ''' joining or showing errors.
    ''' </summary>
    Dim ditutup As Boolean = False

    Private Sub FormUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        RTBPembaharuan.Text = FmPRIVIRIA.PEMBAHARUAN

        pathdl1 = Modul.PathTools & "\SolleRex.bg1"
        pathdl2 = Modul.PathTools & "\SolleRex.bg2"
        pathdl3 = Modul.PathTools & "\SolleRex.bg3"
        pathdl4 = Modul.PathTools & "\SolleRex.bg4"
        w1ok = False
        w2ok = False
        w3ok = False
        w4ok = False
        w1LagiProses = False
        w2LagiProses = False
        w3LagiProses = False
        w4LagiProses = False
        Me.Opacity = 1
    End Sub


    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click
        BtnUpdate.Visible = False
        BtnCancel.Visible = False
        PnlProgress.Visible = True

        ' All flags are raised before any download starts. Completion events arrive later, so
        ' Lanjut cannot see every part idle until each handler or Catch has cleared its own flag.
        w1LagiProses = True
        w2LagiProses = True
        w3LagiProses = True
        w4LagiProses = True

        w1ok = True
        w2ok = True
        w3ok = True
        w4ok = True

        Try
            Dim link1 = "https://drive.google.com/uc?export=download&id=PLACEHOLDER_FILE_ID_1"
            ' If DeleteFile or the download start throws, for example on a locked part file, the
            ' Catch marks only this part failed. No completion event will then come for it, which
            ' is why its busy flag is cleared here.
            If IO.File.Exists(pathdl1) Then
                My.Computer.FileSystem.DeleteFile(pathdl1)
            End If
            wc1.DownloadFileAsync(New Uri(link1), pathdl1)
        Catch ex As Exception
            w1ok = False
            w1LagiProses = False
            err &= ex.ToString & Environment.NewLine
        End Try
        Try
            Dim link2 = "https://drive.google.com/uc?export=download&id=PLACEHOLDER_FILE_ID_2"
            If IO.File.Exists(pathdl2) Then
                My.Computer.FileSystem.DeleteFile(pathdl2)
            End If
            wc2.DownloadFileAsync(New Uri(link2), pathdl2)
        Catch ex As Exception
            w2ok = False
            w2LagiProses = False
            err &= ex.ToString & Environment.NewLine
        End Try
        Try
            Dim link3 = "https://drive.google.com/uc?export=download&id=PLACEHOLDER_FILE_ID_3"
            If IO.File.Exists(pathdl3) Then
                My.Computer.FileSystem.DeleteFile(pathdl3)
            End If
            wc3.DownloadFileAsync(New Uri(link3), pathdl3)
        Catch ex As Exception
            w3ok = False
            w3LagiProses = False
            err &= ex.ToString & Environment.NewLine
        End Try
        Try
            Dim link4 = "https://drive.google.com/uc?export=download&id=PLACEHOLDER_FILE_ID_4"
            If IO.File.Exists(pathdl4) Then
                My.Computer.FileSystem.DeleteFile(pathdl4)
            End If
            wc4.DownloadFileAsync(New Uri(link4), pathdl4)
        Catch ex As Exception
            w4ok = False
            w4LagiProses = False
            err &= ex.ToString & Environment.NewLine
        End Try
        ' Covers the case where all four starts failed in their Catch blocks: no completion
        ' handler will run, so this call shows the errors. If any download is still running, it
        ' returns without acting.
        Lanjut()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub FormUpdate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Set before cancelling because CancelAsync leads to completion events, and those must
        ' find ditutup already True.
        ditutup = True
        wc1.CancelAsync()
        wc2.CancelAsync()
        wc3.CancelAsync()
        wc4.CancelAsync()
        wc1.Dispose()
        wc2.Dispose()
        wc3.Dispose()
        wc4.Dispose()
    End Sub


    ''' <summary>
    ''' Runs once this part's download ends, whether it succeeded, failed or was cancelled. The busy
    ''' flag is cleared before Lanjut, so whichever of the four handlers runs last triggers the join
    ''' or the error message.
    ''' </summary>
    Private Sub wc1complet(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc1.DownloadFileCompleted
        w1LagiProses = False
        If e.Error IsNot Nothing Then
            w1ok = False
            err &= e.Error.ToString & Environment.NewLine
        End If
        Lanjut()
    End Sub

    Private Sub wc1progres(Sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles wc1.DownloadProgressChanged
        ' Bytes are converted to megabytes: 3,145,728 received of 10,485,760 gives the label
        ' "3.00/10.00 Mb", formatted in the current culture.
        Dim _total As Single = e.TotalBytesToReceive / 1024 / 1024
        Dim _download As Single = e.BytesReceived / 1024 / 1024

        LblProg1.Text = _download.ToString("N2") & "/" & _total.ToString("N2") & " Mb"
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub wc2complet(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc2.DownloadFileCompleted
        w2LagiProses = False
        If e.Error IsNot Nothing Then
            w2ok = False
            err &= e.Error.ToString & Environment.NewLine
        End If
        Lanjut()
    End Sub

    Private Sub wc2progres(Sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles wc2.DownloadProgressChanged
        Dim _total As Single = e.TotalBytesToReceive / 1024 / 1024
        Dim _download As Single = e.BytesReceived / 1024 / 1024

        LblProg2.Text = _download.ToString("N2") & "/" & _total.ToString("N2") & " Mb"
        ProgressBar2.Value = e.ProgressPercentage
    End Sub

    Private Sub wc3complet(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc3.DownloadFileCompleted
        w3LagiProses = False
        If e.Error IsNot Nothing Then
            w3ok = False
            err &= e.Error.ToString & Environment.NewLine
        End If
        Lanjut()
    End Sub

    Private Sub wc3progres(Sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles wc3.DownloadProgressChanged
        Dim _total As Single = e.TotalBytesToReceive / 1024 / 1024
        Dim _download As Single = e.BytesReceived / 1024 / 1024

        LblProg3.Text = _download.ToString("N2") & "/" & _total.ToString("N2") & " Mb"
        ProgressBar3.Value = e.ProgressPercentage
    End Sub


    Private Sub wc4complet(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc4.DownloadFileCompleted
        w4LagiProses = False
        If e.Error IsNot Nothing Then
            w4ok = False
            err &= e.Error.ToString & Environment.NewLine
        End If
        Lanjut()
    End Sub

    Private Sub wc4progres(Sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles wc4.DownloadProgressChanged
        Dim _total As Single = e.TotalBytesToReceive / 1024 / 1024
        Dim _download As Single = e.BytesReceived / 1024 / 1024

        LblProg4.Text = _download.ToString("N2") & "/" & _total.ToString("N2") & " Mb"
        ProgressBar4.Value = e.ProgressPercentage
    End Sub


    Private Sub Lanjut()
        ' Once the form is closed, late completions must not show a message box or start writing
        ' the executable.
        If ditutup Then Return
        If w1LagiProses = False And w2LagiProses = False And w3LagiProses = False And w4LagiProses = False Then
            ' A single failed part blocks the join, and err then holds the text of every failure.
            If w1ok And w2ok And w3ok And w4ok Then
                GabungFile()
            Else
                MsgBox(err)
                Me.Close()
            End If
        End If
    End Sub


    Private Sub GabungFile()
        Try
            'Penggabungan file
            Dim a1 = IO.File.ReadAllBytes(pathdl1)
            Dim a2 = IO.File.ReadAllBytes(pathdl2)
            Dim a3 = IO.File.ReadAllBytes(pathdl3)
            Dim a4 = IO.File.ReadAllBytes(pathdl4)
            ' Parts are joined strictly in order 1 to 4 with nothing between them, so sizes of 10,
            ' 10, 10 and 3 bytes give a 33-byte file that starts with part 1. All four parts are
            ' held in memory at once.
            Dim res As Byte() = (((a1.Concat(a2)).Concat(a3)).Concat(a4)).ToArray

            Dim save = Application.StartupPath & "\SolleRexUPDATE.exe"
            IO.File.WriteAllBytes(save, res)

            Dim pathbat = Application.StartupPath & "\update.bat"
            Dim isi = "@Echo off" & Environment.NewLine
            ' The script pauses two seconds before START, so the launch comes after
            ' Application.Exit below has begun. The START line then runs the saved executable with
            ' the argument SolleRexUPDATE.
            isi &= "TIMEOUT 2" & Environment.NewLine
            isi &= "START """"""""" & " " & Chr(34) & save & Chr(34) & " SolleRexUPDATE"
            IO.File.WriteAllText(pathbat, isi)

            Dim bat As New Process
            With bat.StartInfo
                ' The batch file is run directly without the shell and with no console window.
                .UseShellExecute = False
                .CreateNoWindow = True
                .FileName = pathbat
            End With
            bat.Start()
            Tuhu2Ndarat = True
            Application.Exit()
        Catch ex As Exception
            ' Any read, write or start failure is shown, and the form closes without exiting the
            ' application. The executable or batch file may not have been written.
            MsgBox(ex.ToString)
            Me.Close()
        End Try

    End Sub

End Class
