Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Xunit

' The song screen (F3, F6, F7, F10) by clicks on its windows, the player's overlays (G5, G6) and
' the remotes' VIP data and player picture (O9, O10), on the main program.
<Collection("SolleRex")>
Public Class LayarLaguTests
    Private ReadOnly SR As SolleRexJalan

    Private Shared ReadOnly SemuaLagu As String() = {"Rayuan Pulau Kelapa", "Ismail Marzuki", "Kopi Dangdut", "Fahmi Shahab", "Bengawan Solo", "Gesang"}

    Sub New(jalan As SolleRexJalan)
        SR = jalan
    End Sub

    ' ▼ and ▲ of the scroll strip move the first shown row by one. In PREVIEW mode a tapped song
    ' plays muted and looping in the preview panel, which takes the playlist's place.
    <Fact>
    Sub F3_GulirLaluPratinjauLaguYangDitekan()
        KlikNama("▼", AddressOf StripGulir)
        SolleRexJalan.TungguSama(SemuaLagu.Skip(2).ToArray(), AddressOf DaftarLagu)
        KlikNama("▲", AddressOf StripGulir)
        SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)
        KlikNama("Rayuan Pulau Kelapa", AddressOf PanelLagu)
        Try
            KlikNama("PREVIEW")
            Dim n As Integer = SR.BarisLog().Length
            KlikNama("Kopi Dangdut", AddressOf PanelLagu)
            Dim pratinjau As Func(Of String) = Function() SR.BarisLog().Skip(n).FirstOrDefault(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" " & SR.Lagu("kopi") & " ") AndAlso b.EndsWith(" -loop 0"))
            Assert.True(SolleRexJalan.Tunggu(Function() pratinjau() IsNot Nothing))
            Assert.Contains(" -ao null ", pratinjau())
            Dim wid As String = "0x" & Long.Parse(Regex.Match(pratinjau(), " -wid (\d+) ").Groups(1).Value).ToString("x")
            Dim pohon As List(Of Jendela) = BacaLayar()
            Assert.True(Rectangle.Union(PanelTombolPL(pohon).Kotak, PanelPlayList(pohon).Kotak).Contains(pohon.First(Function(j) j.Id = wid).Kotak))
        Finally
            KlikNama("PLAYLIST")
        End Try
    End Sub

    ' Played List puts its chosen row (the last song played first) at the bottom, then at the top.
    ' A playlist saved without a name is refused; saved as "malam" it is written to
    ' JaldaLia\playlist\malam.pl, and LOAD brings it back in place of the playlist.
    <Fact>
    Sub F6_PlayedListLaluSimpanDanMuatPlayList()
        Dim terakhir As String = Split(SR.Web("vip_history_playlist.htm"), "<td>")(0)
        Dim folder As String = Path.Combine(SR.Folder, "JaldaLia", "playlist")
        SR.PlayListBaru("kopi", "rayuan")
        Try
            MenuPlayList(0)
            TekanNama("ADD TO PLAYLIST (BOTTOM)")
            SolleRexJalan.TungguSama({"Kopi Dangdut", "Rayuan Pulau Kelapa", terakhir}, AddressOf SR.JudulPlayList)
            TekanNama("INSERT TO PLAYLIST (TOP)")
            SolleRexJalan.TungguSama({terakhir, "Kopi Dangdut", "Rayuan Pulau Kelapa", terakhir}, AddressOf SR.JudulPlayList)
            TekanNama("X", "PLAYED LIST")
            Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("PLAYED LIST")))

            MenuPlayList(1)
            TekanNama("SAVE")
            TutupPesan()
            Assert.Empty(Directory.GetFiles(folder))
            ' The name box lies under the title, the list of saved names under the box.
            Dim judul As Rectangle = Cari("SAVE / LOAD PLAYLIST").First().Kotak
            TekanDi(judul.X + 100, judul.Bottom + 23)
            TekanDi(judul.X + 100, judul.Bottom + 23)
            Tombol("ctrl+a")
            KetikTeks("malam")
            TekanNama("SAVE")
            TutupPesan()
            Assert.Equal(SR.JudulPlayList(), File.ReadAllLines(Path.Combine(folder, "malam.pl")).Skip(1).Select(Function(b) Split(b, vbTab)(0)).ToArray())
            SR.PlayListBaru()
            TekanDi(judul.X + 100, judul.Bottom + 60)
            TekanNama("LOAD")
            SolleRexJalan.TungguSama({terakhir, "Kopi Dangdut", "Rayuan Pulau Kelapa", terakhir}, AddressOf SR.JudulPlayList)
            Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("SAVE / LOAD PLAYLIST")))
        Finally
            ' A dialog left open by a failure would hold the song screen.
            If AdaNama("OK", "SolleRex") Then TutupPesan()
            Tutup("CLOSE", "SAVE / LOAD PLAYLIST")
            Tutup("X", "PLAYED LIST")
            SR.PlayListBaru()
        End Try
    End Sub

    ' On one screen PREVIEW starts the preview player and PLAYLIST ends it; CLOUD shows the YouTube
    ' search (no song list without the internet), MY COMPUTER the local list again.
    <Fact>
    Sub F7_PreviewPlayListCloudMyComputer()
        Try
            KlikNama("PREVIEW")
            Assert.True(SolleRexJalan.Tunggu(Function() PratinjauJalan(SR)))
            KlikNama("PLAYLIST")
            Assert.True(SolleRexJalan.Tunggu(Function() Not PratinjauJalan(SR)))
            KlikNama("CLOUD")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("SEARCH") AndAlso Not AdaNama("TITLE")))
            KlikNama("MY COMPUTER")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("SMART") AndAlso AdaNama("TITLE")))
            SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)
        Finally
            KlikNama("PLAYLIST")
            KlikNama("MY COMPUTER")
        End Try
    End Sub

    <Fact>
    Sub F10_BantuanMembukaLaluMenutupReferensiKibod()
        KlikAtas(TombolAtas.Bantuan)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Keyboard")))
        KlikAtas(TombolAtas.Bantuan)
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("Keyboard")))
    End Sub

    ' The strip is closed while nothing plays and opens anew with the next song: title (in
    ' capitals) and singer, then at 40 % option row 3's running text, at 90 % the next song.
    ' The song stops and starts once (the unlicensed program plays only a few songs in all).
    <Fact>
    Sub G5_TeksBerjalanMenampilkanLaguTeksOpsiDanLaguBerikut()
        Dim teks As String = File.ReadAllLines(SR.Data("option.cfg"))(4).Split(ControlChars.Tab)(1)
        SR.PlayListBaru()
        SR.Web("control.htm?next")
        Assert.True(SolleRexJalan.Tunggu(Function() Not BacaLayar().Any(Function(j) j.Nama IsNot Nothing AndAlso j.Nama.StartsWith("PLAY : "))))
        Try
            SR.PlayListBaru("kopi", "rayuan")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("PLAY : KOPI DANGDUT - Fahmi Shahab")))
            SR.Web("control.htm?seek&40")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama(teks)))
            SR.Web("control.htm?seek&90")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Next : Rayuan Pulau Kelapa - Ismail Marzuki")))
        Finally
            ' Back to the start, so that the song does not end during the other tests.
            SR.Web("control.htm?seek&0")
            SR.PlayListBaru()
        End Try
    End Sub

    <Fact>
    Sub G6_PlayPauseMenampilkanPesanJedaLaluLanjut()
        Assert.StartsWith("1;", SR.Web("getvar.htm"))
        Try
            SR.Web("control.htm?playpause")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("[□ PAUSE □]")))
        Finally
            SR.Web("control.htm?playpause")
        End Try
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("[► RESUME ►]")))
    End Sub

    ' Not a VIP room: status 3. The queue follows the song playing (the one the player was given
    ' last), each row with the top-mix flag 0; the played list holds the songs played, each once.
    ' The player's picture is a JPEG of its size, the whole screen here.
    <Fact>
    Sub O9_O10_DataVipDanGambarPemutar()
        Assert.Equal("3", SR.Web("vip_room_status.htm"))
        Dim terakhir As String = SR.BarisLog().Last(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" -softvol "))
        Dim diputar As String = {"bengawan", "kopi", "rayuan"}.Select(AddressOf SR.Lagu).First(Function(l) terakhir.Contains(" " & l & " "))
        SR.PlayListBaru("rayuan", "bengawan")
        Try
            Dim antrean As String() = Split(SR.Web("vip_playlist.htm"), "<tr>")
            Assert.Equal(3, antrean.Length)
            Assert.EndsWith("<td>" & diputar & "<td>0", antrean(0))
            Assert.Equal({SR.Baris("Rayuan Pulau Kelapa", "Ismail Marzuki", "rayuan") & "<td>0", SR.Baris("Bengawan Solo", "Gesang", "bengawan") & "<td>0"}, antrean.Skip(1).ToArray())
        Finally
            SR.PlayListBaru()
        End Try
        Dim riwayat As String() = Split(SR.Web("vip_history_playlist.htm"), "<tr>")
        Assert.Contains("Bengawan Solo<td>" & SR.Lagu("bengawan") & "<td>Gesang<td>0", riwayat)
        Assert.Single(riwayat, Function(b) b.Contains("<td>" & diputar & "<td>"))

        Dim layar As String = Keluaran("xwininfo", "-root")
        Using wc As New WebClient With {.Proxy = Nothing},
              gambar As New Bitmap(New MemoryStream(wc.DownloadData(SolleRexJalan.Alamat & "stream_player.htm")))
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, gambar.RawFormat.Guid)
            Assert.Equal(New Size(CInt(Regex.Match(layar, "Width: (\d+)").Groups(1).Value), CInt(Regex.Match(layar, "Height: (\d+)").Groups(1).Value)), gambar.Size)
        End Using
    End Sub
End Class

' F2 on a song table of its own: languages, categories, play counts and dates the sample table
' lacks. Nothing is played, so the counts stay as written.
<CollectionDefinition("SolleRexDataLagu")>
Public Class KoleksiDataLagu
    Implements ICollectionFixture(Of SolleRexDataLagu)
End Class

Public Class SolleRexDataLagu
    Inherits SolleRexJalan

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}},
                   New Dictionary(Of String, String) From {{Path.Combine("data", "JaldaLia10.db"), Tabel()}}, laguPertama:=False)
    End Sub

    ' Title, singer, language, category, song, date, play count; the paths as the program, which
    ' runs in the folder above JaldaLia, finds the layout's songs.
    Private Shared Function Tabel() As String
        Dim baru As String = Now.AddDays(-3).ToString("yyyy-MM-dd HH:mm:ss")
        Dim baris As New List(Of String) From {String.Join(vbTab, "Judul", "Penyanyi", "Bahasa", "Kategori", "Path", "TglUpdate", "FavCount", "Sumber", "Channel", "Gain", "EQ", "AudioTrack", "PakaiAudioTrack", "Reserve1", "Reserve2", "Icon")}
        For Each l As String() In {({"Kimchi Cinta", "Bintang Korea", "KOREA", "POP", "kopi.mp4", "2024-01-02 10:00:00", "0012"}),
                                   ({"Love Song", "Western Star", "ENGLISH", "POP", "rayuan.mp4", baru, "0005"}),
                                   ({"Dangdut Lama", "Ratu Koplo", "INDONESIA", "DANGDUT", "bengawan.mp4", "2024-01-01 10:00:00", "0000"}),
                                   ({"Lagu Audio", "Penyanyi Audio", "INDONESIA", "POP", "audio.mp3", "2023-12-31 10:00:00", "0000"})}
            baris.Add(String.Join(vbTab, l(0), l(1), l(2), l(3), "JaldaLia\songs\" & l(4), l(5), l(6), "", "-1", "100", "", "", "0", "0", "0", ""))
        Next
        Return String.Join(Environment.NewLine, baris)
    End Function
End Class

<Collection("SolleRexDataLagu")>
Public Class LayarLaguDataTests
    ' Newest first.
    Private Shared ReadOnly SemuaLagu As String() = {"Love Song", "Western Star", "Kimchi Cinta", "Bintang Korea", "Dangdut Lama", "Ratu Koplo", "Lagu Audio", "Penyanyi Audio"}

    Sub New(jalan As SolleRexDataLagu)
    End Sub

    ' The flag menu left alone closes itself after 8 s and filters nothing. FAVORITE lists the
    ' songs played at least once, most played first; NEW ENTRY, in its place, the last month's;
    ' a flag the songs of its language, a tag those of its category; Audio File, with a flag, only
    ' the audio files of that language.
    <Fact>
    Sub F2_FavoritBaruBenderaDanTagMenyaringLagu()
        KlikAtas(TombolAtas.Bendera)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Malaysia")))
        Thread.Sleep(5000)
        Assert.True(AdaNama("Malaysia"))
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("Malaysia")))
        Assert.Equal(SemuaLagu, DaftarLagu())

        KlikAtas(TombolAtas.Favorit)
        SolleRexJalan.TungguSama({"Kimchi Cinta", "Bintang Korea", "Love Song", "Western Star"}, AddressOf DaftarLagu)
        KlikAtas(TombolAtas.Baru)
        SolleRexJalan.TungguSama({"Love Song", "Western Star"}, AddressOf DaftarLagu)
        KlikAtas(TombolAtas.Baru)
        SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)

        PilihMenu(TombolAtas.Bendera, "Korea")
        SolleRexJalan.TungguSama({"Kimchi Cinta", "Bintang Korea"}, AddressOf DaftarLagu)
        PilihMenu(TombolAtas.Tag, "Audio File")
        SolleRexJalan.TungguSama({}, AddressOf DaftarLagu)
        PilihMenu(TombolAtas.Bendera, "ALL")
        SolleRexJalan.TungguSama({"Lagu Audio", "Penyanyi Audio"}, AddressOf DaftarLagu)
        PilihMenu(TombolAtas.Tag, "Dangdut")
        SolleRexJalan.TungguSama({"Dangdut Lama", "Ratu Koplo"}, AddressOf DaftarLagu)
        PilihMenu(TombolAtas.Tag, "ALL")
        SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)
    End Sub
End Class

' The song screen's parts the tests above reach.
Friend Module LayarLagu
    ' The top bar's buttons, left to right; the flag and the tag are named by their choice.
    Enum TombolAtas
        Menu
        Favorit
        Baru
        Bendera
        Tag
        Bantuan
    End Enum

    Function DaftarLagu() As String()
        Return Isi(AddressOf PanelLagu)
    End Function

    Function StripGulir(pohon As List(Of Jendela)) As Jendela
        Return pohon.First(Function(j) j.Nama = "FormScroll")
    End Function

    Sub KlikAtas(tombol As TombolAtas)
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim bar As Jendela = pohon.First(Function(j) j.Nama = "FAVORITE").Induk.Induk.Induk
        Klik(pohon, pohon.Where(Function(j) j.Induk Is bar).OrderBy(Function(j) j.Kotak.X).ElementAt(tombol))
    End Sub

    ' A choice of the flag or tag menu (FmFlag), which lies on top, by the real pointer.
    Sub PilihMenu(tombol As TombolAtas, pilihan As String)
        Dim ciri As String = If(tombol = TombolAtas.Bendera, "Malaysia", "Batak")
        KlikAtas(tombol)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama(ciri)))
        TekanNama(pilihan, ciri)
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama(ciri)))
    End Sub

    ' The PLAYLIST label's menu, opened under the label by a tap on it, then its item i (0 Played
    ' List, 1 Save/Load Playlist, 2 Add from File Explorer) by the real pointer.
    Sub MenuPlayList(i As Integer)
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim label As Jendela = pohon.First(Function(j) j.Nama IsNot Nothing AndAlso j.Nama.StartsWith("⁞ PLAYLIST"))
        Klik(pohon, label)
        Dim menu As Jendela = Nothing
        Assert.True(SolleRexJalan.Tunggu(Function()
                                             menu = BacaLayar().FirstOrDefault(Function(j) j.Induk Is Nothing AndAlso j.Kotak.Location = New Point(label.Kotak.X, label.Kotak.Bottom) AndAlso Terlihat(j))
                                             Return menu IsNot Nothing
                                         End Function))
        TekanDi(menu.Kotak.X + menu.Kotak.Width \ 2, menu.Kotak.Y + menu.Kotak.Height * (2 * i + 1) \ 6)
    End Sub

    ' Presses tombol of the window holding dalam while that is open (again if the first press only
    ' brought it to the front).
    Sub Tutup(tombol As String, dalam As String)
        For i As Integer = 1 To 3
            If Not AdaNama(dalam) Then Return
            TekanNama(tombol, dalam)
            SolleRexJalan.Tunggu(Function() Not AdaNama(dalam), 2)
        Next
    End Sub

    ' A preview player (muted) of the program in sr's folder runs.
    Function PratinjauJalan(sr As SolleRexJalan) As Boolean
        For Each d As String In Directory.GetDirectories("/proc")
            Try
                Dim a As String() = File.ReadAllText(Path.Combine(d, "cmdline")).Split(ChrW(0))
                Dim ao As Integer = Array.IndexOf(a, "-ao")
                If a(0) = "mplayer" AndAlso ao > 0 AndAlso a(ao + 1) = "null" AndAlso a.Any(Function(x) x.StartsWith(sr.Folder)) Then Return True
            Catch
            End Try
        Next
        Return False
    End Function
End Module
