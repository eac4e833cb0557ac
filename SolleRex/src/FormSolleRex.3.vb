Imports System.Net
Imports System.Net.Sockets
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Web
Imports System.Data.OleDb
Imports System.Text
Imports System.Drawing.Imaging

Partial Public Class FormSolleRex
    Inherits Form

    ''' <summary>
    ''' Returns True only when a local IPv4 address is found and the listener starts on it. When Rsl
    ''' is "VIPDB", PORTKU is set to 14618 before starting, replacing whatever value it held.
    ''' </summary>
    Friend Function StartWebServer() As Boolean
        If Rsl = "VIPDB" Then
            PORTKU = 14618
        End If
        Dim LL As New List(Of IPAddress)()
        LL.Clear()
        Dim IPPC() As IPAddress = Dns.GetHostEntry(My.Computer.Name).AddressList
        For i As Int32 = 0 To IPPC.Count - 1
            Dim IP As String = IPPC(i).ToString
            If IP.Split(".").Length = 4 AndAlso IP.Length > 6 And IP.Length < 16 Then
                IP = Regex.Replace(IP, "[0-9\.]", "")
                If IP.Length <= 0 Then
                    LL.Add(IPPC(i))
                End If
            End If
        Next

        ' Only the first qualifying address is used. IPKU and IPADDRESS are set before the start
        ' attempt, so they keep that address even when starting fails.
        If LL.Count > 0 Then
            IPKU = LL(0)
            IPADDRESS = IPKU.ToString
            Dim SS As Boolean = True
            Try
                ' Any exception from AndSrvStart is turned into a False result instead of reaching
                ' the caller.
                SS = AndSrvStart(IPKU, PORTKU, KoneksiMaksimum)
            Catch
                SS = False
            End Try
            Return SS
        Else
            ' With no usable address, IPADDRESS is emptied and no socket is opened.
            IPADDRESS = ""
            Return False
        End If
    End Function
    ''' <summary>
    ''' Binds an IPv4 TCP socket, listens with a backlog of maxNOfCon, then starts the accept loop
    ''' on its own thread. Because the family is InterNetwork, localAddress must be IPv4, which
    ''' StartWebServer's filter ensures. Returns False if the server is already running or if
    ''' creating, binding or listening throws.
    ''' </summary>
    Private Function AndSrvStart(ByVal localAddress As IPAddress,
                ByVal port As Int32, ByVal maxNOfCon As Int32) As Boolean
        ' Refusing a second start keeps serverSocket from being replaced while the existing accept
        ' loop is still using it.
        If AndSrvRunning Then Return False
        Try
            serverSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            serverSocket.Bind(New IPEndPoint(localAddress, port))
            serverSocket.Listen(maxNOfCon)
            serverSocket.ReceiveTimeout = timeout
            serverSocket.SendTimeout = timeout
            ' The flag is raised only after bind and listen succeed. The accept loop checks it on
            ' every turn.
            AndSrvRunning = True
        Catch
            Return False
        End Try

        ' Each accepted connection gets its own thread running HandleTheRequest, so one slow
        ' client does not hold up the next Accept.
        Dim ts As New ThreadStart(Sub()
                                      While AndSrvRunning
                                          Dim clientSocket As Socket
                                          Try
                                              ' Accept blocks until a client connects. When
                                              ' AndArvStop closes the socket, Accept throws and
                                              ' the empty Catch swallows it. The While then
                                              ' re-checks AndSrvRunning, which is now False, and
                                              ' the loop ends.
                                              clientSocket = serverSocket.Accept
                                              ' A request that fails, such as one before InitDb has loaded the
                                              ' song tables, ends only its own connection.
                                              Dim acceptThread As New Thread(New ThreadStart(Sub()
                                                                                                 Try
                                                                                                     HandleTheRequest(clientSocket)
                                                                                                 Catch
                                                                                                     clientSocket.Close()
                                                                                                 End Try
                                                                                             End Sub))
                                              acceptThread.Start()
                                          Catch
                                          End Try
                                      End While
                                  End Sub)
        Dim srvThread As New Thread(ts)
        ' The loop runs on a separate thread, so the caller gets True back at once rather than
        ' blocking on Accept.
        srvThread.Start()
        Return True
    End Function
    Friend Sub AndArvStop()
        If AndSrvRunning Then
            ' The flag is cleared before the socket is closed. That way the exception from the
            ' interrupted Accept leads the loop to exit instead of calling Accept again.
            AndSrvRunning = False
            Try
                serverSocket.Close()
            Catch
            End Try
            ' Setting serverSocket to Nothing means a later AndSrvStart creates and binds a new
            ' socket.
            serverSocket = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reads the request, takes the method and URL from its first line, dispatches on the URL
    ''' prefix and sends one response. An exception anywhere here ends in the accept loop's Catch,
    ''' which closes the socket.
    ''' </summary>
    Private Sub HandleTheRequest(ByVal clientSocket As Socket)
        Dim rcvBuffer(10239) As Byte
        ' Only the bytes returned by this single Receive, at most 10240, are decoded and parsed.
        Dim cbReceived As Int32 = clientSocket.Receive(rcvBuffer)
        Dim Request = charEncoder.GetString(rcvBuffer, 0, cbReceived)
        ' The method is the text before the first space, such as "GET".
        Dim RequestMethod = Request.Substring(0, Request.IndexOf(" "))
        ' The URL runs from just after the method's trailing space to one character before the
        ' last "HTTP" in the received text. For "GET /nama.htm HTTP/1.1", the start is 4 and the
        ' last "HTTP" is at 14, so the length is 14-4-1=9, which gives "/nama.htm".
        Dim RequestedUrl = Request.Substring(Request.IndexOf(RequestMethod) + RequestMethod.Length + 1, Request.LastIndexOf("HTTP") - (Request.IndexOf(RequestMethod) + RequestMethod.Length + 1) - 1)
        ' Prefixes are tested in order with StartsWith, so the first match wins. Each branch sends
        ' exactly one response and then leaves.
        If RequestedUrl.StartsWith("/nama.htm") Then
            SendResponse(clientSocket, My.Computer.Name, "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/sollerex.htm") Then
            ' The fixed "ok" body lets a client check that this program is the one answering on
            ' the port.
            SendResponse(clientSocket, "ok", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/getvar.htm") Then
            SendResponse(clientSocket, GetVar(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/getvar_ralvilia.htm") Then
            SendResponse(clientSocket, GetVar_Bianca(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/daftar_lagu.htm") Then
            ' The text after "?" is URL-decoded, trimmed and passed through SafeFilter before
            ' being placed inside the LIKE patterns.
            Dim q As String = ""
            Dim f() As String = RequestedUrl.Split("?")
            If f.Length > 1 Then
                q = HttpUtility.UrlDecode(f(1))
            End If
            q = q.Trim
            q = SafeFilter(q)
            Dim kl As String = ""
            ' A row matches if its Judul or its Penyanyi contains the query. An empty query gives
            ' '%%', which matches every non-null value.
            Dim cariduls() As DataRow = TabelJaldaLia.Select("Judul LIKE '%" & q & "%' OR Penyanyi LIKE '%" & q & "%'")
            If cariduls.Length > 0 Then
                ' The matches are copied into a table so they can be re-sorted: newest TglUpdate
                ' first, with ties broken by higher FavCount.
                Dim v() As DataRow = cariduls.CopyToDataTable().Select("", "TglUpdate Desc, FavCount Desc")
                Dim bt As Int32 = v.Length
                ' At most 500 rows are sent, the first 500 after sorting.
                If bt > 500 Then
                    bt = 500
                End If
                For i As Int32 = 0 To bt - 1
                    ' Columns 0, 1 and 4 are joined by "<td>", and rows are separated by "<tr>"
                    ' with nothing after the last row. Two matches give
                    ' "a<td>b<td>c<tr>d<td>e<td>f". No match gives an empty body.
                    kl &= v(i)(0).ToString & "<td>" & v(i)(1).ToString & "<td>" & v(i)(4).ToString
                    If i < bt - 1 Then
                        kl &= "<tr>"
                    End If
                Next
            End If
            SendResponse(clientSocket, kl, "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/nambah_pl.htm") Then
            Dim rx As String = ""
            ' The value is the text between the first and second "=", URL-decoded and filtered. It
            ' is used as a LIKE pattern on Path, and only the first matching row is added.
            Dim qeue() As String = RequestedUrl.Split("=")
            If qeue.Length > 1 Then
                rx = HttpUtility.UrlDecode(qeue(1))
            End If
            rx = SafeFilter(rx)
            Dim cariduls() As DataRow = TabelJaldaLia.Select("Path LIKE '" & rx & "'")
            If cariduls.Length > 0 Then
                ' The playlist is changed on the form's thread, which reads it, one request at a
                ' time.
                Me.Invoke(Sub()
                              ' Source columns 0, 1, 4, 9, 8, 11 and 10 go into playlist columns 0
                              ' to 6 in that order. The play_pl branch copies the same way, so the
                              ' two mappings must change together.
                              Dim kirim As DataRow = TabelPlayList.NewRow
                              kirim(0) = cariduls(0)(0)
                              kirim(1) = cariduls(0)(1)
                              kirim(2) = cariduls(0)(4)
                              kirim(3) = cariduls(0)(9)
                              kirim(4) = cariduls(0)(8)
                              kirim(5) = cariduls(0)(11)
                              kirim(6) = cariduls(0)(10)
                              TabelPlayList.Rows.Add(kirim)
                              PLBerubah()
                              FormLayar.SetIsiGridViewPlayList()
                          End Sub)
            End If
            ' "ok" is sent whether or not any row matched the path.
            SendResponse(clientSocket, "ok", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/play_pl.htm") Then
            Dim rx As String = ""
            Dim qeue() As String = RequestedUrl.Split("=")
            If qeue.Length > 1 Then
                rx = HttpUtility.UrlDecode(qeue(1))
            End If
            rx = SafeFilter(rx)
            Dim cariduls() As DataRow = TabelJaldaLia.Select("Path LIKE '" & rx & "'")
            If cariduls.Length > 0 Then
                Me.Invoke(Sub()
                              Dim kirim As DataRow = TabelPlayList.NewRow
                              kirim(0) = cariduls(0)(0)
                              kirim(1) = cariduls(0)(1)
                              kirim(2) = cariduls(0)(4)
                              kirim(3) = cariduls(0)(9)
                              kirim(4) = cariduls(0)(8)
                              kirim(5) = cariduls(0)(11)
                              kirim(6) = cariduls(0)(10)
                              ' The row goes to the head of the playlist instead of the end, and
                              ' FmMusikLTC.NextVideo is then called.
                              TabelPlayList.Rows.InsertAt(kirim, 0)
                              PLBerubah()
                              FmMusikLTC.NextVideo()
                          End Sub)
            End If
            SendResponse(clientSocket, "ok", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/add_pl_storage.htm") Then
            ' These handlers get the whole URL and parse it themselves. Invoke waits for them to
            ' finish, so "OK" is sent only afterwards.
            Me.Invoke(Sub() NambahDariStorage(RequestedUrl))
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/add_pl_yt.htm") Then
            Me.Invoke(Sub() NambahYT(RequestedUrl))
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/pl_task.htm") Then
            Me.Invoke(Sub() Pl_Task(RequestedUrl))
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/cek_koneksi.htm") Then
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/respts.htm") Then
            ' If the text after "?" exactly equals the current TSAndroid value, that value is
            ' reset to "0" and TSResp is set True. A mismatch, or a URL with more than one "?",
            ' changes neither, but "OK" is still sent.
            Dim qeue() As String = RequestedUrl.Split("?")
            If qeue.Length = 2 Then
                If qeue(1) = TSAndroid Then
                    TSAndroid = "0"
                    TSResp = True
                End If
            End If
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/cariyt.htm") Then
            Dim CL As String = ""
            Dim f() As String = RequestedUrl.Split("?")
            If f.Length > 1 Then
                f(1) = HttpUtility.UrlDecode(f(1))
                ' CariYT receives the decoded text after "?". With no query, the body is empty.
                CL = Me.CariYT(f(1))
            End If
            SendResponse(clientSocket, CL, "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/control.htm") Then
            ' The command is the decoded text after "?". Unknown commands change nothing but still
            ' get "OK".
            Dim qeue() As String = RequestedUrl.Split("?")
            If qeue.Length > 1 Then
                qeue(1) = HttpUtility.UrlDecode(qeue(1))
                If qeue(1) = "replay" Then
                    Me.Invoke(Sub() FormGrid.SetRewind())
                ElseIf qeue(1) = "next" Then
                    Me.Invoke(Sub() FmMusikLTC.NextVideo())
                ElseIf qeue(1) = "playpause" Then
                    Me.Invoke(Sub()
                                  FormGrid.SetPlayPause()
                                  FmShortCut.SetShorcutView(3)
                              End Sub)
                ElseIf qeue(1) = "vokalonoff" Then
                    Me.Invoke(Sub() FormGrid.SwitchVokal())
                ElseIf qeue(1) = "pitchmin" Then
                    Me.Invoke(Sub() FormGrid.SetPitchMin())
                ElseIf qeue(1) = "pitchplus" Then
                    Me.Invoke(Sub() FormGrid.SetPitchPlus())
                ElseIf qeue(1) = "pitchnol" Then
                    Me.Invoke(Sub() FormGrid.SetPitch0())
                ElseIf qeue(1) = "mute" Then
                    Me.Invoke(Sub()
                                  FormGrid.SetMute()
                                  FmShortCut.SetShorcutView(1)
                              End Sub)
                ElseIf qeue(1).StartsWith("volume") Then
                    ' The expected form is "volume&N". If N does not convert, v stays -1 and is
                    ' ignored, as is any value outside 0 to 100. So "volume&75" sets 75, while
                    ' "volume&150" does nothing.
                    Dim dqqqw() As String = qeue(1).Split("&")
                    If dqqqw.Length > 1 Then
                        Dim v As Int32 = -1
                        Try
                            v = CType(dqqqw(1), Int32)
                        Catch
                        End Try
                        If v >= 0 And v <= 100 Then
                            Me.Invoke(Sub() FormGrid.SetVolume(v))
                        End If
                    End If
                ElseIf qeue(1).StartsWith("seek") Then
                    Dim dqqqw() As String = qeue(1).Split("&")
                    If dqqqw.Length > 1 Then
                        ' The text after "&" is passed to SetSeek unconverted.
                        Me.Invoke(Sub() FormGrid.SetSeek(dqqqw(1)))
                    End If
                ElseIf qeue(1) = "r90" Then
                    ' The command "r90" calls SetRM90, and "rm90" calls SetR90.
                    Me.Invoke(Sub() FormGrid.SetRM90())
                ElseIf qeue(1) = "rm90" Then
                    Me.Invoke(Sub() FormGrid.SetR90())
                ElseIf qeue(1) = "shut_down" Then
                    Me.Invoke(Sub()
                                  ' The visibility check means repeated shut_down commands do not
                                  ' call Show on a form that is already visible.
                                  If Not FmShutDown.Visible Then
                                      FmShutDown.Show(Me)
                                  End If
                              End Sub)
                End If
            End If
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/play_list.htm") Then
            SendResponse(clientSocket, GetPL(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/vip_room_status.htm") Then
            ' The default answer is "3". StatusRoomVip is sent instead only when Rsl is
            ' "VIPKARAOKE" or ClientMode is set.
            Dim p As String = "3"
            If Rsl = "VIPKARAOKE" Or ClientMode Then
                p = StatusRoomVip
            End If
            SendResponse(clientSocket, p, "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/vip_playlist.htm") Then
            SendResponse(clientSocket, vip_playlist(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/vip_top_mixes.htm") Then
            SendResponse(clientSocket, vip_top_mixes(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/vip_icon.htm") Then
            SendResponse(clientSocket, vip_icon(RequestedUrl), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/vip_history_playlist.htm") Then
            SendResponse(clientSocket, vip_history_playlist(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/tabel_lagu.htm") Then
            SendResponse(clientSocket, Tabel_Lagu(), "200 OK", extensions("htm"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/stream_player.htm") Then
            ' The screen capture bytes go out with the "jpg" entry of extensions, not "htm".
            SendResponse(clientSocket, Stream_Player(), "200 OK", extensions("jpg"))
            Exit Sub
        ElseIf RequestedUrl.StartsWith("/pesan_dari_server.htm") Then
            ' Unlike the playlist and control branches, this handler runs directly on the request
            ' thread, not through Invoke.
            Pesan_Dari_Server(RequestedUrl)
            SendResponse(clientSocket, "OK", "200 OK", extensions("htm"))
            Exit Sub
        End If
        ' Any URL that matches none of the prefixes gets this fixed HTML with status 200.
        SendResponse(clientSocket, "<html>la lit</html>", "200 OK", extensions("htm"))
    End Sub
    Public Sub Pesan_Dari_Server(ByVal _pesanna As String)
        Dim v() As String = _pesanna.Split("=")
    End Sub
    ''' <summary>
    ''' Reads the whole file at PathTabelJaldaLia and turns line breaks into "&lt;tr&gt;" and tabs
    ''' into "&lt;td&gt;", the same separators the other list responses use. If the read fails, the
    ''' result is an empty string.
    ''' </summary>
    Public Function Tabel_Lagu() As String
        Dim k As String = ""
        Try
            k = System.IO.File.ReadAllText(PathTabelJaldaLia)
        Catch
        End Try
        k = Regex.Replace(k, Environment.NewLine, "<tr>")
        k = Regex.Replace(k, vbTab, "<td>")
        Return k
    End Function
    ''' <summary>
    ''' The value after the first "=" is decoded, filtered and matched against Path. For a match
    ''' whose column 15 names an existing file, that file's bytes are returned; otherwise the
    ''' PathVIPDefIcon bytes are returned. A URL with no "=", or a failed read, gives an empty
    ''' array.
    ''' </summary>
    Public Function vip_icon(ByVal _url As String) As Byte()
        Dim kim() As Byte = {}
        Dim t() As String = _url.Split("=")
        If t.Length > 1 Then
            Dim patx As String = HttpUtility.UrlDecode(t(1))
            Dim cariduls() As DataRow = TabelJaldaLia.Select("Path LIKE '" & SafeFilter(patx) & "'")
            If cariduls.Length > 0 Then
                Dim k As String = cariduls(0)(15).ToString
                If IO.File.Exists(k) Then
                    Try
                        kim = IO.File.ReadAllBytes(k)
                    Catch
                    End Try
                Else
                    Try
                        kim = IO.File.ReadAllBytes(PathVIPDefIcon)
                    Catch
                    End Try
                End If
            Else
                Try
                    kim = IO.File.ReadAllBytes(PathVIPDefIcon)
                Catch
                End Try
            End If
        End If
        Return kim
    End Function
    ''' <summary>
    ''' Searches the installed encoders for the one whose FormatID equals format.Guid, and returns
    ''' Nothing when none matches.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal format As ImageFormat) As ImageCodecInfo
        Dim j As Int32
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).FormatID = format.Guid Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies the screen rectangle at (KiriPlayer, AtasPlayer), sized LebarPlayer by TinggiPlayer,
    ''' into Gambar starting at its origin. It then encodes Gambar with myImageCodecInfo and
    ''' myEncoderParameters. Any part of the rectangle beyond Gambar's size is clipped.
    ''' </summary>
    Public Function Stream_Player() As Byte()
        Dim kim() As Byte = {}
        ' Every request's thread draws into the one picture, so one at a time.
        SyncLock Gambar
            Using memoryGraphic As Graphics = Graphics.FromImage(Gambar)
                memoryGraphic.CopyFromScreen(New Point(KiriPlayer, AtasPlayer), New Point(0, 0), New Size(LebarPlayer, TinggiPlayer))
            End Using
            Using ms As New System.IO.MemoryStream
                ' Encoding inside the lock keeps another request from drawing a new capture into
                ' Gambar while this one is being saved.
                Gambar.Save(ms, myImageCodecInfo, myEncoderParameters)
                kim = ms.ToArray
            End Using
        End SyncLock
        Return kim
    End Function
    Public Function vip_top_mixes() As String
        Dim kl As String = ""
        ' All rows are sent, sorted by FavCount from highest to lowest.
        Dim cariduls() As DataRow = TabelVipTopMixes.Select("", "FavCount Desc")
        If cariduls.Length > 0 Then
            Dim t As DataTable = TabelVipTopMixes.Clone
            t = cariduls.CopyToDataTable()
            For i As Int32 = 0 To t.Rows.Count - 1
                ' The field order here is columns 0, 4, 1, which differs from daftar_lagu's 0, 1,
                ' 4.
                kl &= t(i)(0).ToString & "<td>" & t(i)(4).ToString & "<td>" & t(i)(1).ToString
                If i < t.Rows.Count - 1 Then
                    kl &= "<tr>"
                End If
            Next
        End If
        Return kl
    End Function
    ''' <summary>
    ''' Returns an empty string unless PlayerRunning is set. The first record is the song now
    ''' playing, followed by every playlist row. Each record ends in "1" if its path is found in
    ''' TabelVipTopMixes, and "0" otherwise.
    ''' </summary>
    Public Function vip_playlist() As String
        Dim kl As String = ""
        If PlayerRunning Then
            Dim et As String = "0"
            Dim x() As DataRow = TabelVipTopMixes.Select("Path LIKE '" & SafeFilter(PATHNOWPLAY) & "'")
            If x.Length > 0 Then
                et = "1"
            End If
            ' The now-playing record always comes first. That is why each playlist record below
            ' starts with "<tr>" instead of using a last-row check.
            kl = JdlNowPlay & "<td>" & PenyanyiNowPlay & "<td>" & PATHNOWPLAY & "<td>" & et
            For i As Int32 = 0 To TabelPlayList.Rows.Count - 1
                Dim r As String = "0"
                Dim z() As DataRow = TabelVipTopMixes.Select("Path LIKE '" & SafeFilter(TabelPlayList(i)(2).ToString) & "'")
                If z.Length > 0 Then
                    r = "1"
                End If
                ' Playlist column 2 holds the path, copied from source column 4 when the row was
                ' added. With the current song in top mixes and one playlist entry that is not,
                ' the result is "J<td>P<td>path<td>1<tr>a<td>b<td>c<td>0".
                kl &= "<tr>" & TabelPlayList(i)(0).ToString & "<td>" & TabelPlayList(i)(1).ToString & "<td>" & TabelPlayList(i)(2).ToString & "<td>" & r
            Next
        End If
        Return kl
    End Function
    Public Function vip_history_playlist() As String
        Dim kl As String = ""
        For i As Int32 = 0 To TabelHistoryPlayList.Rows.Count - 1
            ' Columns 0, 2 and 1 are sent with a fixed trailing "0", and rows are joined by
            ' "<tr>". An empty history gives an empty string.
            kl &= TabelHistoryPlayList(i)(0).ToString & "<td>" & TabelHistoryPlayList(i)(2).ToString & "<td>" & TabelHistoryPlayList(i)(1).ToString & "<td>0"
            If i < TabelHistoryPlayList.Rows.Count - 1 Then
                kl &= "<tr>"
            End If
        Next
        Return kl
    End Function
End Class
