' Replaces SolleRex.exe in the startup folder with a newer copy from a subfolder, then restarts
' it. On load it checks that both files exist and compares their file versions, and it starts the
' timer only when the new copy's version is higher. The timer animates a label for about five
' seconds, then ends running SolleRex processes and starts the background worker that copies the
' bytes. The worker stores "ok" or the exception text in a shared field, which the completion
' handler reads to launch the program or show the error.
Imports System.Text.RegularExpressions

Public Class Form1
    Private wMulai As Date
    ''' <summary>
    ''' _sukses is written by the worker thread and read by the completion handler, which runs after
    ''' the work ends.
    ''' </summary>
    Private pathBaru, pathLama As String, _vLama As String, _vBaru As String, _sukses As String = "ok"
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pathLama = Application.StartupPath + "\SolleRex.exe"
        pathBaru = Application.StartupPath + "\JaldaLia\tools\cariyt\SolleRex.exe"
        If Not IO.File.Exists(pathBaru) Then
            MsgBox("File update tidak tersedia")
            Me.Close()
            Exit Sub
        Else
            If Not IO.File.Exists(pathLama) Then
                MsgBox("Program SolleRex.exe tidak ada")
                Me.Close()
                Exit Sub
            End If
        End If
        Dim my_info As FileVersionInfo
        my_info = FileVersionInfo.GetVersionInfo(pathLama)
        _vLama = Version.Parse(my_info.FileVersion).ToString()
        my_info = FileVersionInfo.GetVersionInfo(pathBaru)
        _vBaru = Version.Parse(my_info.FileVersion).ToString()

        Dim CekVer() As String
        CekVer = Regex.Split(_vLama, "\.")
        If CekVer.Length > 2 Then
            Try
                _vLama = CInt(CekVer(0)).ToString("0000") + CInt(CekVer(1)).ToString("00") + CInt(CekVer(2)).ToString("00")
            Catch

            End Try
        End If
        CekVer = Regex.Split(_vBaru, "\.")
        If CekVer.Length > 2 Then
            Try
                _vBaru = CInt(CekVer(0)).ToString("0000") + CInt(CekVer(1)).ToString("00") + CInt(CekVer(2)).ToString("00")
            Catch

            End Try
        End If
        ' This is a string comparison, so it orders correctly only while both values have the same
        ' padded length.
        If _vBaru > _vLama Then
            wMulai = Now
            TimerUpdate.Start()
        Else
            MsgBox("Tidak ditemukan versi baru")
            Me.Close()
        End If

    End Sub

    Private Sub TimerUpdate_Tick(sender As Object, e As EventArgs) Handles TimerUpdate.Tick
        ' During the first five seconds each tick adds a dot to the label, up to three, then
        ' starts again.
        If Now.Subtract(wMulai).TotalSeconds < 5 Then
            If LabelProgress.Text = "update sollerex" Then
                LabelProgress.Text = "update sollerex."
            ElseIf LabelProgress.Text = "update sollerex." Then
                LabelProgress.Text = "update sollerex.."
            ElseIf LabelProgress.Text = "update sollerex.." Then
                LabelProgress.Text = "update sollerex..."
            Else
                LabelProgress.Text = "update sollerex"
            End If
        Else
            ' IsBusy keeps later ticks from starting the worker a second time while a copy is
            ' still running.
            If Not BGWUpdate.IsBusy Then
                ' Waiting for each process to exit is meant to free the file before it is
                ' overwritten. Any errors are ignored.
                Dim aProcName As Process() = Process.GetProcessesByName("SolleRex")
                For Each nama As Process In aProcName
                    Try
                        nama.Kill()
                        nama.WaitForExit()
                    Catch

                    End Try
                Next
                BGWUpdate.RunWorkerAsync()
            End If
        End If

    End Sub

    Private Sub BGWUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWUpdate.DoWork
        _sukses = "ok"
        Try
            Dim buff() As Byte = IO.File.ReadAllBytes(pathBaru)
            System.IO.File.WriteAllBytes(pathLama, buff)
        Catch ex As Exception
            _sukses = ex.ToString()
        End Try

    End Sub

    Private Sub BGWUpdate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWUpdate.RunWorkerCompleted
        If _sukses.Equals("ok") Then
            Try
                System.Diagnostics.Process.Start(pathLama)
            Catch ex As Exception
                _sukses = ex.ToString()
            End Try
            ' The form closes whether or not the launch succeeds.
            Me.Close()
        Else
            MsgBox("Error : " + _sukses)
            Me.Close()
        End If
    End Sub
End Class
