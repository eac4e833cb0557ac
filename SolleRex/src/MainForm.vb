' Runs the room-lock side of the client against two kinds of server: a file share plus HTTP ping
' (the KAnda path) and an HTTP status service on port 14600 (the VIP path). Each BackgroundWorker
' does its network or file work in DoWork and leaves its result in a form-level field
' (HasilPeriksaKAnda, StatusRoom, StatusRoomVip, _res_waktu). The matching RunWorkerCompleted
' handler reads that field and shows or closes the lock, duration, message and time-left forms.
' BGWCekSrvKAnda must run first, because it sets IPServerKANDA, NamaShareKANDA, IndeksRoomKANDA
' and PathShareKAnda, which later polls use. Downloaded song lists are saved to PathTabelJaldaLia,
' read back, and swapped into TabelJaldaLia only when their column count matches.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Net
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports System.Text
Imports NAudio
Imports NAudio.Wave
Imports NAudio.Utils
Imports NAudio.Wave.SampleProviders
Imports System.Data.OleDb
Imports System.Threading
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports ZXing
Imports ZXing.Common
Imports ZXing.QrCode
Imports System.Management


Partial Public Class FormSolleRex
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Reports only through HasilPeriksaKAnda, which the completion handler compares with the exact
    ''' welcome text, so any other value keeps the program locked.
    ''' </summary>
    Private Sub BGWCekSrvKAnda_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWCekSrvKAnda.DoWork
        Dim cfgKAnda = Application.StartupPath + "\K_ANDA_SRV_CFG.txt"

        ' A missing config gets a default three-line file followed by help text; a failed write is
        ' ignored and is caught by the File.Exists check below.
        If Not File.Exists(cfgKAnda) Then
            Dim isiCFGKAnda = "192.168.1.11" + Environment.NewLine + _
                "SRVTest" + Environment.NewLine + _
                "1"
            isiCFGKAnda += (Environment.NewLine + Environment.NewLine)
            isiCFGKAnda += "### Baris 1 isi dengan IP komputer server"
            isiCFGKAnda += "### Baris 2 isi dengan Nama share folder yang diset pada program server"
            isiCFGKAnda += "### Baris 3 isi dengan nomor utut room (1-15)"
            Try
                File.WriteAllText(cfgKAnda, isiCFGKAnda)
            Catch
            End Try

        End If

        If File.Exists(cfgKAnda) Then
            Dim IsiFIleKAnda As String = ""
            Try
                IsiFIleKAnda = File.ReadAllText(cfgKAnda)
            Catch
            End Try

            ' Fewer than two lines means there is no share name, so the check stops here. A
            ' missing or non-numeric third line throws inside the empty Catch below and leaves
            ' IndeksRoomKANDA at 0.
            Dim arrKAnda() As String = Regex.Split(IsiFIleKAnda, Environment.NewLine)
            If arrKAnda.Length < 2 Then
                HasilPeriksaKAnda = "Pengaturan tidak sesuai. Tekan dan tahan tombol Ctrl+Alt+shift dan mouse double klik untuk menutup program"
                Exit Sub
            End If

            IPServerKANDA = arrKAnda(0)
            NamaShareKANDA = arrKAnda(1)
            IndeksRoomKANDA = 0

            ' Builds a UNC path of the form \\ip\share from the first two config lines.
            PathShareKAnda = "\\" + IPServerKANDA + "\" + NamaShareKANDA

            Try
                IndeksRoomKANDA = CInt(arrKAnda(2))
            Catch
            End Try

            ' Turns the 1-based room number into a 0-based index clamped to 0..14: "3" gives 2,
            ' "20" gives 14, and "0" or an unreadable value (0 - 1 = -1) gives 0.
            IndeksRoomKANDA -= 1
            If IndeksRoomKANDA >= 15 Then IndeksRoomKANDA = 14
            If IndeksRoomKANDA < 0 Then IndeksRoomKANDA = 0


            If Directory.Exists(PathShareKAnda) Then
                ' WaktuCekSound is the number of minutes allowed for check-sound, read from row 7,
                ' column 1 of tax.db. If that cell is missing or not numeric, the previous value
                ' is kept.
                Dim TaxKAnda As DataTable = F2TENC(PathShareKAnda + "\JaldaLiaData\tax.db", vbTab)
                Try
                    WaktuCekSound = CInt(TaxKAnda(7)(1).ToString)
                Catch
                End Try

                ConvertDBKAnda(PathShareKAnda + "\JaldaLiaData\JaldaLia10.db")

                HasilPeriksaKAnda = "SELAMAT DATANG DI KARAOKE ANDA"
            Else
                HasilPeriksaKAnda = "Tidak dapat mengakses " + PathShareKAnda + ". Tekan dan tahan tombol Ctrl+Alt+shift dan mouse double klik untuk menutup program"
            End If

        Else
            HasilPeriksaKAnda = "File konfigurasi Karaoke Anda Server tidak ditemukan. Tekan dan tahan tombol Ctrl+Alt+shift dan mouse double klik untuk menutup program"
        End If

    End Sub

    ''' <summary>
    ''' LockKAnda gets the result text even on success. The poll timer starts only on the exact
    ''' welcome string, and the time stamped here is the reference that BGWAndaServer measures
    ''' elapsed room time against.
    ''' </summary>
    Private Sub BGWCekSrvKAnda_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWCekSrvKAnda.RunWorkerCompleted
        LockKAnda(HasilPeriksaKAnda)
        If HasilPeriksaKAnda = "SELAMAT DATANG DI KARAOKE ANDA" Then
            WaktuServerKAnda = Now()
            TimerKAnda.Start()
        End If
    End Sub

    ''' <summary>
    ''' Reads a tab-separated file and appends columns taken by name from the current TabelJaldaLia
    ''' so the schemas match: column 8 defaults to "-1", column 9 to "100", and columns 10 onward to
    ''' "0". TabelJaldaLia must already have at least ten columns, and the result must contain a
    ''' FavCount column for the Select below.
    ''' </summary>
    Public Sub ConvertDBKAnda(_path As String)
        Dim _DTSEMENTARA As DataTable = F2T(_path, vbTab)
        Dim DCFAV As New DataColumn(TabelJaldaLia.Columns(8).ColumnName, GetType(System.String))
        DCFAV.DefaultValue = "-1"
        _DTSEMENTARA.Columns.Add(DCFAV)

        Dim DCVOL As New DataColumn(TabelJaldaLia.Columns(9).ColumnName, GetType(System.String))
        DCVOL.DefaultValue = "100"
        _DTSEMENTARA.Columns.Add(DCVOL)

        For k = 10 To TabelJaldaLia.Columns.Count - 1
            Dim DC As New DataColumn(TabelJaldaLia.Columns(k).ColumnName, GetType(System.String))
            DC.DefaultValue = "0"
            _DTSEMENTARA.Columns.Add(DC)

        Next

        TabelJaldaLia = _DTSEMENTARA.Copy

        ' With no rows, TabelLagu keeps its previous contents, because CopyToDataTable throws on
        ' an empty sequence. Otherwise it holds at most 1000 rows, highest FavCount first.
        Dim _drown() As DataRow = TabelJaldaLia.Select("", "FavCount Desc")
        If _drown.Length > 0 Then
            TabelLagu = (From myRow As DataRow In _drown Take 1000).CopyToDataTable
        End If

    End Sub

    ''' <summary>
    ''' A failed ping leaves StatusRoom starting with "Error", which the completion handler treats
    ''' as a lost connection. Otherwise the settings file and the per-room usage file decide between
    ''' "BUKA", "WAKTU HABIS" and "TUTUP".
    ''' </summary>
    Private Sub BGWAndaServer_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWAndaServer.DoWork
        Using client As New WebClient()
            Try
                StatusRoom = client.DownloadString("http://" + IPServerKANDA + ":14615/ping.htm")
            Catch ex As Exception
                StatusRoom = "Error : " + ex.ToString
            End Try
        End Using

        If StatusRoom.StartsWith("Error") Then Exit Sub

        Dim _
              arr() As String = Regex.Split(StatusRoom, "<B>")

        If arr.Length <= 0 Then
            StatusRoom = "Error: Replay error from server"
            Exit Sub
        End If

        ' The first "<B>" block of the ping reply is split on "<T>". Its entry count is used only
        ' to confirm that the configured room index fits.
        Dim arrTokr() As String = Regex.Split(arr(0), "<T>")

        If IndeksRoomKANDA >= arrTokr.Length Then
            StatusRoom = "Error Indeks Room tidak sesuai! Periksa pengaturan room... " + arrTokr.Length.ToString + " -> " + IndeksRoomKANDA.ToString
            Exit Sub
        End If

        Dim _path = "\\" + IPServerKANDA + "\" + NamaShareKANDA + "\JaldaLiaData\pengaturan.cfg"
        If Not File.Exists(_path) Then
            StatusRoom = "Error: Tidak dapat mengakses file " + _path
            Exit Sub
        End If
        Dim DtPengaturan As DataTable = F2TENC(_path, vbTab)
        If DtPengaturan.Rows.Count > 0 And DtPengaturan.Columns.Count > 1 Then

            ' The usage file name is the value at row 0, column 1 of pengaturan.cfg, then "-", the
            ' two-digit 1-based room number and ".dbr". For example, value "X" with index 2 gives
            ' "X-03.dbr".
            Dim _pathRincian = PathShareKAnda + "\JaldaLiaData\" + DtPengaturan(0)(1).ToString & "-" & (IndeksRoomKANDA + 1).ToString("00") & ".dbr"
            If File.Exists(_pathRincian) Then
                DTRincianPemakaianKAnda = F2TENC(_pathRincian, vbTab)
                ' A usage file with five rows or fewer means the room is closed. Otherwise row 4
                ' holds the guest name, and row 1 holds the start time (column 1) and booked hours
                ' (column 2).
                If DTRincianPemakaianKAnda.Rows.Count > 5 Then
                    NamaTamuKAnda = DTRincianPemakaianKAnda(4)(1).ToString

                    Dim _d As Integer = 0
                    Try
                        ' Booked hours that are blank or not numeric stay 0, which selects the
                        ' open-ended branch that counts elapsed time upward.
                        _d = CInt(DTRincianPemakaianKAnda(1)(2).ToString)
                    Catch
                    End Try

                    Try
                        Dim WaktuMulaiKAnda = DateTime.ParseExact(DTRincianPemakaianKAnda(1)(1).ToString, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                        ' Elapsed seconds are measured from the start time to WaktuServerKAnda,
                        ' not to the current clock. If the start time fails to parse,
                        ' DurasiDetikKAnda keeps its previous value.
                        Dim sls = WaktuServerKAnda.Subtract(WaktuMulaiKAnda)
                        DurasiDetikKAnda = CInt(sls.TotalSeconds)

                    Catch
                    End Try

                    If _d > 0 Then
                        ' Remaining seconds equal booked hours times 3600 minus elapsed. For
                        ' example, 2 hours with 5400 s elapsed gives 1800, shown as "[ 00:30 ]"
                        ' after dropping ":00" seconds. Zero still counts as open, and a negative
                        ' value means time is up.
                        Dim _det = (_d * 60 * 60) - DurasiDetikKAnda
                        If _det >= 0 Then
                            StatusRoom = "BUKA"
                            Dim s = TimeSpan.FromSeconds(_det)
                            Dim d = s.ToString
                            If d.Length > 3 Then d = Strings.Left(d, d.Length - 3)

                            NamaTamuKAnda = NamaTamuKAnda + "  [ " + d + " ]"

                        Else
                            StatusRoom = "WAKTU HABIS"
                        End If

                    Else
                        ' With no booked hours, the label shows the elapsed time in the same hh:mm
                        ' form instead of the remaining time.
                        StatusRoom = "BUKA"
                        Dim s = TimeSpan.FromSeconds(DurasiDetikKAnda)
                        Dim d = s.ToString
                        If d.Length > 3 Then d = Strings.Left(d, d.Length - 3)
                        NamaTamuKAnda = NamaTamuKAnda + "  [ " + d + " ]"

                    End If


                Else
                    StatusRoom = "TUTUP"
                End If

            Else
                StatusRoom = "Error: Tidak dapat mengakses file " + _pathRincian
            End If

        Else
            StatusRoom = "Error: DtPengaturan"
        End If

    End Sub

    ''' <summary>
    ''' An error status locks the screen with a connection message. Every other status is acted on
    ''' first and then followed by KoneksiAnda.
    ''' </summary>
    Private Sub BGWAndaServer_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWAndaServer.RunWorkerCompleted
        If StatusRoom.StartsWith("Error") Then
            LockKAnda("Tidak tersambung ke Program Karaoke Anda Server.")
            If FmDurasiAnda.Visible Then FmDurasiAnda.Close()


        Else

            If StatusRoom.StartsWith("TUTUP") Then
                If SedangCheckSound Then
                    ' Minutes since check-sound began are rounded by CInt. With WaktuCekSound =
                    ' 10, 10.4 minutes rounds to 10 and stays in check-sound, while 10.6 rounds to
                    ' 11 and locks the room.
                    Dim _dt = CInt(Now.Subtract(WaktuMulaiCheckSound).TotalMinutes)
                    If _dt > WaktuCekSound Then
                        SedangCheckSound = False
                        TUTUP()
                    Else
                        If KaraokeAndaLock.Visible Then KaraokeAndaLock.Close()
                        If Not FmDurasiAnda.Visible Then FmDurasiAnda.Show(Me)
                        FmDurasiAnda.LblInfo.Text = "CHECK-SOUND"

                    End If
                Else
                    TUTUP()
                End If

            ElseIf StatusRoom = "WAKTU HABIS" Then
                LockKAnda("WAKTU HABIS. SILAHKAN HUBUNGI OPERATOR KAMI UNTUK MENAMBAH WAKTU")
                If FmDurasiAnda.Visible Then FmDurasiAnda.Close()


            Else
                If KaraokeAndaLock.Visible Then KaraokeAndaLock.Close()

                If Not FmDurasiAnda.Visible Then FmDurasiAnda.Show(Me)

                FmDurasiAnda.LblInfo.Text = NamaTamuKAnda

            End If

            ' Runs after each successful status, whatever the room state, and never after an
            ' error.
            KoneksiAnda()

        End If

    End Sub

    ''' <summary>
    ''' Locks the room with the "contact the operator to open" message and hides the duration form.
    ''' </summary>
    Private Sub TUTUP()
        LockKAnda("SELAMAT DATANG. SILAHKAN HUBUNGI OPERATOR KAMI UNTUK MEMBUKA ROOM")
        If FmDurasiAnda.Visible Then FmDurasiAnda.Close()

    End Sub

    ''' <summary>
    ''' Downloads the UTF-8 song list, overwrites PathTabelJaldaLia, and reads it back. On
    ''' acceptance, the table is backed up to JaldaLia10.bkp, and TabelLagu and TabelFilter are
    ''' reset to empty clones with the same schema before TakeUrut1000 refills them.
    ''' </summary>
    Private Sub BGWLoadTabelVIPKaraoke_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWLoadTabelVIPKaraoke.DoWork
        Dim adr = ""

        Using client As New WebClient()
            client.Encoding = Encoding.UTF8
            Try
                adr = client.DownloadString("http://" + VIPKARAOKESERVERIP + ":14600/daftar_lagu.htm")
            Catch
                ' A failed download leaves the stored song list and the current table as they are.
                Exit Sub
            End Try

        End Using

        Try
            ' If this write fails, the older file still on disk is read and checked instead.
            File.WriteAllText(PathTabelJaldaLia, adr)
        Catch
        End Try

        If File.Exists(PathTabelJaldaLia) Then

            Dim _tab As DataTable = F2T(PathTabelJaldaLia, vbTab)

            ' The song table is replaced only when the column count matches the current table. Any
            ' other response leaves the current table in use.
            If _tab.Columns.Count = TabelJaldaLia.Columns.Count Then
                TabelJaldaLia = _tab.Copy
                T2F(Application.StartupPath + "\JaldaLia\data\JaldaLia10.bkp", vbTab, TabelJaldaLia)
                SetjudulTabelJaldaLia()
                TabelLagu = TabelJaldaLia.Clone
                TabelFilter = TabelJaldaLia.Clone

                TakeUrut1000()

            End If
        End If
    End Sub

    Private Sub BGWLoadTabelVIPKaraoke_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWLoadTabelVIPKaraoke.RunWorkerCompleted

    End Sub


    ''' <summary>
    ''' While playing, the idle stamp keeps resetting, so the popup countdown starts when playback
    ''' stops. In VALHALLA mode with VALHALLA_SS, FmIdleVhl is re-shown at most every 5 seconds,
    ''' timed by WIdle.
    ''' </summary>
    Private Sub TimerVIPRoom_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVIPRoom.Tick
        If PlayerRunning Then
            wIdleVIP = Now()
            If VALHALLA_MODE And VALHALLA_SS Then
                If Now.Subtract(WIdle).TotalSeconds >= 5 Then
                    WIdle = Now()
                    If Not FmIdleVhl.Visible Then FmIdleVhl.Show(FmMusikLTC)
                End If
            End If
        Else
            ' ************************* MUNCULIN IKLAN POPUP
            If Now.Subtract(wIdleVIP).TotalSeconds > DetikMunculIklan Then
                ' Resetting the stamp makes the break forms reappear every DetikMunculIklan
                ' seconds while idle. The second form is shown only with more than one screen and
                ' Force1Screen off.
                wIdleVIP = Now()
                If Not FmBreak1.Visible Then
                    FmBreak1.Show()
                End If


                If JumlahLayar > 1 And Not Force1Screen Then
                    If Not FmBreak2.Visible Then FmBreak2.Show()
                End If

            End If
        End If

        ' The status poll is started on every tick unless the previous one is still running, so a
        ' slow server never gets overlapping requests.
        If Not BGWVipStatus.IsBusy Then BGWVipStatus.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Sends this machine's IPADDRESS, URL-encoded. A failed request becomes "3", which falls into
    ''' the lock branch of the completion handler.
    ''' </summary>
    Private Sub BGWVipStatus_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWVipStatus.DoWork
        StatusRoomVip = ""
        Using client As New WebClient()
            Try
                StatusRoomVip = client.DownloadString("http://" + VIPKARAOKESERVERIP + ":14600/room_status.htm?ip=" + System.Web.HttpUtility.UrlEncode(IPADDRESS))
            Catch ex As Exception
                StatusRoomVip = "3"
            End Try

        End Using

    End Sub

    Private Sub BGWVipStatus_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWVipStatus.RunWorkerCompleted

        ' "1" and "6" unlock the room. Replies starting with "Pesan" carry a command after "<br>".
        ' Any other reply, including "3" or an empty one, shows the lock form and resets its text.
        If StatusRoomVip.Equals("1") Or StatusRoomVip.Equals("6") Then
            If FmVipLock.Visible Then FmVipLock.Close()
            If VIPTampilkanWaktu Or VALHALLA_MODE Then
                If Not BGWSisawaktuVIP.IsBusy Then BGWSisawaktuVIP.RunWorkerAsync()
            End If



        ElseIf StatusRoomVip.StartsWith("Pesan") Then
            ' The second part selects the action: "shutdown", "UpdateJaldaLiaDB", or any other
            ' text shown as a message. A "Pesan" reply with no second part changes nothing, not
            ' even the lock state.
            Dim arr() As String = Regex.Split(StatusRoomVip, "<br>")
            If arr.Length > 1 Then
                If arr(1).Equals("shutdown") Then
                    If Not FmShutDown.Visible Then FmShutDown.Show(Me)
                ElseIf arr(1).Equals("UpdateJaldaLiaDB") Then
                    UpdateJaldaLiaDB()
                Else
                    If Not FmVipRTeks.Visible Then FmVipRTeks.Show(Me)

                    FmVipRTeks.SetPesan(arr(1))

                End If
            End If
        Else
            If Not FmVipLock.Visible Then FmVipLock.Show(Me)

            FmVipRTeks.SetTeks()
        End If

    End Sub

    ''' <summary>
    ''' Reloads only when Rsl is "VIPKARAOKE", and skips the reload if one is already running.
    ''' </summary>
    Public Sub UpdateJaldaLiaDB()
        If Rsl = "VIPKARAOKE" Then
            If Not BGWLoadTabelVIPKaraoke.IsBusy Then BGWLoadTabelVIPKaraoke.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Works like the VIP loader but reads from UrlServer and also fetches the room name. A failed
    ''' download writes its error text into the file, which then goes through the same column-count
    ''' check as a real list.
    ''' </summary>
    Private Sub BGWLoadDBLaguClient_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWLoadDBLaguClient.DoWork
        Dim adr = ""

        Using client As New WebClient()
            client.Encoding = Encoding.UTF8
            Try
                adr = client.DownloadString(UrlServer _
                                            + "daftar_lagu.htm")
            Catch ex As Exception
                adr = "Error : " + ex.ToString
            End Try

            Dim _u As String = UrlServer _
                & "nama_room.htm?id=" & IndeksRoom.ToString
            Try
                NamaClient = client.DownloadString(_u)
            Catch ex As Exception
                ' The fallback name uses the 1-based room number, so IndeksRoom 0 gives "Room :
                ' 1".
                NamaClient = "Room : " & (IndeksRoom + 1).ToString
            End Try
        End Using


        Try
            File.WriteAllText(PathTabelJaldaLia, adr)
        Catch
        End Try

        If File.Exists(PathTabelJaldaLia) Then

            Dim _tab As DataTable = F2T(PathTabelJaldaLia, vbTab)

            If _tab.Columns.Count = TabelJaldaLia.Columns.Count Then
                TabelJaldaLia = _tab.Copy
                T2F(Application.StartupPath + "\JaldaLia\data\JaldaLia10.bkp", vbTab, TabelJaldaLia)
                SetjudulTabelJaldaLia()
                TabelLagu = TabelJaldaLia.Clone
                TabelFilter = TabelJaldaLia.Clone

                TakeUrut1000()

            End If
        End If
    End Sub

    Private Sub BGWLoadDBLaguClient_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWLoadDBLaguClient.RunWorkerCompleted

    End Sub


    ''' <summary>
    ''' An empty _res_waktu after a failed request makes the completion handler change nothing in
    ''' VALHALLA mode.
    ''' </summary>
    Private Sub BGWSisawaktuVIP_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWSisawaktuVIP.DoWork
        _res_waktu = ""

        Using client As New WebClient()
            Try
                _res_waktu = client.DownloadString("http://" + VIPKARAOKESERVERIP + ":14600/sisa_waktu.htm?ip=" + System.Web.HttpUtility.UrlEncode(IPADDRESS))
            Catch
            End Try
        End Using
    End Sub


    ''' <summary>
    ''' Replies have the form "time[suffix]". "[EXTRA TIME]" and "[TIME LEFT]" show the part before
    ''' "[" with the last stored guest name, then blink and raise the message form. Any other
    ''' bracketed text is the guest name: "01:20[Guest]" gives time "01:20" and stores "Guest" in
    ''' _tNama_tamu.
    ''' </summary>
    Private Sub BGWSisawaktuVIP_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWSisawaktuVIP.RunWorkerCompleted

        If VALHALLA_MODE Then
            If _res_waktu.EndsWith("[EXTRA TIME]") Then
                Dim arr() As String = Regex.Split(_res_waktu, "\[")
                FormLayar.LblUserVhl.Text = _tNama_tamu + Environment.NewLine + "Extra time : " + arr(0)
                FormLayar.BlinkBlink()
                If Not FmVipRTeks.Visible Then FmVipRTeks.Show(Me)
                FmVipRTeks.SetPesan("Extra time : " + arr(0))
            ElseIf _res_waktu.EndsWith("[TIME LEFT]") Then
                Dim arr() As String = Regex.Split(_res_waktu, "\[")
                FormLayar.LblUserVhl.Text = _tNama_tamu + Environment.NewLine + "Time left : " + arr(0)
                FormLayar.BlinkBlink()
                If Not FmVipRTeks.Visible Then FmVipRTeks.Show(Me)
                FmVipRTeks.SetPesan("Time left : " + arr(0))

            Else

                Dim arr() As String = Regex.Split(_res_waktu, "\[")
                If arr.Length > 1 Then
                    Dim _N As String = arr(1)
                    _N = Regex.Replace(_N, "\]", "")
                    _tNama_tamu = _N
                    FormLayar.LblUserVhl.Text = _N + Environment.NewLine + "Time left : " + arr(0)
                End If


            End If
        Else
            ' Outside VALHALLA mode, the raw reply is shown unchanged, and it blinks only for the
            ' two suffixed forms.
            If Not FmSisaWaktu.Visible Then FmSisaWaktu.Show(Me)
            Dim _where As String = _res_waktu
            If _where.EndsWith("[TIME LEFT]") Or _where.EndsWith("[EXTRA TIME]") Then FmSisaWaktu.BlinkBlink()
            FmSisaWaktu.LblWaktu.Text = _where
        End If

    End Sub

#Region "VHL"
    ''' <summary>
    ''' Copies the player's screen area (KiriPlayer, AtasPlayer, LebarPlayer by TinggiPlayer) into
    ''' the existing bitmap Gbr at its origin. Gbr then becomes the idle form's background.
    ''' </summary>
    Friend Sub SS_VHL()

        Dim _d = WIdle.ToString


        Using screenGraph As Graphics = Graphics.FromImage(Gbr)
            screenGraph.CopyFromScreen(New Point(KiriPlayer, AtasPlayer), New Point(0, 0), New Size(LebarPlayer, TinggiPlayer))
        End Using


        Using M = New System.IO.MemoryStream
            Gbr.Save(M, Me.myImageCodecInfo, Me.myEncoderParameters)


        End Using

        Try
            FmIdleVhl.BackgroundImage = Gbr
            FmIdleVhl.Refresh()
        Catch ex As Exception
        End Try


    End Sub
#End Region


End Class
