Imports System.IO
Imports System.Text
Imports Xunit

' A program with a song table of its own: a repeated path (kopi), a row whose file is missing
' (hilang), two Mandarin songs by one artist, two rows for FormSeleksi, one tag. Paths are relative
' to the run folder, whose name is not known yet when the files are given; files other than the
' three songs are placeholders. The songs last 1000 s, so a song file is over 1 MiB and scrambling
' reorders its first MiB.
Public Class DatabaseJalan
    Inherits SolleRexJalan

    Public Shared ReadOnly Kepala As String = String.Join(vbTab, {"Judul", "Penyanyi", "Bahasa", "Kategori", "Path", "TglUpdate", "FavCount", "Sumber", "Channel", "Gain", "EQ", "AudioTrack", "PakaiAudioTrack", "Reserve1", "Reserve2", "Icon"})
    Public Shared ReadOnly Mandarin As String() = {BarisLagu("Yue Liang Dai Biao Wo De Xin", "Teresa Teng", "MANDARIN", "yueliang", 6), BarisLagu("Tian Mi Mi", "Teresa Teng", "MANDARIN", "tianmimi", 7)}
    Public Shared ReadOnly Seleksi As String() = {BarisLagu("Seleksi Satu", "Penyanyi A", "INDONESIA", "seleksi1", 8), BarisLagu("Seleksi Dua", "Penyanyi B", "INDONESIA", "seleksi2", 9)}

    Shared Function BarisLagu(judul As String, penyanyi As String, bahasa As String, nama As String, hari As Integer) As String
        Return String.Join(vbTab, {judul, penyanyi, bahasa, "POP", "JaldaLia/songs/" & nama & ".mp4", "2024-01-0" & hari & " 10:00:00", "0000", "", "-1", "100", "", "", "0", "0", "0", ""})
    End Function

    Private Shared Function Berkas() As Dictionary(Of String, String)
        Dim tabel As String() = {Kepala, BarisLagu("Bengawan Solo", "Gesang", "INDONESIA", "bengawan", 1), BarisLagu("Kopi Dangdut", "Fahmi Shahab", "INDONESIA", "kopi", 2),
            BarisLagu("Kopi Dangdut", "Fahmi Shahab", "INDONESIA", "kopi", 3), BarisLagu("Rayuan Pulau Kelapa", "Ismail Marzuki", "INDONESIA", "rayuan", 4),
            BarisLagu("Lagu Hilang", "Tanpa Nama", "INDONESIA", "hilang", 5), Mandarin(0), Mandarin(1), Seleksi(0), Seleksi(1)}
        Dim b As New Dictionary(Of String, String) From {{Path.Combine("data", "JaldaLia10.db"), String.Join(vbLf, tabel)}, {Path.Combine("data", "tag.dt"), "Tag" & vbTab & "Key" & vbTab & "Filter" & vbLf & "ALL" & vbTab & "ALL" & vbTab & "ALL"}}
        For Each n As String In {"yueliang", "tianmimi", "seleksi1", "seleksi2"}
            b(Path.Combine("songs", n & ".mp4")) = n
        Next
        Return b
    End Function

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}}, Berkas(), detikLagu:=1000, laguPertama:=False)
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class KoleksiDatabase
    Implements ICollectionFixture(Of DatabaseJalan)
End Class

' The database manager (FmDatabase, admin menu DATABASE) and the forms it opens. It stays open from
' test to test; each test saves the song table it changed, so the file stays the table in memory.
<Collection("Database")>
Public Class DatabaseTests
    Private ReadOnly SR As DatabaseJalan

    Sub New(jalan As DatabaseJalan)
        SR = jalan
        BukaDatabase()
    End Sub

    Private Function Tabel() As String()
        Return Baris(SR.Data("JaldaLia10.db"))
    End Function

    Private Shared Function Jumlah(n As Integer) As Func(Of Boolean)
        Return Function() AdaNama(n & " / " & n & " lagu")
    End Function

    ' The scan saves the table it leaves.
    <Fact>
    Sub I1_RemoveMissingFileMembuangBarisTanpaBerkas()
        Dim harapan As String() = Tabel().Where(Function(b, i) i = 0 OrElse File.Exists(Path.Combine(SR.Folder, Split(b, vbTab)(4)))).ToArray()
        TekanNama("REMOVE MISSING FILE")
        Assert.True(SolleRexJalan.Tunggu(Jumlah(harapan.Length - 1)))
        SolleRexJalan.TungguSama(harapan, AddressOf Tabel)
    End Sub

    ' CronDorreza20 keeps the first row of each path; its .crn becomes the saved table.
    <Fact>
    Sub I2_RemoveDuplicateLewatCronDorreza20()
        Dim jalur As New HashSet(Of String)
        Dim harapan As String() = Tabel().Where(Function(b, i) i = 0 OrElse jalur.Add(Split(b, vbTab)(4))).ToArray()
        TekanNama("REMOVE DUPLICATE")
        Assert.True(SolleRexJalan.Tunggu(Jumlah(harapan.Length - 1), 60))
        Assert.Equal(harapan, Tabel())
        Assert.EndsWith("?OK", File.ReadAllText(Path.Combine(SR.Folder, "JaldaLia", "tools", "resp", "cron.rsp")))
    End Sub

    ' PROSES with no action changes nothing; then both rows get flag JEPANG, title and artist swap,
    ' and the first row is deleted.
    <Fact>
    Sub I3_FormSeleksiMengubahBarisTerpilih()
        Dim awal As String() = Tabel()
        Try
            Saring("seleksi")
            TekanNama("PROSES")
            Simpan()
            Assert.Equal(awal, Tabel())
            Proses(3, "JEPANG")
            Proses(4)
            Saring("seleksi1")
            Proses(10)
            Simpan()
        Finally
            Saring("")
        End Try
        Dim harapan As String() = awal.Where(Function(b) b <> DatabaseJalan.Seleksi(0)).Select(Function(b) If(b = DatabaseJalan.Seleksi(1), DatabaseJalan.BarisLagu("Penyanyi B", "Seleksi Dua", "JEPANG", "seleksi2", 9), b)).ToArray()
        Assert.Equal(harapan, Tabel())
    End Sub

    ' The scrambled file starts with the header and is not scrambled twice; the player gets a
    ' copy equal to the original.
    <Fact>
    Sub I4_ScrambleLaluPemutarMendapatAslinya()
        Dim lagu As String = SR.Lagu("rayuan"), asli As Byte() = File.ReadAllBytes(lagu)
        Dim kepala As Byte() = Encoding.Unicode.GetBytes("JaldaLia" & vbTab)
        Try
            Saring("rayuan")
            TekanNama("SCRAMBLE")
            Assert.True(SolleRexJalan.Tunggu(Function() New FileInfo(lagu).Length = asli.Length + kepala.Length))
            Dim acak As Byte() = File.ReadAllBytes(lagu)
            Assert.Equal(kepala, acak.Take(kepala.Length))
            Assert.True(SolleRexJalan.Tunggu(AddressOf DatabaseDiAtas))
            Saring("rayuan")
            TekanNama("SCRAMBLE")
            Oke("Cari :")
            Assert.Equal(acak, File.ReadAllBytes(lagu))
        Finally
            Saring("")
        End Try

        Dim salinan As String = Path.Combine(Path.GetTempPath(), "JaldaLia_utama.mp4")
        SR.Web("nambah_pl.htm?x=" & Uri.EscapeDataString("JaldaLia/songs/rayuan.mp4"))
        Try
            Assert.True(SolleRexJalan.Tunggu(Function() SR.BarisLog().Any(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" " & salinan & " "))))
            Assert.Equal(asli, File.ReadAllBytes(salinan))
        Finally
            ' Stopped, since the now-playing banner lies over the manager's buttons.
            SR.Web("control.htm?next")
            SolleRexJalan.Tunggu(Function() Not BacaLayar().Any(Function(j) j.Nama IsNot Nothing AndAlso j.Nama.StartsWith("PLAY :")))
            File.Delete(salinan)
        End Try
        ' The play was counted in the table (column 6).
        Simpan()
    End Sub

    ' The Mandarin rows only, each with the word counts of its title and singer.
    <Fact>
    Sub I5_JumlahKataMandarinDitulis()
        TekanNama("JUMLAH KATA MANDARIN")
        TekanNama("START")
        Dim harapan As String() = {DatabaseJalan.Kepala & vbTab & "JlhJudul" & vbTab & "JlhPenyanyi", DatabaseJalan.Mandarin(0) & vbTab & "07" & vbTab & "02", DatabaseJalan.Mandarin(1) & vbTab & "03" & vbTab & "02"}
        SolleRexJalan.TungguSama(harapan, Function() Baris(SR.Data("mnd_jlh_kata.tbl")))
        TekanNama("X", "START")
    End Sub

    ' ADD without a code is refused; a row added is deleted again; the only tag stays.
    <Fact>
    Sub I6_FlagDanTagDitambahDihapus()
        Dim flag As String = SR.Data("flag.dt"), tag As String = SR.Data("tag.dt")
        Dim flagAwal As String() = Baris(flag), tagAwal As String() = Baris(tag)
        TekanNama("FLAG / TAG")
        Try
            Kategori(True, "Filipina", "", "Filipina;Tagalog")
            Oke(LabelFlag)
            Assert.Equal(flagAwal, Baris(flag))
            Kategori(True, "Filipina", "FIL", "Filipina;Tagalog")
            SolleRexJalan.TungguSama(flagAwal.Concat({"Filipina" & vbTab & "FIL" & vbTab & "Filipina;Tagalog"}).ToArray(), Function() Baris(flag))
            HapusTerakhir(True)
            SolleRexJalan.TungguSama(flagAwal, Function() Baris(flag))

            HapusTerakhir(False)
            Oke(LabelFlag)
            Assert.Equal(tagAwal, Baris(tag))
            Kategori(False, "Keroncong", "KRC", "Keroncong")
            SolleRexJalan.TungguSama(tagAwal.Concat({"Keroncong" & vbTab & "KRC" & vbTab & "Keroncong"}).ToArray(), Function() Baris(tag))
            HapusTerakhir(False)
            SolleRexJalan.TungguSama(tagAwal, Function() Baris(tag))
        Finally
            TekanNama("CLOSE", LabelFlag)
        End Try
    End Sub

    ' Sync lists the song table's artists once each; TAMBAH BARU without fields is refused; a new
    ' artist, a cell set and a row deleted reach the file on SAVE.
    <Fact>
    Sub I7_ArtistListSinkronTambahUbahHapus()
        Dim daftar As String = SR.Data("daftar_artist.dt"), nama As New HashSet(Of String)
        Dim artis As String()() = Tabel().Skip(1).Select(Function(b) Split(b, vbTab)).Where(Function(k) nama.Add(k(1))).Select(Function(k) {k(1), k(1), k(2), "M"}).ToArray()
        Dim kepala As String = "ID" & vbTab & "NamaAsli" & vbTab & "Negara" & vbTab & "Sex"
        TekanNama("ARTIST LIST")
        Try
            TekanNama("SINKRONKAN NAMA ARTIS")
            SolleRexJalan.TungguSama({kepala}.Concat(artis.Select(Function(a) String.Join(vbTab, a))).ToArray(), Function() Baris(daftar))
            TekanNama("TAMBAH BARU")
            Oke("Inisial/ID")
            IsiKanan("Inisial/ID", "Via Vallen")
            IsiKanan("Nama/Alias", "Via")
            TekanNama("TAMBAH BARU")
            ' The new artist is row 0: Negara of row 1 is set, row 2 is deleted.
            SelArtis(1, True)
            IsiKanan("SET SELECTION", "MALAYSIA")
            TekanNama("SET SELECTION")
            SelArtis(2, False)
            TekanNama("HAPUS BARIS TERPILIH")
            TekanNama("SAVE", "SINKRONKAN NAMA ARTIS")
            artis(0)(2) = "MALAYSIA"
            Dim harapan As String() = {kepala, "Via Vallen" & vbTab & "Via" & vbTab & "ALL" & vbTab & "M"}.Concat(artis.Where(Function(a, i) i <> 1).Select(Function(a) String.Join(vbTab, a))).ToArray()
            SolleRexJalan.TungguSama(harapan, Function() Baris(daftar))
        Finally
            TekanNama("CLOSE", "SINKRONKAN NAMA ARTIS")
        End Try
    End Sub

    Private Const LabelFlag As String = "Flag's [Bendera/Bahasa/Negara]"

    ' Fills VIEW, KODE and Referensi (boxes under their labels) on the flag (left) or tag side, then ADD.
    Private Shared Sub Kategori(kiri As Boolean, view As String, kode As String, referensi As String)
        For Each isi As String() In {({"Tampilan pada Menu", view}), ({"KODE (Pastikan ada kode ALL di daftar menu)", kode}), ({"Referensi filter (gunakan ; sebagai pemisah)", referensi})}
            Dim label As Rectangle = Cari(isi(0)).First(Function(j) (j.Kotak.X < 640) = kiri).Kotak
            TekanDi(label.X + 30, label.Bottom + 15)
            Tombol("ctrl+a", "BackSpace")
            KetikTeks(isi(1))
        Next
        Dim add As Rectangle = Cari("ADD").First(Function(j) (j.Kotak.X < 640) = kiri).Kotak
        TekanDi(add.X + add.Width \ 2, add.Y + add.Height \ 2)
    End Sub

    ' Presses the first row of the flag (left) or tag grid, goes down to the last row, DELETE.
    ' The grids lie side by side under the flag label; a header, then rows of 28 px.
    Private Shared Sub HapusTerakhir(kiri As Boolean)
        Dim label As Rectangle = Cari(LabelFlag).First().Kotak
        TekanDi(If(kiri, 60, 700), label.Bottom + 51)
        Tombol(String.Join(" ", Enumerable.Repeat("Down", 10)))
        Dim del As Rectangle = Cari("DELETE").First(Function(j) (j.Kotak.X < 640) = kiri).Kotak
        TekanDi(del.X + del.Width \ 2, del.Y + del.Height \ 2)
    End Sub

    ' A cell of the artist grid (ID or Negara column): the grid starts at (20, the CLOSE button's
    ' top) and ends 10 px left of it; a 22 px header, rows of 22 px; Negara is 140 px wide with 40
    ' px of Sex and 20 px of slack on its right.
    Private Shared Sub SelArtis(baris As Integer, negara As Boolean)
        Dim tutup As Rectangle = Cari("CLOSE", "SINKRONKAN NAMA ARTIS").First().Kotak
        TekanDi(If(negara, tutup.X - 139, 120), tutup.Y + 34 + 22 * baris)
    End Sub

    ' The text box right of a label or button.
    Private Shared Sub IsiKanan(nama As String, teks As String)
        Dim label As Rectangle = Cari(nama).First().Kotak
        TekanDi(label.Right + 60, label.Y + label.Height \ 2)
        Tombol("ctrl+a", "BackSpace")
        KetikTeks(teks)
    End Sub
End Class

' The database manager's controls by their place: the filter box right of "Cari :", the PROSES list
' and value box left of PROSES.
Friend Module Basisdata
    Function Baris(berkas As String) As String()
        Return If(File.Exists(berkas), File.ReadAllText(berkas).Split(ControlChars.Lf), New String() {})
    End Function

    ' Presses OK of a message box, then a harmless window of the form below it (a label), since the
    ' first press after a box may only activate that form.
    Sub Oke(Optional lalu As String = Nothing)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("OK")))
        TekanNama("OK")
        SolleRexJalan.Tunggu(Function() Not AdaNama("OK"))
        If lalu IsNot Nothing Then TekanNama(lalu)
    End Sub

    Sub BukaDatabase()
        If Not AdaNama("REMOVE DUPLICATE") Then
            BukaMenuAdmin()
            TekanNama("DATABASE")
        End If
        Assert.True(SolleRexJalan.Tunggu(AddressOf DatabaseDiAtas))
    End Sub

    ' True when no window lies over the manager (the forms it opens cover it).
    Function DatabaseDiAtas() As Boolean
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim db As Jendela = pohon.First(Function(j) j.Induk Is Nothing AndAlso j.Nama = "Database")
        Return pohon.First(Function(j) j.Induk Is Nothing AndAlso j.Kotak.IntersectsWith(db.Kotak) AndAlso Terlihat(j)) Is db
    End Function

    ' SAVE again while no box shows: after the player starts, the first press may only activate the form.
    Sub Simpan()
        For i As Integer = 1 To 3
            TekanNama("SAVE", "REMOVE DUPLICATE")
            If SolleRexJalan.Tunggu(Function() AdaNama("OK"), 3) Then Exit For
        Next
        Oke("Cari :")
    End Sub

    ' Shows the rows whose title, artist or path holds teks and selects them all (Ctrl+A in the grid,
    ' pressed below its rows).
    Sub Saring(teks As String)
        Dim label As Rectangle = Cari("Cari :").First().Kotak
        TekanDi(label.Right + 20, label.Y + label.Height \ 2)
        Tombol("ctrl+a", "BackSpace")
        KetikTeks(teks)
        TekanDi(640, 700)
        Tombol("ctrl+a")
    End Sub

    ' Runs action i of the list (3 SET FLAG, 4 SWITCH TITLE ARTIST, 10 DELETE) on the selected rows
    ' with the value given; the list takes keys once the form has them (a press into the value box).
    Sub Proses(i As Integer, Optional nilai As String = "")
        Dim proses As Rectangle = Cari("PROSES").First().Kotak
        Dim y As Integer = proses.Y + proses.Height \ 2
        TekanDi(proses.X - 30, y)
        Tombol("ctrl+a", "BackSpace")
        KetikTeks(nilai)
        TekanDi(proses.X - 300, y)
        Tombol({"Home"}.Concat(Enumerable.Repeat("Down", i)).Concat({"Return"}).ToArray())
        TekanDi(640, 700)
        Tombol("ctrl+a")
        TekanNama("PROSES")
        ' FormSeleksi covers the manager while it works, then closes.
        SolleRexJalan.Tunggu(Function() AdaNama("CANCEL"), 1)
        Assert.True(SolleRexJalan.Tunggu(AddressOf DatabaseDiAtas))
    End Sub
End Module
