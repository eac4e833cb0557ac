' Handles remote playlist commands, answers status queries and runs background polling jobs for
' the form. Pl_Task, NambahDariStorage and NambahYT parse delimited request strings and edit rows
' of TabelPlayList, then call PLBerubah and marshal a grid refresh, and sometimes a player
' advance, through Invoke. GetPL, GetVar and GetVar_Bianca flatten playlist and player state into
' delimited text, and SendResponse writes such text as an HTTP/1.1 reply and then closes the
' socket. BackgroundWorkers run a cron program, poll a room-status server and fetch a server
' address. Their DoWork handlers only fill shared string fields that the matching
' RunWorkerCompleted handlers read on the UI thread, and IsBusy checks stop a worker from being
' started twice.
Imports System.Web
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Text
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Partial Public Class FormSolleRex
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Splits on "=" and URL-decodes only the second piece, so an encoded "=" inside the value
    ''' survives. The command is matched by prefix and its row index follows a ";". For example,
    ''' "pl=del;2" gives "del;2", then index 2, and removes the third row. An index that is missing,
    ''' not numeric or out of range leaves the table untouched.
    ''' </summary>
    Public Sub Pl_Task(ByVal arg As String)
        Dim sarg As String() = arg.Split("=")
        If sarg.Length > 1 Then
            sarg(1) = HttpUtility.UrlDecode(sarg(1))

            'pl=clear
            If sarg(1).StartsWith("clear") = True Then
                TabelPlayList.Rows.Clear()
                PLBerubah()
                ' The web server calls this on the form's thread, where Invoke runs the grid
                ' refresh at once.
                Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
                Exit Sub
            End If

            'pl=del;ke
            If sarg(1).StartsWith("del") = True Then
                Dim ssarg As String() = sarg(1).Split(";")
                If ssarg.Length > 1 Then
                    Dim indek As Integer = -1
                    Try
                        ' If CInt fails, indek stays -1, and the range check below rejects it.
                        indek = CInt(ssarg(1))
                    Catch
                    End Try
                    If indek >= 0 And indek < TabelPlayList.Rows.Count Then
                        TabelPlayList.Rows.RemoveAt(indek)
                        PLBerubah()
                        Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
                        Exit Sub
                    End If
                End If

            'pl=play;ke
            ElseIf sarg(1).StartsWith("play") = True Then
                Dim ssarg As String() = sarg(1).Split(";")
                If ssarg.Length > 1 Then
                    Dim indek As Integer = -1
                    Try
                        indek = CInt(ssarg(1))
                    Catch
                    End Try
                    If indek >= 0 And indek < TabelPlayList.Rows.Count Then
                        ' Values are copied as strings into a fresh row while the source is still
                        ' at indek, because after RemoveAt that index names a different row. The
                        ' copy is then inserted at position 0.
                        Dim nrow As DataRow = TabelPlayList.NewRow
                        For i As Integer = 0 To TabelPlayList.Columns.Count - 1
                            nrow(i) = TabelPlayList(indek)(i).ToString
                        Next
                        TabelPlayList.Rows.RemoveAt(indek)
                        TabelPlayList.Rows.InsertAt(nrow, 0)
                        PLBerubah()
                        Invoke(Sub()
                                   FormLayar.SetIsiGridViewPlayList()
                                   ' This is the only difference from the top branch: play also
                                   ' calls FmMusikLTC.NextVideo when the player is running.
                                   If PlayerRunning Then FmMusikLTC.NextVideo()
                               End Sub)
                        Exit Sub
                    End If
                End If

            'pl=top;ke
            ElseIf sarg(1).StartsWith("top") = True Then
                Dim ssarg As String() = sarg(1).Split(";")
                If ssarg.Length > 1 Then
                    Dim indek As Integer = -1
                    Try
                        indek = CInt(ssarg(1))
                    Catch
                    End Try
                    If indek >= 0 And indek < TabelPlayList.Rows.Count Then
                        Dim nrow As DataRow = TabelPlayList.NewRow
                        For i As Integer = 0 To TabelPlayList.Columns.Count - 1
                            nrow(i) = TabelPlayList(indek)(i).ToString
                        Next
                        TabelPlayList.Rows.RemoveAt(indek)
                        TabelPlayList.Rows.InsertAt(nrow, 0)
                        PLBerubah()
                        Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
                        Exit Sub
                    End If
                End If

            'pl=kudas;ke
            ElseIf sarg(1).StartsWith("kudas") = True Then
                Dim ssarg As String() = sarg(1).Split(";")
                If ssarg.Length > 1 Then
                    Dim indek As Integer = -1
                    Try
                        indek = CInt(ssarg(1))
                    Catch
                    End Try
                    ' Moves row indek up one place by taking the row above it and reinserting it
                    ' below. For example, with indek 3, row 2 is copied and removed, and the copy
                    ' is inserted at 3, so the old rows 2 and 3 trade places. indek 0 is rejected
                    ' because there is no row above it.
                    If indek > 0 And indek < TabelPlayList.Rows.Count Then
                        Dim nrow As DataRow = TabelPlayList.NewRow
                        For i As Integer = 0 To TabelPlayList.Columns.Count - 1
                            nrow(i) = TabelPlayList(indek - 1)(i).ToString
                        Next
                        TabelPlayList.Rows.RemoveAt(indek - 1)
                        TabelPlayList.Rows.InsertAt(nrow, indek)
                        PLBerubah()
                        Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
                        Exit Sub
                    End If
                End If

            'pl=kuteruh;ke
            ElseIf sarg(1).StartsWith("kuteruh") = True Then
                Dim ssarg As String() = sarg(1).Split(";")
                If ssarg.Length > 1 Then
                    Dim indek As Integer = -1
                    Try
                        indek = CInt(ssarg(1))
                    Catch
                    End Try
                    ' This mirrors kudas downward. For example, with indek 3, row 4 is copied and
                    ' removed, and the copy is inserted at 3, so rows 3 and 4 swap. The upper
                    ' bound is Count - 1 because the last row has no row below it.
                    If indek >= 0 And indek < TabelPlayList.Rows.Count - 1 Then
                        Dim nrow As DataRow = TabelPlayList.NewRow
                        For i As Integer = 0 To TabelPlayList.Columns.Count - 1
                            nrow(i) = TabelPlayList(indek + 1)(i).ToString
                        Next
                        TabelPlayList.Rows.RemoveAt(indek + 1)
                        TabelPlayList.Rows.InsertAt(nrow, indek)
                        PLBerubah()
                        Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Expects at least five "?"-separated parts: 1 is the name, 2 is the id, 3 is the source code
    ''' (stored without URL-decoding) and 4 is the position flag. Shorter input is ignored. Column 1
    ''' is always set to the fixed device label, and columns 3, 4 and 6 get fixed defaults.
    ''' </summary>
    Public Sub NambahDariStorage(ByVal arg As String)
        'nm=lagu?robot.mp4?2021-02-15.mp4?0
        'nm=lagu?robot.mp4?2021-02-15.mp4?1
        Dim sarg As String() = arg.Split("?")
        If sarg.Length > 4 Then
            Dim nrow As DataRow = TabelPlayList.NewRow
            nrow(0) = HttpUtility.UrlDecode(sarg(1)) 'nama file
            nrow(1) = "Android Device"
            nrow(2) = HttpUtility.UrlDecode(sarg(2)) 'id video (nama file dengan ekst)
            nrow(3) = "100"
            nrow(4) = "0" ' lyrics type
            nrow(5) = sarg(3) 'code source (jenis video, contoh: LTV, YT, VEVO dst
            nrow(6) = "0"
            ' A flag of "0" appends the row at the end. Any other value puts it first and, if the
            ' player is running, calls NextVideo on the form's thread.
            If sarg(4) = "0" Then
                TabelPlayList.Rows.Add(nrow)
                PLBerubah()
                Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
            Else
                TabelPlayList.Rows.InsertAt(nrow, 0)
                PLBerubah()
                Invoke(Sub()
                           FormLayar.SetIsiGridViewPlayList()
                           If PlayerRunning Then FmMusikLTC.NextVideo()
                       End Sub)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same five-part "?" layout as NambahDariStorage, but part 3 goes into column 1 and
    ''' the source code is fixed to "YT".
    ''' </summary>
    Private Sub NambahYT(ByVal arg As String)
        'nm=yt?Erik Jacobsen - Angry & Blu (The Book of Revelations_ 0)?CgA0YPaBLds?0
        'nm=yt?RIRI TUNIKU KECIL ANEKA 0 . 9 ( FULL VIDEO ) - YouTube?bqLCwWVB3Xk?0
        'nm=yt?Crowd Ambience Irish Pub 13+ hours 富人宾馆 ［ 无缝循环 ］?bjALP-IvjRc?1  > nambah di urutan pertama
        Dim sarg As String() = arg.Split("?")
        If sarg.Length > 4 Then
            Dim nrow As DataRow = TabelPlayList.NewRow
            nrow(0) = HttpUtility.UrlDecode(sarg(1)) 'judul lagu
            nrow(1) = HttpUtility.UrlDecode(sarg(3)) 'durasi
            nrow(2) = HttpUtility.UrlDecode(sarg(2)) 'id youtube, where PlayVideo reads the path
            nrow(3) = "100"
            nrow(4) = "0" ' lyrics type
            nrow(5) = "YT" 'code source (jenis video, contoh: LTV, YT, VEVO dst
            nrow(6) = "0"
            ' Only "1" prepends the row. That path calls NextVideo without checking PlayerRunning
            ' and without refreshing the grid, while any other flag appends the row and refreshes
            ' the grid. Here PLBerubah runs after the Invoke, in both cases.
            If sarg(4) = "1" Then
                TabelPlayList.Rows.InsertAt(nrow, 0)
                Invoke(Sub() FmMusikLTC.NextVideo())
            Else
                TabelPlayList.Rows.Add(nrow)
                Invoke(Sub() FormLayar.SetIsiGridViewPlayList())
            End If
            PLBerubah()
        End If
    End Sub

    ''' <summary>
    ''' Serializes only the first three columns of each row, joined by "&lt;td&gt;", with rows
    ''' joined by "&lt;tr&gt;" and no trailing separator. For example, two rows give
    ''' "a&lt;td&gt;b&lt;td&gt;c&lt;tr&gt;d&lt;td&gt;e&lt;td&gt;f". An empty playlist gives "". Cell
    ''' text is not escaped, so a value containing these markers would break the structure.
    ''' </summary>
    Public Function GetPL() As String
        Dim res As String = ""
        If TabelPlayList.Rows.Count > 0 Then
            For i As Integer = 0 To TabelPlayList.Rows.Count - 1
                res &= TabelPlayList(i)(0).ToString & "<td>"
                res &= TabelPlayList(i)(1).ToString & "<td>"
                res &= TabelPlayList(i)(2).ToString
                If i < TabelPlayList.Rows.Count - 1 Then res &= "<tr>"
            Next
        End If
        Return res
    End Function

    'cara pemanggilan : http://127.0.0.1/status_pemutar.htm/id=1?1?1?100?1?1;...dst
    '                          query                           state;     /pitch=from
    '                                                         state;
    '                                                         ChannelVal>-100;
    '                                                         mutestate;
    '                                                         pitch;
    '                                                         level;
    '                                                         elapsedtime;
    '                                                         posisi timestamp
    Public Function GetVar() As String
        Dim EsTaim As String = "10"
        ' Progress is a whole percentage of position over length. For example, 30 / 120 gives
        ' 0.25, which becomes 25. When the length is 0 or negative, the default "10" is sent.
        If VIDEO_LENGTH > 0 Then EsTaim = CInt(CSng(VIDEO_POS / VIDEO_LENGTH) * 100).ToString
        ' Fields come out in this order: play, channel, mute, pitch, volume, progress, timestamp,
        ' R90, RM90, then TSAndroid with no trailing ";". For example, running unpaused,
        ' ChannelVal -50, unmuted, PITCH 0, Volume 80, progress 25, timestamp 7, both flags off
        ' and TSAndroid "x" give "1;1;0;0;80;25;7;0;0;x". Paused counts as 0 even while running.
        Dim st As String
        'playerstate
        If PlayerRunning AndAlso Not PlayerPose Then st = "1;" Else st = "0;"
        'channelstate
        If ChannelVal > -100 Then st &= "1;" Else st &= "0;"
        'mutestate
        If IsMute Then st &= "1;" Else st &= "0;"
        'pitch + level
        st &= PITCH.ToString & ";" & Volume.ToString & ";"
        'elapsedtime + timestamp
        st &= EsTaim & ";" & PLTimeStamp.ToString & ";"
        'replaiatq
        If R90 Then st = st & "1;" Else st = st & "0;"
        If RM90 Then st = st & "1;" Else st = st & "0;"
        'IP ADDRESS ANDROID
        st &= TSAndroid
        Return st
    End Function
    ''' <summary>
    ''' Builds exactly the same string as GetVar, field for field.
    ''' </summary>
    Public Function GetOK86Var() As String
        Dim EsTaim As String = "10"
        If VIDEO_LENGTH > 0 Then EsTaim = CInt(CSng(VIDEO_POS / VIDEO_LENGTH) * 100).ToString
        Dim st As String
        'playerstate
        If PlayerRunning AndAlso Not PlayerPose Then st = "1;" Else st = "0;"
        'channelstate
        If ChannelVal > -100 Then st &= "1;" Else st &= "0;"
        'mutestate
        If IsMute Then st &= "1;" Else st &= "0;"
        'pitch + level
        st &= PITCH.ToString & ";" & Volume.ToString & ";"
        'elapsedtime + timestamp
        st &= EsTaim & ";" & PLTimeStamp.ToString & ";"
        'replaiatq
        If R90 Then st = st & "1;" Else st = st & "0;"
        If RM90 Then st = st & "1;" Else st = st & "0;"
        'IP ADDRESS ANDROID
        st &= TSAndroid
        Return st
    End Function
    ''' <summary>
    ''' Extends GetVar's output, so its leading ";" separates TSAndroid from the now-playing text. "
    ''' - " is used only when both singer and title are empty. If just one is empty, the arrow is
    ''' still shown with a blank side. The last field reads row 0, column 1 and then column 0, or a
    ''' fixed message when the playlist is empty.
    ''' </summary>
    Public Function GetVar_Bianca() As String
        Dim st As String = GetVar()
        'Judul/Penyanyi lagu yg sedang diputar
        If PenyanyiNowPlay.Length <= 0 And JdlNowPlay.Length <= 0 Then
            st &= "; - ;"
        Else
            st &= ";" & PenyanyiNowPlay & " → " & JdlNowPlay & ";"
        End If
        'nama lagu selanjutnya:
        If TabelPlayList.Rows.Count > 0 Then
            st &= TabelPlayList(0)(1).ToString & " → " & TabelPlayList(0)(0).ToString
        Else
            st &= "Playlist kosong..."
        End If
        Return st
    End Function

    ''' <summary>
    ''' Encodes the text with the shared charEncoder and hands the bytes to the byte overload.
    ''' </summary>
    Private Sub SendResponse(ByVal clientSocket As Socket, ByVal strContent As String, ByVal responseCode As String, ByVal contentType As String)
        Dim bContent As Byte() = charEncoder.GetBytes(strContent)
        SendResponse(clientSocket, bContent, responseCode, contentType)
    End Sub

    Private Sub SendResponse(ByVal clientSocket As Socket, ByVal bContent As Byte(), ByVal responseCode As String, ByVal contentType As String)
        Try
            ' Content-Length is taken from the encoded byte count, not the string length, so
            ' multi-byte characters are counted correctly. The blank line after Content-Type ends
            ' the header block.
            Dim bHeader As Byte() = charEncoder.GetBytes(Convert.ToString(Convert.ToString("HTTP/1.1 ") & responseCode & vbCr & vbLf & "Server: Nimbus Web Server" + vbCr & vbLf & "Content-Length: " & bContent.Length.ToString() & vbCr & vbLf & "Connection: close" & vbCr & vbLf & "Content-Type: ") & contentType & vbCr & vbLf & vbCr & vbLf)
            ' Send errors are swallowed, and Finally closes the socket either way. Each call
            ' therefore answers exactly one request, and the caller must not use the socket
            ' afterwards.
            clientSocket.Send(bHeader)
            clientSocket.Send(bContent)
        Catch
        Finally
            clientSocket.Close()
        End Try
    End Sub

    'Cron ke-2 :
    Friend Sub HandleCronDB()
        ' Ignores the call while a previous run is active, and stamps wBenakenCron with the start
        ' time before launching.
        If BGWHandleCronDB.IsBusy = True Then Exit Sub
        wBenakenCron = Now
        BGWHandleCronDB.RunWorkerAsync()
    End Sub
    Private Sub BGWHandleCronDB_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWHandleCronDB.DoWork
        ' Runs the program at Modul.PathCron and blocks the worker thread until it exits.
        ' RunWorkerCompleted, which reads the cron file, therefore fires only after the program
        ' has finished.
        Using myProcess As New Process()
            myProcess.StartInfo.FileName = Modul.PathCron
            myProcess.StartInfo.Arguments = "SolleRex"
            myProcess.Start()
            myProcess.WaitForExit()
        End Using
    End Sub
    Private Sub BGWHandleCronDB_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWHandleCronDB.RunWorkerCompleted
        ' The file is tab-separated and its path is fixed relative to the application folder. If
        ' it is missing, nothing changes.
        Dim fCron As String = Application.StartupPath + "\JaldaLia\data\JaldaLia10.crn"
        If IO.File.Exists(fCron) = True Then
            Dim DtTKTV As DataTable = F2T(fCron, vbTab)
            ' The loaded file replaces TabelJaldaLia only when its column count matches. The UI
            ' refreshes only after the table is saved successfully.
            If DtTKTV.Columns.Count = TabelJaldaLia.Columns.Count Then
                TabelJaldaLia = DtTKTV.Copy
                If T2F(PathTabelJaldaLia, vbTab, TabelJaldaLia) = True Then
                    ' When the database form is open, its duplicate-removal button colour is
                    ' reset, any open duplicate window is closed and the form's table is reloaded.
                    ' Otherwise only the song grid filter is rerun.
                    If FmDatabase.Visible Then
                        FmDatabase.BtnRemoveDuplicate.BackColor = Color.Black
                        If FmRemoveDuplicateEntry.Visible Then FmRemoveDuplicateEntry.Close()
                        FmDatabase.RefreshTabel()
                    Else
                        FormGrid.FilterTabelLagu()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TimerLive_Tick(sender As Object, e As EventArgs) Handles TimerLive.Tick
        ' Skips the tick while the previous poll is still running, so at most one status request
        ' is in flight.
        If BGWLive.IsBusy Then Exit Sub
        BGWLive.RunWorkerAsync()
    End Sub
    Private Sub BGWLive_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWLive.DoWork
        ' tsemulihna is shared with RunWorkerCompleted and is cleared before each poll. The URL
        ' appends the room index and the URL-encoded IP, separated by "=".
        tsemulihna = ""
        Dim ipEnc As String = HttpUtility.UrlEncode(IPADDRESS)
        Dim url As String = UrlServer & "status_room.htm?id=" & IndeksRoom.ToString & "=" & ipEnc
        Using JnogML As New WebClient()
            Try
                tsemulihna = JnogML.DownloadString(url)
            Catch ex As Exception
                ' This fixed message stands for any download failure. The completed handler
                ' recognises it by its prefix.
                tsemulihna = "Tidak tersambung ke server..."
            End Try
        End Using
    End Sub
    Private Sub BGWLive_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWLive.RunWorkerCompleted
        ' Both a connection failure and an "NG" reply (in any letter case) show the lock window
        ' and stop processing, so chat messages are not read.
        If tsemulihna.StartsWith("Tidak tersambung") Then
            If Not FormLock.Visible Then FormLock.Show(FormLayar)
            FmTeksLock.LabelStatus.Text = tsemulihna
            Exit Sub
        End If
        If tsemulihna.ToUpper.Equals("NG") Then
            If Not FormLock.Visible Then FormLock.Show(FormLayar)
            FmTeksLock.LabelStatus.Text = "Pastikan settingan IP dan Indeks Room sudah diset dengan benar..."
            Exit Sub
        End If
        ' The reply is split on "<br>": part 0 is the room table, parsed by TeksKeTable, and part
        ' 1 is the chat block.
        Dim baris As String() = Regex.Split(tsemulihna, "<br>")
        If baris.Length > 0 Then
            Dim dtRoom As DataTable = TeksKeTable(baris(0))
            ' The screen depends on the room row count. 0 rows or 2 to 5 rows lock the room and
            ' close the sound check. Exactly 1 row unlocks it and shows the sound check. More than
            ' 5 rows unlock it and close the sound check.
            If dtRoom.Rows.Count <= 0 Then
                If Not FormLock.Visible Then FormLock.Show(FormLayar)
                FmTeksLock.LabelStatus.Text = "ROOM : LOCK - PLEASE CHECK-IN (" & NamaClient & ")"
                If FmCheckSound.Visible Then FmCheckSound.Close()
            ElseIf dtRoom.Rows.Count = 1 Then
                If FormLock.Visible Then FormLock.Close()
                If Not FmCheckSound.Visible Then FmCheckSound.Show(FmMusikLTC)
            ElseIf dtRoom.Rows.Count > 5 Then
                If FormLock.Visible Then FormLock.Close()
                If FmCheckSound.Visible Then FmCheckSound.Close()
            Else
                If Not FormLock.Visible Then FormLock.Show(FormLayar)
                FmTeksLock.LabelStatus.Text = "ROOM : LOCK - PLEASE CHECK-IN (" & NamaClient & ")"
                If FmCheckSound.Visible Then FmCheckSound.Close()
            End If
        End If
        If baris.Length > 1 Then
            Dim pesan As String = baris(1)
            If pesan.Length > 0 Then
                ' Chats are separated by "<tr>" and their fields by "<td>". Each chat with at
                ' least two fields is inserted at the top of DtPesanChat, tagged "POS", so later
                ' chats in the reply end up above earlier ones.
                Dim chats As String() = Regex.Split(pesan, "<tr>")
                For i As Integer = 0 To chats.Length - 1
                    Dim kolom As String() = Regex.Split(chats(i), "<td>")
                    If kolom.Length > 1 Then
                        Dim nrow As DataRow = DtPesanChat.NewRow
                        nrow(0) = "POS"
                        nrow(1) = kolom(0)
                        nrow(2) = kolom(1)
                        DtPesanChat.Rows.InsertAt(nrow, 0)
                    End If
                Next
                ' The unread counter grows by the number of "<tr>" pieces, including any that had
                ' fewer than two fields.
                FmChatClient.JumlahChatBaru += chats.Length
                If FmChatClient.JumlahChatBaru > 0 Then
                    FormLayar.PanelBtnDorreza.Text = FmChatClient.JumlahChatBaru.ToString
                Else
                    FormLayar.PanelBtnDorreza.Text = "..."
                End If
            End If
        End If
    End Sub

    'Versi murni cek key string youtube:
    Friend Function CariYT(ByVal _key As String) As String
        Dim res As String = ""
        Dim url As String = _key
        url = url.Trim
        Using JnogML As New WebClient()
            JnogML.Encoding = Encoding.UTF8
            Try
                res = JnogML.DownloadString("http://api.example/cari_yt.php?op=YOUR_OP_KEY&key=" + url)
                Return res
            Catch

            End Try
        End Using
        Return res
    End Function

    'Cek ipserverku.php
    Private Sub BGWCekServer_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWCekServer.DoWork
        ' tIpserver is reset before each request and is shared with RunWorkerCompleted. A failed
        ' request leaves it empty.
        tIpserver = ""
        Using JnogML As New WebClient()
            Try
                tIpserver = JnogML.DownloadString("http://api.example/ipserverku.php")
            Catch ex As Exception
                tIpserver = ""
            End Try
        End Using
    End Sub
    Private Sub BGWCekServer_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWCekServer.RunWorkerCompleted
        ' A reply shorter than two characters leaves PathServerDorreza unchanged.
        If tIpserver.Length > 1 Then PathServerDorreza = "http://" + tIpserver + ":14600/"
    End Sub

    ''' <summary>
    ''' Ignores the call while a check is already running. Otherwise it clears HasilPeriksaKAnda and
    ''' stamps WCount before starting the worker.
    ''' </summary>
    Public Sub PeriksaPengaturanSRvAnda()
        If BGWCekSrvKAnda.IsBusy = True Then Exit Sub
        HasilPeriksaKAnda = ""
        WCount = Now
        BGWCekSrvKAnda.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Updates the status text first, shows the lock window only if it is hidden, and always brings
    ''' it to the front.
    ''' </summary>
    Public Sub LockKAnda(ByVal pesan As String)
        KaraokeAndaLock.LabelStatus.Text = pesan
        If KaraokeAndaLock.Visible = False Then KaraokeAndaLock.Show()
        KaraokeAndaLock.BringToFront()
    End Sub

    ''' <summary>
    ''' Skips the tick while BGWAndaServer is still busy, so its runs never overlap.
    ''' </summary>
    Private Sub TimerKAnda_Tick(sender As Object, e As EventArgs) Handles TimerKAnda.Tick
        If BGWAndaServer.IsBusy Then Exit Sub
        BGWAndaServer.RunWorkerAsync()
    End Sub

End Class
