' Loads, creates and upgrades the tab-separated tables and small text files that the form's
' settings come from, and sets globals from them. InitTabelOption loads each table with F2T. When
' a file is missing it writes a default through T2F; the option table gets the same treatment when
' it is too short. Option rows are read by fixed position, so row order is part of the file
' format. In client mode it then runs CWServer, which sets PathServer, and InitClientMode, which
' needs that path, in that order. CekToolLain needs TabelOption for the font, and GenRsl sets the
' reseller code, layout flags and list row counts.
Partial Class FormSolleRex
    Inherits Form

    ''' <summary>
    ''' Builds every settings table in one pass, so anything that reads TabelOption, the kiosk
    ''' tables or the flag and tag tables must run after this.
    ''' </summary>
    Public Sub InitTabelOption()
        Dim PathTabelOption As String = PathJaldaLia & "\data\option.cfg"
        TabelOption = New DataTable
        TabelOption.Columns.Add("Keterangan")
        TabelOption.Columns.Add("Isi")
        ' A loaded table is used only when it has exactly two columns and at least 25 rows.
        ' Anything else falls to the Else branch, which rebuilds the full default table and
        ' overwrites the file.
        Dim Tmp As DataTable = F2T(PathTabelOption, vbTab)
        If Tmp.Columns.Count = 2 AndAlso Tmp.Rows.Count >= 25 Then 'Tabel Sudah Ada
            ' Copy replaces the two-column table built above, so from here the structure is
            ' whatever Tmp carried.
            TabelOption = Tmp.Copy
            ' Row 8 holds the offline video folder. PathYTOffline keeps its current value unless
            ' the stored folder still exists on disk.
            If IO.Directory.Exists(TabelOption(8)(1).ToString) Then
                PathYTOffline = TabelOption(8)(1).ToString
            End If
            ' Rows 18 and 19 go through implicit numeric conversion. If the timer value fails to
            ' convert, the exception skips the distance as well, and both globals keep their
            ' previous values.
            Try
                IntervalTmrScroll = TabelOption(18)(1)
                JarakScroll = TabelOption(19)(1)
            Catch
            End Try
            ' Only a table of exactly 25 rows is padded. It gains the same 26 rows the Else branch
            ' writes after index 24, reaching 51 rows, and is saved back. Any larger row count is
            ' kept as loaded.
            If TabelOption.Rows.Count = 25 Then
                TabelOption.Rows.Add("Remote Besar", "0")
                TabelOption.Rows.Add("Auto Run Playlist", "1")
                TabelOption.Rows.Add("Enable Seekbar", "1")
                TabelOption.Rows.Add("Save Playlist on Exit", "0")
                TabelOption.Rows.Add("Start Volume", "-1")
                TabelOption.Rows.Add("Show Kiosk Mode", "0")
                TabelOption.Rows.Add("Kiosk Mode", "0")
                TabelOption.Rows.Add("Harga per menit", "1000.00")
                TabelOption.Rows.Add("Harga per lagu", "5000.00")
                TabelOption.Rows.Add("Maksimum menit lagu", "7")
                TabelOption.Rows.Add("Headline Kiosk 1", "LAPORAN KARAOKE")
                TabelOption.Rows.Add("Headline Kiosk 2", "http://karaokeinfo.example")
                TabelOption.Rows.Add("Headline Kiosk 3", "081-0000-0000")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                TabelOption.Rows.Add("Reserve", "0")
                T2F(PathTabelOption, vbTab, TabelOption)
            End If
        Else 'Bikin baru
            ' The order here fixes the indexes read elsewhere: 4 font, 8 offline folder, 18 scroll
            ' timer, 19 scroll distance, 23 and 24 the YouTube and drive switches. InitClientMode
            ' runs later in this method, so these defaults use the media paths as they were before
            ' any server path is applied.
            TabelOption.Rows.Add("Player Background", PathBG1)
            TabelOption.Rows.Add("Tabel Lagu Background", PathBG2)
            TabelOption.Rows.Add("Reverse display", "0")
            TabelOption.Rows.Add("Running teks", "JaldaLia 2.0 - KARAOKEINFO.EXAMPLE")
            TabelOption.Rows.Add("Font", "Rockwell")
            TabelOption.Rows.Add("Intro", PathIntro)
            TabelOption.Rows.Add("Video Break 1", PathIntro)
            TabelOption.Rows.Add("Video Break 2", PathIntro)
            TabelOption.Rows.Add("Yotube Offline Location", PathYTOffline)
            TabelOption.Rows.Add("AndroidServis", "0")
            TabelOption.Rows.Add("MenuAdminPakaiSHIFT", "0")
            TabelOption.Rows.Add("MenuAdminPakaiPassword", "0")
            TabelOption.Rows.Add("Password", "jaldalia")
            TabelOption.Rows.Add("VB1 Enable", "ON")
            TabelOption.Rows.Add("VB1 ngadi detik", "180")
            TabelOption.Rows.Add("VB2 Enable", "ON")
            TabelOption.Rows.Add("VB2 ngadi detik", "180")
            TabelOption.Rows.Add("Close Pakai Password", "0")
            TabelOption.Rows.Add("Scroll Timer", "50")
            TabelOption.Rows.Add("Jarak Scroll", "2")
            TabelOption.Rows.Add("Enable RT", "1")
            TabelOption.Rows.Add("YTDL Versi", "2020.01.01")
            TabelOption.Rows.Add("Force 1 Monitor", "0")
            TabelOption.Rows.Add("Disable Youtube", "0")
            TabelOption.Rows.Add("Disable Drive", "0")
            TabelOption.Rows.Add("Remote Besar", "0")
            TabelOption.Rows.Add("Auto Run Playlist", "1")
            TabelOption.Rows.Add("Enable Seekbar", "1")
            TabelOption.Rows.Add("Save Playlist on Exit", "0")
            TabelOption.Rows.Add("Start Volume", "-1")
            TabelOption.Rows.Add("Show Kiosk Mode", "0")
            TabelOption.Rows.Add("Kiosk Mode", "0")
            TabelOption.Rows.Add("Harga per menit", "1000.00")
            TabelOption.Rows.Add("Harga per lagu", "5000.00")
            TabelOption.Rows.Add("Maksimum menit lagu", "7")
            TabelOption.Rows.Add("Headline Kiosk 1", "LAPORAN KARAOKE")
            TabelOption.Rows.Add("Headline Kiosk 2", "http://karaokeinfo.example")
            TabelOption.Rows.Add("Headline Kiosk 3", "081-0000-0000")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            TabelOption.Rows.Add("Reserve", "0")
            T2F(PathTabelOption, vbTab, TabelOption)
        End If
        ' The stored value means disabled, so the flags are inverted. "1" turns YouTube off, and
        ' any other text, including "0" or blank, turns it on. Index 23 always exists because both
        ' branches leave at least 25 rows.
        If TabelOption(23)(1).ToString = "1" Then YoutubeEnable = False Else YoutubeEnable = True
        If TabelOption(24)(1).ToString = "1" Then DriveEnable = False Else DriveEnable = True
        ' Whatever row 24 held, DriveEnable leaves this method as False.
        DriveEnable = False
        '==============================================
        PathDtWaktuKiosk = PathJaldaLia & "\data\waktu_kiosk.cfg"
        ' The three preset columns only shape the default file. When the file exists, F2T's result
        ' replaces this table outright, and the same holds for every table below.
        DtWaktuKiosk = New DataTable
        DtWaktuKiosk.Columns.Add("Paket")
        DtWaktuKiosk.Columns.Add("Waktu")
        DtWaktuKiosk.Columns.Add("Harga")
        If IO.File.Exists(PathDtWaktuKiosk) Then
            DtWaktuKiosk = F2T(PathDtWaktuKiosk, vbTab)
        Else
            ' Waktu and Harga are stored as text, like every value written through T2F here.
            DtWaktuKiosk.Rows.Add("1 Jam", "60", "60000.00")
            DtWaktuKiosk.Rows.Add("Paket Hemat (3 Jam)", "180", "150000.00")
            DtWaktuKiosk.Rows.Add("1 Jam 10 Menit", "120", "65000.00")
            T2F(PathDtWaktuKiosk, vbTab, DtWaktuKiosk)
        End If
        '==============================================
        PathDtCounterKiosk = PathJaldaLia & "\data\counter_kiosk.cfg"
        ' Counter packages: Jumlah is the song count bought for Harga. For example, "Paket 5 Lagu"
        ' gives 5 songs for 20000.00.
        DtCounterKiosk = New DataTable
        DtCounterKiosk.Columns.Add("Paket")
        DtCounterKiosk.Columns.Add("Jumlah")
        DtCounterKiosk.Columns.Add("Harga")
        If IO.File.Exists(PathDtCounterKiosk) Then
            DtCounterKiosk = F2T(PathDtCounterKiosk, vbTab)
        Else
            DtCounterKiosk.Rows.Add("Paket 5 Lagu", "5", "20000.00")
            DtCounterKiosk.Rows.Add("7 Lagu Bonus 1", "8", "150000.00")
            DtCounterKiosk.Rows.Add("2 Lagu", "2", "12000.00")
            T2F(PathDtCounterKiosk, vbTab, DtCounterKiosk)
        End If
        '==============================================
        PathDtHistoryKiosk = PathJaldaLia & "\data\history_kiosk.dat"
        ' The history table starts with no rows. Saving it when missing means the file exists with
        ' these ten columns on the next start.
        DtHistoryKiosk = New DataTable
        DtHistoryKiosk.Columns.Add("Start")
        DtHistoryKiosk.Columns.Add("End")
        DtHistoryKiosk.Columns.Add("Mode")
        DtHistoryKiosk.Columns.Add("TotalUnit")
        DtHistoryKiosk.Columns.Add("HargaPerUnit")
        DtHistoryKiosk.Columns.Add("TotalHarga")
        DtHistoryKiosk.Columns.Add("Status")
        DtHistoryKiosk.Columns.Add("Credit")
        DtHistoryKiosk.Columns.Add("Payment")
        DtHistoryKiosk.Columns.Add("Operator")
        If IO.File.Exists(PathDtHistoryKiosk) Then
            DtHistoryKiosk = F2T(PathDtHistoryKiosk, vbTab)
        Else
            T2F(PathDtHistoryKiosk, vbTab, DtHistoryKiosk)
        End If
        '==============================================
        PathDtVoucher = PathJaldaLia & "\Data\voucher.vcr"
        ' The folder is written as "\Data" here but "\data" above. Windows paths ignore case, so
        ' both name the same folder.
        DtVoucher = New DataTable
        DtVoucher.Columns.Add("Station")
        DtVoucher.Columns.Add("Voucher")
        DtVoucher.Columns.Add("Value")
        DtVoucher.Columns.Add("Unit")
        DtVoucher.Columns.Add("Harga")
        DtVoucher.Columns.Add("Status")
        If IO.File.Exists(PathDtVoucher) Then
            DtVoucher = F2T(PathDtVoucher, vbTab)
        Else
            T2F(PathDtVoucher, vbTab, DtVoucher)
        End If
        '==============================================
        PathDtOperator = PathJaldaLia & "\Data\operator.dat"
        ' When the file is missing, a single default operator row is created and saved.
        DtOperator = New DataTable
        DtOperator.Columns.Add("OperatorName")
        DtOperator.Columns.Add("Password")
        If IO.File.Exists(PathDtOperator) Then
            DtOperator = F2T(PathDtOperator, vbTab)
        Else
            DtOperator.Rows.Add("operator", "operator")
            T2F(PathDtOperator, vbTab, DtOperator)
        End If
        '==============================================
        TabelFlag = New DataTable
        ' This path is built from Application.StartupPath and not from PathJaldaLia, so it only
        ' matches the other data files when PathJaldaLia is that same JaldaLia folder.
        TabelFlag.Columns.Add("Flag")
        TabelFlag.Columns.Add("Key")
        TabelFlag.Columns.Add("Filter")
        Dim PathTabelFlag = Application.StartupPath & "\JaldaLia\data\flag.dt"
        If IO.File.Exists(PathTabelFlag) Then
            TabelFlag = F2T(PathTabelFlag, vbTab)
        Else
            ' The Filter column holds semicolon-separated aliases that a flag matches on. The
            ' first row, "ALL", stands for no filtering.
            TabelFlag.Rows.Add("ALL", "ALL", "ALL")
            TabelFlag.Rows.Add("Indonesia", "Indonesia", "Indonesia;Indo;Indonesian")
            TabelFlag.Rows.Add("English", "English", "English;Inggris;Barat;Western")
            TabelFlag.Rows.Add("Mandarin", "Mandarin", "Mandarin;Cina;China;Chinese;Canton;Cantonese")
            TabelFlag.Rows.Add("Korea", "Korea", "Korea;Korean")
            TabelFlag.Rows.Add("Japan", "Japan", "Japan;Japanese;Jepang")
            TabelFlag.Rows.Add("Malaysia", "Malaysia", "Malaysia;Malay;Melayu")
            T2F(PathTabelFlag, vbTab, TabelFlag)
        End If
        '==============================================
        TabelTag = New DataTable
        TabelTag.Columns.Add("Tag")
        TabelTag.Columns.Add("Key")
        TabelTag.Columns.Add("Filter")
        Dim PathTabelTag = Application.StartupPath & "\JaldaLia\data\tag.dt"
        If IO.File.Exists(PathTabelTag) Then
            TabelTag = F2T(PathTabelTag, vbTab)
        Else
            ' Tags follow the same Key and Filter layout as flags. A single alias may appear under
            ' more than one tag, as "Karo" does here.
            TabelTag.Rows.Add("ALL", "ALL", "ALL")
            TabelTag.Rows.Add("Audio File", "Audio File", "Audio;MP3;WAV")
            TabelTag.Rows.Add("POP", "POP", "Pop")
            TabelTag.Rows.Add("Dangdut", "Dangdut", "Dangdut;Koplo")
            TabelTag.Rows.Add("Campur Sari", "Campur Sari", "Campur sari;Jawa")
            TabelTag.Rows.Add("Patam-patam", "Patam-patam", "Patam-patam;Karo;Gendang")
            TabelTag.Rows.Add("Minang", "Minang", "Minang;Padang;Sumbar")
            TabelTag.Rows.Add("Batak", "Batak", "Batak;Toba;Karo;Simalungun;Mandailing;Pakpak")
            T2F(PathTabelTag, vbTab, TabelTag)
        End If
        '=======================
        If IO.File.Exists(PathJaldaLia & "\data\jaldalia.pwd") Then
            ' If the stored password fails to read or decrypt, the empty Catch leaves PassAdmin at
            ' its current value. If no file exists, the current PassAdmin is encrypted and saved,
            ' so the first run persists whatever it held.
            Try
                Dim DataEncrypt As String = IO.File.ReadAllText(PathJaldaLia & "\data\jaldalia.pwd")
                Dim al As AudioLoader = New AudioLoader
                PassAdmin = al.DecryptData(DataEncrypt)
            Catch
            End Try
        Else
            Try
                Dim al As AudioLoader = New AudioLoader
                Dim DataEncrypt As String = al.EncryptData(PassAdmin)
                IO.File.WriteAllText(PathJaldaLia & "\data\jaldalia.pwd", DataEncrypt)
            Catch
            End Try
        End If
        '========Tabel Chat========
        DtPesanChat = New DataTable
        ' The chat table is always created empty and is never loaded from disk.
        DtPesanChat.Columns.Add("Pengirim")
        DtPesanChat.Columns.Add("Waktu")
        DtPesanChat.Columns.Add("IsiPesan")
        ' CWServer has to run before InitClientMode, because InitClientMode builds every media
        ' path from the PathServer that CWServer sets.
        If ClientMode Then CWServer()
        '========TCP Client========
        If ClientMode Then InitClientMode()
    End Sub

    ''' <summary>
    ''' Resolves the server host from serverip.txt, creating the file with "localhost" when it is
    ''' absent. It then asks the server for its share location and reads this station's room index.
    ''' </summary>
    Private Sub CWServer()
        Dim Path As String = Application.StartupPath & "\serverip.txt"
        Dim IP = "localhost"
        If IO.File.Exists(Path) Then
            Try
                ' ReadAllText returns the file as is, so any trailing newline in the file becomes
                ' part of IPServer and of both URLs built from it.
                IP = IO.File.ReadAllText(Path)
            Catch
            End Try
        Else
            Try
                IO.File.WriteAllText(Path, IP)
            Catch
            End Try
        End If
        IPServer = IP
        ' The HTTP endpoint on port 14600 and the UNC share are both derived from the same host.
        ' The UNC path is only a default that the share-location reply may override.
        UrlServer = "http://" & IPServer & ":14600/"
        PathServer = "\\" & IPServer & "\JaldaLiaShareFolder\"
        Dim httpShareLoc As String = ""
        Dim Sukses As Boolean = True
        Using asak As New Net.WebClient
            Try
                ' Any download failure (no server, timeout, refused connection) clears the reply
                ' and marks the call failed, so PathServer stays on the UNC default.
                httpShareLoc = asak.DownloadString("http://" & IP & ":14600/shareloc.htm")
            Catch ex As Exception
                httpShareLoc = ""
                Sukses = False
            End Try
        End Using
        If Sukses AndAlso httpShareLoc.Length > 0 Then
            Dim TempLoc = httpShareLoc
            ' The reply is used as a folder prefix with a backslash appended. For example,
            ' "D:\Media" becomes "D:\Media\", so InitClientMode can append relative names
            ' directly.
            PathServer = TempLoc & "\"
        End If
        '========
        Dim PathIndeks As String = Application.StartupPath & "\indeks_room.txt"
        If IO.File.Exists(PathIndeks) Then
            Try
                ' IndeksRoom takes the file text through implicit conversion. A non-numeric value
                ' throws, and the empty Catch leaves the previous index.
                IndeksRoom = IO.File.ReadAllText(PathIndeks)
            Catch
            End Try
        Else
            Try
                IO.File.WriteAllText(PathIndeks, "0")
            Catch
            End Try
        End If
        ' The index is clamped to 0..3. For example, "7" becomes 3 and "-2" becomes 0.
        If IndeksRoom < 0 Then IndeksRoom = 0
        If IndeksRoom >= 4 Then IndeksRoom = 3
    End Sub
    ''' <summary>
    ''' Replaces each local media path with its copy on the server share, but only when that file
    ''' exists there. A missing file keeps the current path.
    ''' </summary>
    Private Sub InitClientMode()
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\intro.mp4") Then
            PathIntro = PathServer & "JaldaLiaTools\media\intro.mp4"
        End If
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\bg1.png") Then
            PathBG1 = PathServer & "JaldaLiaTools\media\bg1.png"
        End If
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\bg2.png") Then
            PathBG2 = PathServer & "JaldaLiaTools\media\bg2.png"
        End If
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\iklan1.mp4") Then
            PathIklan1 = PathServer & "JaldaLiaTools\media\iklan1.mp4"
        End If
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\iklan2.mp4") Then
            PathIklan2 = PathServer & "JaldaLiaTools\media\iklan2.mp4"
        End If
        ' The lock video falls back to PathIntro, which may already point at the server intro from
        ' the check above. It is replaced only when lock1.mp4 exists on the share.
        PathVidLock = PathIntro
        If IO.File.Exists(PathServer & "JaldaLiaTools\media\lock1.mp4") Then
            PathVidLock = PathServer & "JaldaLiaTools\media\lock1.mp4"
        End If
    End Sub

    ''' <summary>
    ''' Picks the font family in three steps: the name stored in option row 4 when FontAda reports
    ''' it available, then the bundled font files, then the form's own font. It also records whether
    ''' the registry product key exists.
    ''' </summary>
    Public Sub CekToolLain()
        Dim PathToJaldaLiaTools As String = Application.StartupPath & "\JaldaLia\tools"
        If FontAda(TabelOption(4)(1).ToString) Then
            Fontku = New FontFamily(TabelOption(4)(1).ToString)
        ElseIf IO.File.Exists(PathToJaldaLiaTools & "\font\rock.ttf") Then
            Using PFC As New Drawing.Text.PrivateFontCollection
                PFC.AddFontFile(PathToJaldaLiaTools & "\font\rock.ttf")
                If IO.File.Exists(PathToJaldaLiaTools & "\font\rocki.ttf") Then
                    PFC.AddFontFile(PathToJaldaLiaTools & "\font\rocki.ttf")
                End If
                Fontku = New FontFamily("Rockwell", PFC)
            End Using
        Else
            Fontku = Me.Font.FontFamily
        End If
        Dim OpenKeyPath As String = "SOFTWARE\Classes\Installer\Products\1D5E3C0FEDA1E123187686FED06E995A"
        ' OpenSubKey returns Nothing when the key is absent. Cplusplsada is therefore True only
        ' when this exact key exists under LocalMachine.
        Using ProductKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(OpenKeyPath)
            If ProductKey Is Nothing Then
                Cplusplsada = False
                Return
            Else
                Cplusplsada = True
            End If
        End Using
    End Sub
    ''' <summary>
    ''' The reseller code is read from the tools folder first. A root copy is copied into the tools
    ''' folder, and "SolleRex" is used when the file is empty or unreadable.
    ''' </summary>
    Private Sub GenRsl()
        Dim PathRsl As String = Application.StartupPath & "\JaldaLia\tools\cariyt\KodeReseller.txt"
        If IO.File.Exists(PathRsl) Then
            Try
                Dim DataEncrypt As String = IO.File.ReadAllText(PathRsl)
                ' An empty file, or any read or decrypt exception, sets Rsl to "SolleRex".
                If DataEncrypt.Length > 0 Then
                    Dim al As AudioLoader = New AudioLoader
                    Rsl = al.DecryptData(DataEncrypt)
                Else
                    Rsl = "SolleRex"
                End If
            Catch ex As Exception
                Rsl = "SolleRex"
            End Try
        Else
            ' The root file is consulted only when the tools copy is missing, so after one
            ' successful copy the root file is no longer read.
            Dim PathRslRoot As String = Application.StartupPath & "\KodeReseller.txt"
            If IO.File.Exists(PathRslRoot) Then
                Try
                    Dim DataEncrypt As String = IO.File.ReadAllText(PathRslRoot)
                    If DataEncrypt.Length > 0 Then
                        Dim al As AudioLoader = New AudioLoader
                        Rsl = al.DecryptData(DataEncrypt)
                        IO.File.WriteAllText(PathRsl, DataEncrypt)
                    Else
                        Rsl = "SolleRex"
                        ' An empty root file still produces a tools copy, using a fixed encoded
                        ' value, so the next start takes the first branch.
                        IO.File.WriteAllText(PathRsl, "HsaLHUj7398ylkYraYjs3iwn/Bbrw0DU")
                    End If
                Catch ex As Exception
                    Rsl = "SolleRex"
                End Try
            Else
                Try
                    ' When neither file exists, only the fixed value is written and Rsl is not
                    ' assigned, so it keeps its prior value for this run. Write errors, such as a
                    ' missing tools folder, are ignored.
                    IO.File.WriteAllText(PathRsl, "HsaLHUj7398ylkYraYjs3iwn/Bbrw0DU")
                Catch
                End Try
            End If
        End If
        ' The outlet name is read only for this reseller code. It is decrypted with AudioLoader
        ' rather than AudioLoader.
        If Rsl = "SELVANIX" Then
            ' A missing, unreadable or undecryptable kar.id leaves DataMentah empty, and
            ' NAMA_OUTLET is then left unchanged.
            Dim PathNamaOutlet As String = Application.StartupPath & "\JaldaLia\VIPConfig\kar.id"
            Dim DataEncrypt As String = ""
            If IO.File.Exists(PathNamaOutlet) Then
                Try
                    DataEncrypt = IO.File.ReadAllText(PathNamaOutlet)
                Catch
                End Try
            End If
            Dim DataMentah As String = ""
            If DataEncrypt.Length > 0 Then
                Try
                    Dim VidSplit As AudioLoader = New AudioLoader
                    DataMentah = VidSplit.DecryptData(DataEncrypt)
                Catch
                End Try
            End If
            If DataMentah.Length > 0 Then
                ' The decrypted text is split on tabs, and the first field becomes the outlet name
                ' only when at least two fields exist. For example, "Outlet A<tab>X" yields
                ' "Outlet A", while text with no tab changes nothing.
                Dim rparse() As String = System.Text.RegularExpressions.Regex.Split(DataMentah, vbTab)
                If rparse.Length > 1 Then
                    NAMA_OUTLET = rparse(0)
                End If
            End If
        End If
        '==================================
        Oke86BigOnMonitor1 = False
        ' The flag is reset to False first and set only when the file text is exactly "1" and more
        ' than one screen is present. A value such as "1" followed by a newline does not match.
        Dim Oke86BigOnMonitor1Path As String = Application.StartupPath & "\JaldaLia\Oke86BigOnMonitor1.txt"
        If IO.File.Exists(Oke86BigOnMonitor1Path) Then
            Dim dataBig As String = "0"
            Try
                dataBig = IO.File.ReadAllText(Oke86BigOnMonitor1Path)
            Catch
            End Try
            If dataBig.Equals("1") And JumlahLayar > 1 Then
                Oke86BigOnMonitor1 = True
            End If
        Else
            Try
                ' A missing file is created holding "0", so the setting can be switched on later
                ' by editing it.
                IO.File.WriteAllText(Oke86BigOnMonitor1Path, "0")
            Catch
            End Try
        End If
        ' Classic mode, shown when the admin menu closes, is on when this file holds exactly "1".
        Dim Oke86ClassicModePath As String = Application.StartupPath & "\JaldaLia\Oke86ClassicMode.txt"
        If IO.File.Exists(Oke86ClassicModePath) Then
            ' A read error leaves Oke86ClassicMode at its previous value, while a missing file is
            ' created holding "0".
            Try
                Oke86ClassicMode = IO.File.ReadAllText(Oke86ClassicModePath).Equals("1")
            Catch
            End Try
        Else
            Try
                IO.File.WriteAllText(Oke86ClassicModePath, "0")
            Catch
            End Try
        End If
        ' Layout priority is the big-monitor VIP layout (6 data rows, 4 playlist rows), then the
        ' MelreRix layout (8 and 6), then the default (5 and 5).
        If VIPZensavik And Oke86BigOnMonitor1 Then
            ' The early Return skips the reseller check below, so VIPZensavik with the big-monitor
            ' flag wins even when Rsl is "MelreRix".
            JumlahBarisData = 6
            JumlahBarisPlaylist = 4
            Return
        End If
        '===================================
        If Rsl = "MelreRix" Then
            ' The comparison with Rsl is case-sensitive, and only this reseller code sets
            ' PathResourcesCircle.
            JumlahBarisData = 8
            JumlahBarisPlaylist = 6
            PathResourcesCircle = Application.StartupPath & "\JaldaLia\tools\resources\Circle"
            Return
        End If
        ' Reached for every other Rsl value, including the "SolleRex" fallback.
        JumlahBarisData = 5
        JumlahBarisPlaylist = 5
    End Sub
End Class
