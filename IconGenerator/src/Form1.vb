' Fills in a thumbnail path for each entry of a tab-separated media table and saves the table back
' to disk. On load, Cektoos checks that the table, ffmpeg and the capture folder exist, then the
' form fades in and starts the BackgroundWorker by itself. For each row, the worker sets the path
' in column 15 to a shared audio icon or to a frame that ffmpeg grabs from the file in column 4.
' Every so often it rewrites the table through T2F and sends a request to port 14600 on the local
' IPv4 address. Closing the form is held back until the worker has stopped, so the final save
' always happens on the UI thread.
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Text.RegularExpressions

Public Class Form1
    ''' <summary>
    ''' Path of the table file, used both to read the table at start-up and as the target of every
    ''' save.
    ''' </summary>
    Private PathTabel As String
    Private PathFFMpeg As String
    Private PathIconCapture As String
    ''' <summary>
    ''' Rows hold the media path in column 4 and the icon path in column 15; the worker thread
    ''' changes this table in place.
    ''' </summary>
    Private DtLagu As DataTable
    ''' <summary>
    ''' Set by the STOP button or a close request; the worker checks it after each row and leaves
    ''' its loop.
    ''' </summary>
    Private DiStop As Boolean = False
    ''' <summary>
    ''' When True, the worker skips rows that already hold an icon path longer than 10 characters.
    ''' </summary>
    Private YangBaruSaja As Boolean = True
    ''' <summary>
    ''' Stays empty if AmbilIP finds no IPv4 address, and the notify URLs are then built with an
    ''' empty host.
    ''' </summary>
    Private IPAddressKu As String = ""

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts fully transparent, and TimerNongol fades it in only after the checks
        ' pass.
        Me.Opacity = 0
        Dim HasilENV As String = Cektoos()
        If HasilENV.Equals("OK") Then
            TimerNongol.Start()
            ' Clicking the button from code starts the processing as soon as the form loads.
            BtnStart.PerformClick()
        Else
            MsgBox(HasilENV)
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns "OK" or the first error message found, checking in this order: the table file,
    ''' ffmpeg, then the ICON_CAPTURE folder.
    ''' </summary>
    Private Function Cektoos() As String
        Dim vStatus As String = "OK"

        PathTabel = Application.StartupPath & "\data\JaldaLia10.db"
        PathFFMpeg = Application.StartupPath & "\tools\ffmpeg\ffmpeg.exe"

        If File.Exists(PathTabel) Then
            DtLagu = New DataTable
            ' The table is loaded before the other checks, so it may already be filled even when a
            ' later check fails.
            DtLagu = F2T(PathTabel, vbTab)
        Else
            Return "File  ...\data\JaldaLia10.db : tidak ditemukan!"
        End If

        If Not File.Exists(PathFFMpeg) Then
            Return "File  ...\tools\ffmpeg\ffmpeg.exe : tidak ditemukan!"
        End If

        PathIconCapture = Application.StartupPath & "\ICON_CAPTURE"
        If Not Directory.Exists(PathIconCapture) Then
            Return "Folder  ...\ICON_CAPTURE : tidak ditemukan!"
        End If

        'Jika file icon audio_file.png tidak ditemukan, maka buatnya!
        If Not File.Exists(PathIconCapture & "\audio_file.png") Then
            ' If the built-in audio icon can't be written, the error is ignored and rows still get
            ' this path.
            Try
                Using bm As Drawing.Bitmap = My.Resources.audio_file, fs As New FileStream(PathIconCapture & "\audio_file.png", FileMode.Create)
                    bm.Save(fs, System.Drawing.Imaging.ImageFormat.Png)
                End Using
            Catch
            End Try
        End If

        AmbilIP()

        Return vStatus
    End Function

    Private Sub AmbilIP()
        Dim listipnih As New List(Of System.Net.IPAddress)
        listipnih.Clear()

        Dim ipentry As IPHostEntry, i As Integer
        ipentry = System.Net.Dns.GetHostEntry(My.Computer.Name)
        Dim arripnih As System.Net.IPAddress() = ipentry.AddressList
        For i = 0 To arripnih.Count - 1
            Dim asteng As String = arripnih(i).ToString
            Dim eceng As String() = asteng.Split(".")
            If eceng.Length = 4 Then
                If asteng.Length > 6 And asteng.Length < 16 Then
                    asteng = Regex.Replace(asteng, "[0-9\.]", "")
                    If Not asteng.Length > 0 Then
                        listipnih.Add(arripnih(i))
                    End If
                End If
            End If
        Next
        If listipnih.Count > 0 Then IPAddressKu = listipnih(0).ToString
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Opacity rises by 0.2 on each tick; once it is no longer below 0.8 the timer stops and
        ' the form becomes fully opaque.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles BtnStop.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the first line as column names, with anything other than letters, digits, hyphen,
    ''' whitespace or underscore removed; a line whose field count differs from the header's is
    ''' dropped, and a missing file gives an empty table.
    ''' </summary>
    Private Function F2T(ByVal sumber As String, ByVal pemisah As String) As DataTable

        Dim tabelhasil As New DataTable

        If File.Exists(sumber) Then
            Dim sb As New StringBuilder
            sb.Append(File.ReadAllText(sumber))
            ' Lines are split on Environment.NewLine, so the file must use the same line endings
            ' that T2F writes.
            Dim baris() As String = Regex.Split(sb.ToString, Environment.NewLine)
            If baris.Count > 0 Then
                Dim kolom() As String = Regex.Split(baris(0), pemisah)
                If kolom.Count > 0 Then
                    For i As Integer = 0 To kolom.Count - 1
                        Dim kolomnih As String = Regex.Replace(kolom(i), "[^a-zA-Z0-9\-\s_]", "")
                        tabelhasil.Columns.Add(kolomnih)
                    Next
                    For i As Integer = 1 To baris.Count - 1
                        Dim vbaris() As String = Regex.Split(baris(i), pemisah)
                        If vbaris.Count = kolom.Count Then
                            Dim barisnih As DataRow = tabelhasil.NewRow
                            For y As Integer = 0 To vbaris.Count - 1
                                barisnih(y) = vbaris(y)
                            Next
                            tabelhasil.Rows.Add(barisnih)
                        End If
                    Next
                    Return tabelhasil
                Else
                    Return tabelhasil
                End If
            Else
                Return tabelhasil
            End If
        Else
            Return tabelhasil
        End If

    End Function

    ''' <summary>
    ''' Writes the header line and then the rows, with no trailing newline, so F2T can read the
    ''' result back; it returns False if the table has no columns or the write throws.
    ''' </summary>
    Private Function T2F(ByVal tujuan As String, ByVal pemisah As String, ByVal tabelnya As DataTable) As Boolean

        Dim hasil As Boolean
        Dim sb As New StringBuilder

        If tabelnya.Columns.Count > 0 Then
            For i As Integer = 0 To tabelnya.Columns.Count - 1
                Dim kolomnih As String = Regex.Replace(tabelnya.Columns(i).ColumnName, "[^a-zA-Z0-9\-\s_]", "")
                sb.Append(kolomnih)
                If Not i = tabelnya.Columns.Count - 1 Then sb.Append(pemisah)
            Next
            If tabelnya.Rows.Count > 0 Then sb.Append(Environment.NewLine)
            For baris As Integer = 0 To tabelnya.Rows.Count - 1
                For kol As Integer = 0 To tabelnya.Columns.Count - 1
                    sb.Append(tabelnya.Rows(baris).Item(kol))
                    If Not kol = tabelnya.Columns.Count - 1 Then sb.Append(pemisah)
                Next
                If Not baris = tabelnya.Rows.Count - 1 Then sb.Append(Environment.NewLine)
            Next
            Try
                File.WriteAllText(tujuan, sb.ToString)
                hasil = True
            Catch ex As Exception
                hasil = False
            End Try
        Else
            hasil = False
        End If

        Return hasil

    End Function

    Private Sub BGWProses_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BGWProses.DoWork
        ' Files with these audio extensions get the shared icon, and any other file goes through
        ' ffmpeg to capture a frame.
        Dim arrext As String() = New String() {".m4a", ".flac", ".mp3", ".wav", ".wma", ".aac", ".ogg", ".mid"}

        Dim hitunganya As Integer = 0
        For i As Integer = 0 To DtLagu.Rows.Count - 1
            Dim okefilenya As Boolean = True
            If YangBaruSaja Then
                ' An existing path longer than 10 characters counts as a row that already has an
                ' icon.
                If DtLagu.Rows(i)(15).ToString.Length > 10 Then
                    okefilenya = False
                End If
            End If
            If okefilenya Then
                Dim fileaudio As String = DtLagu.Rows(i)(4).ToString
                If File.Exists(fileaudio) Then
                    ' The icon is made again only when the stored icon path does not point at an
                    ' existing file.
                    If Not File.Exists(DtLagu.Rows(i)(15).ToString) Then
                        If arrext.Contains(Path.GetExtension(fileaudio)) Then
                            DtLagu.Rows(i)(15) = PathIconCapture & "\audio_file.png"
                        Else
                            Dim iconnih As String = PathIconCapture & "\" & Path.GetFileNameWithoutExtension(fileaudio) & ".jpg"
                            Using prosesku As New Process()
                                prosesku.StartInfo.FileName = PathFFMpeg
                                prosesku.StartInfo.UseShellExecute = False
                                prosesku.StartInfo.RedirectStandardInput = True
                                prosesku.StartInfo.RedirectStandardOutput = True
                                prosesku.StartInfo.CreateNoWindow = True
                                prosesku.EnableRaisingEvents = False
                                ' Seeks 5 seconds into the file and writes one frame as a JPEG
                                ' named after the media file, replacing any earlier one because of
                                ' -y.
                                prosesku.StartInfo.Arguments = "-loglevel quiet -ss 5 -i " & Chr(34) & fileaudio & Chr(34) & " -t 1 -f image2 " & Chr(34) & iconnih & Chr(34) & " -y"
                                prosesku.Start()
                                prosesku.WaitForExit()
                                DtLagu.Rows(i)(15) = iconnih
                            End Using
                        End If
                    End If
                    ' Only rows whose media file exists count towards the batch save.
                    hitunganya += 1
                End If
            End If

            ' The table is saved and the notify request sent after every 51 counted rows, so a
            ' crash loses at most one batch.
            If hitunganya > 50 Then
                T2F(PathTabel, vbTab, DtLagu)
                hitunganya = 0
                Using wc As New System.Net.WebClient
                    Try
                        wc.DownloadString("http://" & IPAddressKu & ":14600/tabel_lagu_berubah.htm")
                    Catch
                    End Try
                End Using
            End If

            ' The row index is sent as the "percentage"; ProgressChanged uses it as an index
            ' rather than a percentage.
            BGWProses.ReportProgress(i)

            If DiStop Then
                Exit For
            End If
        Next
        ' A final save and notify run whether the loop finished or was stopped.
        T2F(PathTabel, vbTab, DtLagu)

        Using wc As New System.Net.WebClient
            Try
                wc.DownloadString("http://" & IPAddressKu & ":14600/tabel_lagu_berubah.htm")
            Catch
            End Try
        End Using
    End Sub

    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        ' The button's text doubles as the state: "STOP" means a run is in progress.
        If BtnStart.Text.Equals("STOP") Then
            ' hentikan prosesnya
            DiStop = True
            BtnStart.Text = "START"
        Else
            ' Clicks while the worker is still busy are ignored, so a second run can't start.
            If BGWProses.IsBusy Then
                ' sedang jalan
            Else
                DiStop = False
                BtnStart.Text = "STOP"
                BGWProses.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub CBAll_CheckedChanged(sender As Object, e As EventArgs) Handles CBYangBaruSaja.CheckedChanged
        If CBYangBaruSaja.Checked Then
            YangBaruSaja = True
        Else
            YangBaruSaja = False
        End If
    End Sub

    Private Sub BGWProses_ProgressChanged(sender As Object, e As ComponentModel.ProgressChangedEventArgs) Handles BGWProses.ProgressChanged
        ' Guards the index before it is used to read the row that was just handled.
        If e.ProgressPercentage < DtLagu.Rows.Count Then
            Dim namalagu As String = Path.GetFileName(DtLagu.Rows(e.ProgressPercentage)(4).ToString)
            LblProgress.Text = "(" & CStr(e.ProgressPercentage + 1).ToString & "/" & DtLagu.Rows.Count & ") :-> " & namalagu
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' While the worker runs, the close is cancelled and a stop is requested;
        ' RunWorkerCompleted then calls Close again, and on that pass the table is saved.
        If BGWProses.IsBusy Then
            DiStop = True
            e.Cancel = True
            Exit Sub
        End If
        If DtLagu IsNot Nothing Then T2F(PathTabel, vbTab, DtLagu)
    End Sub

    ''' <summary>
    ''' Closing the form once the work is done means every run ends the application through
    ''' FormClosing.
    ''' </summary>
    Private Sub BGWProses_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BGWProses.RunWorkerCompleted
        Me.Close()
    End Sub
End Class
