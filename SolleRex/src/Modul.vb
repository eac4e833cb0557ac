Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Global state of the program and the routines its forms share. The paths start as CekPlayer
''' and InitTabelOption build them, the option and kiosk tables come from InitTabelOption, and
''' the song tables and the playlist from InitDb.
''' </summary>
Public Module Modul

#Region "Path"
    Public PathJaldaLia As String = Application.StartupPath & "\JaldaLia"
    Public PathTools As String = PathJaldaLia & "\tools"
    ''' <summary>
    ''' Set by GenRsl only for the Circle skin (MelreRix); empty means no Circle images.
    ''' </summary>
    Public PathResourcesCircle As String = ""
    Public PathTabelJaldaLia As String = PathJaldaLia & "\data\JaldaLia10.db"
    Public PathYTOffline As String = PathJaldaLia & "\yt_temp"
    Public PathCron As String = PathJaldaLia & "\CronDorreza20.exe"
    Public PathPlayer As String = PathTools & "\player\DorrezaLite.exe"
    Public PathYTDownloader As String = PathTools & "\cariyt\_dl.exe"
    Public PathCariYT As String = PathTools & "\cariyt\cariyt.exe"
    Public PathBG1 As String = PathTools & "\resources\bg_01.png"
    Public PathBG2 As String = PathTools & "\resources\bg_02.png"
    Public PathIntro As String = PathTools & "\resources\intro.mp4"
    Public PathIklan1 As String = PathTools & "\resources\iklan1.mp4"
    Public PathIklan2 As String = PathTools & "\resources\iklan2.mp4"
    Public PathVidLock As String = PathIntro
    Public PathVidBumper As String = ""
    Public PathVIPDefIcon As String = ""
    Public PathDtWaktuKiosk As String = PathJaldaLia & "\data\waktu_kiosk.cfg"
    Public PathDtCounterKiosk As String = PathJaldaLia & "\data\counter_kiosk.cfg"
    Public PathDtHistoryKiosk As String = PathJaldaLia & "\data\history_kiosk.dat"
    Public PathDtVoucher As String = PathJaldaLia & "\Data\voucher.vcr"
    Public PathDtOperator As String = PathJaldaLia & "\Data\operator.dat"
    Public PATHNOWPLAY As String = ""
    ' Client mode (CWServer) and the Dorreza server reply fill these.
    Public IPServer As String = ""
    Public UrlServer As String = ""
    Public PathServer As String = ""
    Public PathServerDorreza As String = ""
    Public VIPKARAOKESERVERIP As String = ""
    ''' <summary>
    ''' Own LAN address, set by StartWebServer. Declared here, it is the name the code means by
    ''' IPADDRESS; the class System.Net.IPAddress is still found where a type is named.
    ''' </summary>
    Public IPADDRESS As String = ""
#End Region

#Region "Tabel"
    Public TabelOption As DataTable
    Public TabelJaldaLia As DataTable
    Public TabelLagu As DataTable
    Public TabelFilter As DataTable
    Public TabelTake1000 As DataTable
    Public TabelNewentry As DataTable
    Public TabelPlayList As DataTable
    Public TabelHistoryPlayList As DataTable
    Public TabelVipTopMixes As DataTable
    Public TabelJlhHuruf As DataTable
    Public TabelFlag As DataTable
    Public TabelTag As DataTable
    Public DtWaktuKiosk As DataTable
    Public DtCounterKiosk As DataTable
    Public DtHistoryKiosk As DataTable
    Public DtVoucher As DataTable
    Public DtOperator As DataTable
    Public DtPesanChat As DataTable
    ''' <summary>
    ''' Column names of the song table by position (JaldaLia10.db). Cron keeps rows of 13 or more
    ''' fields, and the icon path in column 15 is the last one IconGenerator reads.
    ''' </summary>
    Private ReadOnly JudulTabelJaldaLia As String() = {"Judul", "Penyanyi", "Bahasa", "Kategori", "Path", "TglUpdate", "FavCount", "Sumber",
        "Channel", "Gain", "EQ", "AudioTrack", "PakaiAudioTrack", "Reserve1", "Reserve2", "Icon"}
#End Region

#Region "Produk"
    Public Rsl As String = "SolleRex"
    Public NAMA_OUTLET As String = ""
    Public ClientMode As Boolean = False
    Public Fontku As FontFamily = Control.DefaultFont.FontFamily
    Public KURSOR As Cursor
    Public Acak As Random
    Public tandaKoma As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public PassAdmin As String = "jaldalia"
    Public Tuhu2Ndarat As Boolean = False
    Public KioskNggoDanciNdarat As Boolean = False
    Public KioskLevel As String = "o"
    Public JumlahLayar As Integer
    Public Force1Screen As Boolean = False
    Public BRIDEREN_MODE As Boolean = False
    Public VALHALLA_MODE As Boolean = False
    Public VALHALLA_SS As Boolean = False
    Public VIPZensavik As Boolean = False
    ''' <summary>
    ''' The Oke86 VIP edition is the Zensavik one: both names gate the same layout.
    ''' </summary>
    Public ReadOnly Property VIPOke86 As Boolean
        Get
            Return VIPZensavik
        End Get
    End Property
    Public Oke86BigOnMonitor1 As Boolean = False
    Public Oke86ClassicMode As Boolean = False
    Public VIPSatuMonitor As Boolean = False
    Public VIPTampilkanWaktu As Boolean = False
    Public PakeBumper As Boolean = False
    Public YoutubeEnable As Boolean = True
    Public DriveEnable As Boolean = False
    Public Cplusplsada As Boolean = False
    Public FungsiKeyboardVM As String = ""
    ''' <summary>
    ''' Follows "JaldaLia" and a Tab in the header of a scrambled file. No key is given in the
    ''' code, so the header is "JaldaLia" and the Tab; FormScramble, FmMultiScramble, the player
    ''' and CekScramble/Res_Scramble all build it from this one value.
    ''' </summary>
    Public ScramblePass As String = ""
#End Region

#Region "Tampilan"
    Public IndeksTabelLagu As Integer = 0
    Public IndeksAwalTabelLagu As Integer = 0
    Public IndeksTabelPlayList As Integer = 0
    Public IndeksAwalTabelPlayList As Integer = 0
    Public JumlahBarisData As Integer = 5
    Public JumlahBarisPlaylist As Integer = 5
    Public TinggiBarisLagu As Integer = 0
    Public TinggiBarisPlayList As Integer = 0
    Public WIdle As Date = Now
    Public DATA_KELIHATAN As Boolean = True
    Public YTMode As Boolean = False
    Public DorrezaMode As Boolean = False
    Public ModeFAV As Boolean = False
    Public ModeNEW As Boolean = False
    Public ModeJudul As Boolean = False
    Public ModePenyanyi As Boolean = False
    Public ModeFlag As String = "ALL"
    Public ModeTag As String = "ALL"
    Public RefFlag As String = ""
    Public RefTag As String = ""
    Public Kibod123 As Boolean = False
    Public KibodABCD As Boolean = False
    Public KaraokeKeyword As Boolean = False
    Public PencarianAdaPerubahan As Boolean = False
    Public AwalNyariYT As Boolean = True
    Public AwalNyariDorreza As Boolean = True
    Public LagiNyariYT As Boolean = False
    Public LagiLoadDorreza As Boolean = False
    Public ModePreview1Layar As Boolean = False
    Public TBCariFokus As Boolean = False
    Public IntervalTmrScroll As Integer = 50
    Public JarakScroll As Integer = 2
#End Region

#Region "Pemutar"
    Public PlayerRunning As Boolean = False
    Public PlayerPose As Boolean = False
    Public PlayYT As Boolean = False
    Public PlayDorreza As Boolean = False
    Public YTRunning As Boolean = False
    Public SampleDicancel As Boolean = False
    Public JdlNowPlay As String = ""
    Public PenyanyiNowPlay As String = ""
    Public PITCH As Integer = 0
    Public Volume As Integer = 100
    ''' <summary>
    ''' -100..100; -100 is vocals off, where the balance thumb starts.
    ''' </summary>
    Public ChannelVal As Integer = -100
    Public ChannelTerbalik As Boolean = False
    Public VIDEO_POS As Integer = 0
    Public VIDEO_LENGTH As Integer = 0
    Public R90 As Boolean = False
    Public RM90 As Boolean = False
    Public ScoreON As Boolean = False
    Public SedangTampilScore As Boolean = False
    Public TSAndroid As String = "0"
    Public TSResp As Boolean = False
    Public TangtangLoad As Boolean = False
    Public BuenaBarisLagu As Integer = 0
    ''' <summary>
    ''' Playlist version sent to the remotes by GetVar; PLBerubah renews it.
    ''' </summary>
    Public PLTimeStamp As Long = 0
    ''' <summary>
    ''' The mute state is the input layer's audio wrapper's. The forms are looked up in OpenForms,
    ''' since the web server's threads would each get a new default instance.
    ''' </summary>
    Public ReadOnly Property IsMute As Boolean
        Get
            Return If(Application.OpenForms.OfType(Of FormGrid)().FirstOrDefault(), My.Forms.FormGrid).AudioAPI.OUT_MUTE
        End Get
    End Property
    ' The player window's screen rectangle.
    Private ReadOnly Property Player As FmMusikLTC
        Get
            Return If(Application.OpenForms.OfType(Of FmMusikLTC)().FirstOrDefault(), My.Forms.FmMusikLTC)
        End Get
    End Property
    Public ReadOnly Property KiriPlayer As Integer
        Get
            Return Player.Left
        End Get
    End Property
    Public ReadOnly Property AtasPlayer As Integer
        Get
            Return Player.Top
        End Get
    End Property
    Public ReadOnly Property LebarPlayer As Integer
        Get
            Return Player.Width
        End Get
    End Property
    Public ReadOnly Property TinggiPlayer As Integer
        Get
            Return Player.Height
        End Get
    End Property
#End Region

#Region "Kiosk"
    Public NamaOperator As String = ""
    Public ModeBayar As String = ""
    Public CetakReceiptn As Boolean = False
    Public IDCetakReceipt As String = ""
    Public IndeksRoom As Integer = 0
    Public NamaClient As String = ""
#End Region

#Region "Gambar"
    Public TombolPlay_Rsc As Bitmap
    Public TombolPause_Rsc As Bitmap
    Public TombolSpasi_Rsc As Bitmap
    Public TombolKibod_Rsc As Bitmap
    Public TombolPlusMinus_Rsc As Bitmap
    Public TombolMinus_Rsc As Bitmap
    Public TombolPlus_Rsc As Bitmap
    Public TombolTitleOFF_Rsc As Bitmap
    Public TombolTitleON_Rsc As Bitmap
    Public TombolArtistOFF_Rsc As Bitmap
    Public TombolArtistON_Rsc As Bitmap
    Public TombolSmartOFF_Rsc As Bitmap
    Public TombolSmartON_Rsc As Bitmap
    Public TombolFavOFF_Rsc As Bitmap
    Public TombolFavON_Rsc As Bitmap
    Public TombolNewEntryOFF_Rsc As Bitmap
    Public TombolNewEntryON_Rsc As Bitmap
    Public TombolFlagOFF_Rsc As Bitmap
    Public TombolFlagON_Rsc As Bitmap
    Public TombolTagOFF_Rsc As Bitmap
    Public TombolTagON_Rsc As Bitmap
    Public TombolCLR_Rsc As Bitmap
    Public ButtonMenu_Rsc As Bitmap
    Public PlayListButton_Rsc As Bitmap
    Public TabelGrid_Rsc As Bitmap
    Public TabelGridSelect_Rsc As Bitmap
    Public TabelFrame_Rsc As Bitmap
    ''' <summary>
    ''' No resource holds the Valhalla outlet logo, so its panel stays blank.
    ''' </summary>
    Public PanelLOGOValhalla_Rsc As Bitmap

    ''' <summary>
    ''' Fills the skin bitmaps. The Circle skin replaces each one with &lt;name&gt;.png from its
    ''' folder where that file is present.
    ''' </summary>
    Public Sub SetRscGambar()
        TombolPlay_Rsc = AmbilRsc("TombolPlay_Rsc", My.Resources.tblplay)
        TombolPause_Rsc = AmbilRsc("TombolPause_Rsc", My.Resources.tblpause)
        TombolSpasi_Rsc = AmbilRsc("TombolSpasi_Rsc", My.Resources.tblspasi)
        TombolKibod_Rsc = AmbilRsc("TombolKibod_Rsc", My.Resources.tblkibod3)
        TombolPlusMinus_Rsc = AmbilRsc("TombolPlusMinus_Rsc", My.Resources.pitchbg)
        TombolMinus_Rsc = AmbilRsc("TombolMinus_Rsc", My.Resources.pitchmin)
        TombolPlus_Rsc = AmbilRsc("TombolPlus_Rsc", My.Resources.pitchplus)
        TombolTitleOFF_Rsc = AmbilRsc("TombolTitleOFF_Rsc", My.Resources.btntitle0)
        TombolTitleON_Rsc = AmbilRsc("TombolTitleON_Rsc", My.Resources.btntitle1)
        ' ARTIST sits beside TITLE and takes the same button.
        TombolArtistOFF_Rsc = AmbilRsc("TombolArtistOFF_Rsc", My.Resources.btntitle0)
        TombolArtistON_Rsc = AmbilRsc("TombolArtistON_Rsc", My.Resources.btntitle1)
        TombolSmartOFF_Rsc = AmbilRsc("TombolSmartOFF_Rsc", My.Resources.btnsmart0)
        TombolSmartON_Rsc = AmbilRsc("TombolSmartON_Rsc", My.Resources.btnsmart1)
        ' FAVORITE and NEW ENTRY are the same labelled button, off and on.
        TombolFavOFF_Rsc = AmbilRsc("TombolFavOFF_Rsc", My.Resources.btn01)
        TombolFavON_Rsc = AmbilRsc("TombolFavON_Rsc", My.Resources.btn01_1)
        TombolNewEntryOFF_Rsc = AmbilRsc("TombolNewEntryOFF_Rsc", My.Resources.btn01)
        TombolNewEntryON_Rsc = AmbilRsc("TombolNewEntryON_Rsc", My.Resources.btn01_1)
        TombolFlagOFF_Rsc = AmbilRsc("TombolFlagOFF_Rsc", My.Resources.bg_flag_0)
        TombolFlagON_Rsc = AmbilRsc("TombolFlagON_Rsc", My.Resources.bg_flag_1)
        TombolTagOFF_Rsc = AmbilRsc("TombolTagOFF_Rsc", My.Resources.bg_tag_0)
        TombolTagON_Rsc = AmbilRsc("TombolTagON_Rsc", My.Resources.bg_tag_1)
        TombolCLR_Rsc = AmbilRsc("TombolCLR_Rsc", My.Resources.btnclear)
        ButtonMenu_Rsc = AmbilRsc("ButtonMenu_Rsc", My.Resources.btn_menu)
        PlayListButton_Rsc = AmbilRsc("PlayListButton_Rsc", My.Resources.PLTombolFrameRsc)
        TabelGrid_Rsc = AmbilRsc("TabelGrid_Rsc", My.Resources.tabel_grid)
        TabelGridSelect_Rsc = AmbilRsc("TabelGridSelect_Rsc", My.Resources.TabelGridSelect_Rsc)
        TabelFrame_Rsc = AmbilRsc("TabelFrame_Rsc", My.Resources.tabel_lagu_border)
    End Sub

    Private Function AmbilRsc(ByVal nama As String, ByVal bawaan As Bitmap) As Bitmap
        If PathResourcesCircle.Length > 0 AndAlso File.Exists(PathResourcesCircle & "\" & nama & ".png") Then
            Try
                Return New Bitmap(PathResourcesCircle & "\" & nama & ".png")
            Catch
            End Try
        End If
        Return bawaan
    End Function
#End Region

#Region "Tabel lagu"
    ''' <summary>
    ''' Loads the song table and makes the tables built from it, the playlist and its history. A
    ''' missing song file is created empty with the song columns, as InitTabelOption does for
    ''' option.cfg.
    ''' </summary>
    Public Sub InitDb()
        TabelJaldaLia = F2T(PathTabelJaldaLia, vbTab)
        If TabelJaldaLia.Columns.Count < JudulTabelJaldaLia.Length Then
            TabelJaldaLia = New DataTable
            For Each judul As String In JudulTabelJaldaLia
                TabelJaldaLia.Columns.Add(judul)
            Next
            If Not File.Exists(PathTabelJaldaLia) Then T2F(PathTabelJaldaLia, vbTab, TabelJaldaLia)
        End If
        SetjudulTabelJaldaLia()
        TabelLagu = TabelJaldaLia.Clone
        TabelFilter = TabelJaldaLia.Clone
        TabelVipTopMixes = TabelJaldaLia.Clone
        TakeUrut1000()

        ' Filled from the song grid (NambahKuPlayList) in this column order.
        TabelPlayList = New DataTable
        TabelPlayList.Columns.Add("title")
        TabelPlayList.Columns.Add("artist")
        TabelPlayList.Columns.Add("Path")
        TabelPlayList.Columns.Add("Gain")
        TabelPlayList.Columns.Add("Channel")
        TabelPlayList.Columns.Add("AudioTrack")
        TabelPlayList.Columns.Add("EQ")
        ' The player copies each started song's playlist row into the history.
        TabelHistoryPlayList = TabelPlayList.Clone
    End Sub

    ''' <summary>
    ''' Names the song table's columns by position, whatever header a loaded or downloaded file
    ''' had, so the filters can use Judul, Penyanyi, Path, TglUpdate, FavCount and the others.
    ''' </summary>
    Public Sub SetjudulTabelJaldaLia()
        For i As Integer = 0 To Math.Min(TabelJaldaLia.Columns.Count, JudulTabelJaldaLia.Length) - 1
            TabelJaldaLia.Columns(i).ColumnName = JudulTabelJaldaLia(i)
        Next
    End Sub

    ''' <summary>
    ''' TabelTake1000 is the 1000 newest songs, shown when nothing is filtered. TabelNewentry
    ''' holds the songs of the last month for the NEW ENTRY filter.
    ''' </summary>
    Public Sub TakeUrut1000()
        Dim urut As DataRow() = TabelJaldaLia.Select("", "TglUpdate Desc, FavCount Desc")
        If urut.Length > 0 Then TabelTake1000 = urut.Take(1000).CopyToDataTable Else TabelTake1000 = TabelJaldaLia.Clone
        Dim Batas As String = Now.AddMonths(-1).ToString("yyyy-MM-dd HH:mm:ss")
        Dim baru As DataRow() = TabelJaldaLia.Select("TglUpdate > '" & Batas & "'", "TglUpdate Desc")
        If baru.Length > 0 Then TabelNewentry = baru.CopyToDataTable Else TabelNewentry = TabelJaldaLia.Clone
    End Sub

    ''' <summary>
    ''' Called after every playlist change; the remotes see the new stamp in GetVar.
    ''' </summary>
    Public Sub PLBerubah()
        PLTimeStamp = Now.Ticks
    End Sub
#End Region

#Region "File tabel"
    ''' <summary>
    ''' Reads a delimited text file: the first line is the header and every later line a row.
    ''' A missing file gives an empty table.
    ''' </summary>
    Public Function F2T(ByVal sumber As String, ByVal pemisah As String) As DataTable
        If File.Exists(sumber) Then
            Return TeksKeTable(File.ReadAllText(sumber), pemisah)
        Else
            Return New DataTable
        End If
    End Function

    ''' <summary>
    ''' F2T for the encrypted files of the Karaoke Anda server share. A file that cannot be read or
    ''' decrypted gives an empty table, so the callers keep their own defaults.
    ''' </summary>
    Public Function F2TENC(ByVal sumber As String, ByVal pemisah As String) As DataTable
        If File.Exists(sumber) Then
            Try
                Dim al As AudioLoader = New AudioLoader
                Return TeksKeTable(al.DecryptData(File.ReadAllText(sumber)), pemisah)
            Catch
            End Try
        End If
        Return New DataTable
    End Function

    ''' <summary>
    ''' The F2T format from text instead of a file, e.g. a server reply.
    ''' </summary>
    Public Function TeksKeTable(ByVal teks As String, Optional ByVal pemisah As String = vbTab) As DataTable
        Dim tabelhasil As New DataTable
        ' Lines are split on the platform newline; the first line is the header, every later line
        ' is a row.
        Dim baris() As String = Regex.Split(teks, Environment.NewLine)
        If baris.Count > 0 Then
            Dim kolom() As String = Regex.Split(baris(0), pemisah)
            If kolom.Count > 0 Then
                For i As Integer = 0 To kolom.Count - 1
                    ' Header names keep only letters, digits, hyphen, whitespace and underscore,
                    ' and are saved back in that form.
                    Dim kolomnih As String = Regex.Replace(kolom(i), "[^a-zA-Z0-9\-\s_]", "")
                    tabelhasil.Columns.Add(kolomnih)
                Next
                For i As Integer = 1 To baris.Count - 1
                    Dim vbaris() As String = Regex.Split(baris(i), pemisah)
                    ' A row with a different field count, such as a blank line, is dropped and is
                    ' not written back by T2F.
                    If vbaris.Count = kolom.Count Then
                        Dim barisnih As DataRow = tabelhasil.NewRow
                        For y As Integer = 0 To vbaris.Count - 1
                            barisnih(y) = vbaris(y)
                        Next
                        tabelhasil.Rows.Add(barisnih)
                    End If
                Next
            End If
        End If
        Return tabelhasil
    End Function

    ''' <summary>
    ''' Writes the header and the rows, one a line, with no newline after the last row. False when
    ''' the table has no columns or the file cannot be written.
    ''' </summary>
    Public Function T2F(ByVal tujuan As String, ByVal pemisah As String, ByVal tabelnya As DataTable) As Boolean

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
#End Region

#Region "Scramble"
    ''' <summary>
    ''' True when the file starts with the header FormScramble and FmMultiScramble write.
    ''' </summary>
    Public Function CekScramble(ByVal sumber As String) As Boolean
        Dim txtscramble As String = "JaldaLia" & vbTab & ScramblePass
        Dim bytetx As Byte() = Encoding.Unicode.GetBytes(txtscramble)
        Try
            ' Like the scramblers, a file no longer than the header is not scrambled.
            If New FileInfo(sumber).Length <= bytetx.Length Then Return False
            Dim T(bytetx.Length - 1) As Byte
            Using f As New FileStream(sumber, FileMode.Open, FileAccess.Read)
                f.Read(T, 0, bytetx.Length)
            End Using
            Return Encoding.Unicode.GetString(T) = txtscramble
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the playable copy of a scrambled file to a temp file named by tanda ("prv" for the
    ''' preview, "utama" for the player), so both can run at once, and returns its path. A file that
    ''' is not scrambled, or cannot be restored, is returned as given.
    ''' </summary>
    Public Function Res_Scramble(ByVal sumber As String, ByVal tanda As String) As String
        If Not CekScramble(sumber) Then Return sumber
        Dim bytetx As Byte() = Encoding.Unicode.GetBytes("JaldaLia" & vbTab & ScramblePass)
        Dim TempPathScr As String = Path.GetTempPath & "JaldaLia_" & tanda & Path.GetExtension(sumber)
        Try
            Using f2 As New FileStream(sumber, FileMode.Open, FileAccess.Read), fOut As New FileStream(TempPathScr, FileMode.Create, FileAccess.Write)
                ' After the header come 1 MiB chunks. Each full one has its 256 blocks of 4096
                ' bytes in reverse order, and reversing them again restores it; a shorter last
                ' chunk is as it was.
                Dim MxData As Integer = 1024 * 1024 * 1
                Dim MxData255 As Integer = 4096
                Dim buffer(0 To MxData) As Byte
                Dim bufferTemp(0 To MxData) As Byte
                f2.Seek(bytetx.Length, SeekOrigin.Begin)
                Dim RReadBk As Integer = f2.Read(buffer, 0, MxData)
                Do Until RReadBk <= 0
                    If RReadBk = MxData Then
                        For i = 0 To 255
                            Array.Copy(buffer, (MxData255 * (255 - i)), bufferTemp, (MxData255 * i), MxData255)
                        Next
                        Array.Copy(bufferTemp, buffer, MxData)
                    End If
                    fOut.Write(buffer, 0, RReadBk)
                    RReadBk = f2.Read(buffer, 0, MxData)
                Loop
            End Using
            Return TempPathScr
        Catch
            Return sumber
        End Try
    End Function
#End Region

#Region "Lain-lain"
    ''' <summary>
    ''' Makes a text safe inside a quoted DataTable.Select value: a quote is doubled and the LIKE
    ''' wildcards and brackets are bracketed, so the text matches only itself.
    ''' </summary>
    Public Function SafeFilter(ByVal teks As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In teks
            Select Case c
                Case "'"c
                    sb.Append("''")
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Row of the selected row or cell, or -1 when nothing is selected.
    ''' </summary>
    Public Function IndeksDGV(ByVal dgv As DataGridView) As Integer
        If dgv.SelectedCells.Count > 0 Then Return dgv.SelectedCells(0).RowIndex
        Return -1
    End Function

    ''' <summary>
    ''' A file that is not at its path is looked for at the same place on the other drives, and
    ''' that path returned; otherwise the path comes back as given.
    ''' </summary>
    Public Function CekDiDriveLain(ByVal sumber As String) As String
        If sumber.Length > 3 AndAlso sumber.Substring(1, 2) = ":\" Then
            Dim sisa As String = sumber.Substring(3)
            For Each d As DriveInfo In DriveInfo.GetDrives
                Try
                    If d.IsReady AndAlso File.Exists(d.Name & sisa) Then Return d.Name & sisa
                Catch
                End Try
            Next
        End If
        Return sumber
    End Function

    Public Function FontAda(ByVal nama As String) As Boolean
        Using fonts As New Drawing.Text.InstalledFontCollection
            For Each ff As FontFamily In fonts.Families
                If ff.Name.Equals(nama, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Appends the text, with the time, to data\ErrLog.txt; a failed write is ignored.
    ''' </summary>
    Public Sub ErrLog(ByVal pesan As String)
        Try
            File.AppendAllText(PathJaldaLia & "\data\ErrLog.txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & pesan & Environment.NewLine)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ends the players and YouTube downloaders an earlier run left behind.
    ''' </summary>
    Public Sub KillSubProses()
        For Each nama As String In {"DorrezaLite", "_dl", "_dl_32"}
            For Each p As Process In Process.GetProcessesByName(nama)
                Try : p.Kill() : Catch : End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' Kiosk mode closes Task Manager.
    ''' </summary>
    Public Sub NutupTaskManager()
        For Each p As Process In Process.GetProcessesByName("taskmgr")
            Try : p.Kill() : Catch : End Try
        Next
    End Sub
#End Region

End Module
