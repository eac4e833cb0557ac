' Runs as a hidden job when launched with the argument "SolleRex". It rewrites a tab-separated
' data file, keeping the header and only the first row for each column-4 value, records "OK" in a
' response file, and closes. Load starts the worker, DoWork filters and calls CatatRespon, and
' RunWorkerCompleted closes the form, which ends the process.
Imports System.IO
Imports System.Text.RegularExpressions
Public Class FmCron
    ''' <summary>
    ''' Set by DoWork. A count of one or less writes nothing, not even the response.
    ''' </summary>
    Dim JumlahBaris As Integer = 0
    Private Sub FmCron_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.Hide()
        ' Index 0 is the executable path, so index 1 is the first real argument.
        Dim sStartInfo() As String = System.Environment.GetCommandLineArgs()
        If sStartInfo.Length > 1 Then
            If sStartInfo(1) = "SolleRex" Then
                If Not BGWCron.IsBusy Then
                    BGWCron.RunWorkerAsync()
                End If
            Else
                Me.Close()
            End If

        Else
            Me.Close()
        End If
        
    End Sub

    Private Sub BgWCron_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWCron.DoWork
        Dim fileDBcrn As String = Application.StartupPath & "\data\JaldaLia10.db"
        If IO.File.Exists(fileDBcrn) Then
            Dim KontenDBcrn() As String
            ' A trailing newline leaves an empty last element, which the 13-column check skips.
            KontenDBcrn = Regex.Split(IO.File.ReadAllText(fileDBcrn), Environment.NewLine)
            JumlahBaris = KontenDBcrn.Length
            If JumlahBaris > 1 Then
                Dim _ListBocorKETKTV As New List(Of List(Of String))
                _ListBocorKETKTV.Add(New List(Of String))
                Dim jmlBarisPerPage As Integer = 500
                Dim stRek As New System.Text.StringBuilder
                stRek.Append(KontenDBcrn(0)) 'header
                For irek As Integer = 1 To JumlahBaris - 1
                    Dim kolomRek() As String = Regex.Split(KontenDBcrn(irek), vbTab)
                    If kolomRek.Length >= 13 Then
                        If Int(irek / jmlBarisPerPage) > _ListBocorKETKTV.Count - 1 Then
                            _ListBocorKETKTV.Add(New List(Of String))
                        End If
                        Dim belumAda As Boolean = False
                        ' All pages are searched, so paging only splits storage. belumAda is True
                        ' when the key was already seen.
                        For ic As Integer = 0 To _ListBocorKETKTV.Count - 1
                            If _ListBocorKETKTV(ic).Contains(kolomRek(4)) Then
                                belumAda = True
                                Exit For
                            End If
                        Next
                        If Not belumAda Then
                            _ListBocorKETKTV((_ListBocorKETKTV.Count - 1)).Add(kolomRek(4))
                            stRek.Append(Environment.NewLine + KontenDBcrn(irek))
                        End If

                    End If
                Next
                'ganti database
                Dim sDBcrn = Application.StartupPath + "\data\JaldaLia10.crn"

                ' Write failures are ignored, and "OK" is still recorded.
                Try
                    IO.File.WriteAllText(sDBcrn, stRek.ToString) 'penggantian versi DB terbaru
                Catch : End Try
                CatatRespon("OK")
            End If
        End If
    End Sub
    Private Sub BgWCron_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWCron.RunWorkerCompleted
        Me.Close()
    End Sub
    Private Sub CatatRespon(_resp As String)
        ' Text is minutes, seconds and trimmed fractions, then "?", then the response.
        Dim JamMenitSdetikFFF As String = Now.ToString("mmssFFF")
        Dim sTulis As String = JamMenitSdetikFFF + "?" & _resp
        Dim bIO As Boolean = False
        Dim cIO As Integer = 0
        Dim sFileRsp As String = Application.StartupPath & "\tools\resp\cron.rsp"
        Dim bFileDipakai As Boolean = FileDipakaiProgramLain(sFileRsp)
        ' Waits at most five 100 ms checks, then writes anyway.
        While bFileDipakai And cIO < 5
            Threading.Thread.Sleep(100)
            bFileDipakai = FileDipakaiProgramLain(sFileRsp)
            cIO += 1
        End While
        cIO = 0 'ulang penghitung
        ' Five attempts, 500 ms apart; if all fail, nothing is recorded.
        While Not bIO And cIO < 5
            Try
                File.WriteAllText(sFileRsp, sTulis)
                bIO = True
            Catch ex As Exception
                cIO += 1
                Threading.Thread.Sleep(500)
            End Try
        End While
    End Sub
    Private Function FileDipakaiProgramLain(ByVal sFile As String) As Boolean
        Try
            ' The open fails while another handle holds the file. A missing file also fails, so it
            ' counts as in use.
            Using fs As New FileStream(sFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                'file ndak dikunci
            End Using
        Catch ex As Exception
            Return True
        End Try
        Return False
    End Function

End Class
