Imports System.Text.RegularExpressions
Imports Xunit

<CollectionDefinition("Klasik")>
Public Class KoleksiKlasik
    Implements ICollectionFixture(Of KlasikJalan)
End Class

' A SolleRex with the Oke86 classic mode switched on (JaldaLia\Oke86ClassicMode.txt holding "1",
' read at start) and twelve songs "Lagu 0" to "Lagu 11" (paths relative to the run folder, Lagu 3
' and Lagu 6 by Gesang), one of them playing for ten minutes so that songs queued later stay in the
' playlist; the artist list holds two Indonesian artists and one English. It runs in the Indonesian
' culture, whose decimals have a comma.
Public Class KlasikJalan
    Inherits SolleRexJalan

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}},
                   New Dictionary(Of String, String) From {{"Oke86ClassicMode.txt", "1"},
                       {IO.Path.Combine("data", "JaldaLia10.db"), Regex.Replace(TabelLagu(Enumerable.Range(0, 12).Select(Function(i) LaguKlasik(i)).ToArray()), "^(Lagu [36])\tPenyanyi", "$1" & vbTab & "Gesang", RegexOptions.Multiline)},
                       {IO.Path.Combine("data", "daftar_artist.dt"), String.Join(Environment.NewLine, {"ID|NamaAsli|Negara|Sex",
                           "Gesang|Gesang Martohartono|Indonesia|L", "Fahmi Shahab|Fahmi Shahab|Indonesia|L", "Adele|Adele Adkins|Inggris|P"}).Replace("|", vbTab)}},
                   laguPertama:=False, lingkungan:=New Dictionary(Of String, String) From {{"LC_ALL", "id_ID.UTF-8"}})
        Try
            Web("nambah_pl.htm?x=" & Uri.EscapeDataString(LaguKlasik(1)))
            If Not Tunggu(Function() BarisLog().Any(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" " & LaguKlasik(1) & " "))) Then Throw New TimeoutException("player")
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Shared Function LaguKlasik(i As Integer) As String
        Return "JaldaLia/songs/" & {"bengawan", "kopi", "rayuan"}(i Mod 3) & ".mp4"
    End Function
End Class

' Oke86 classic mode (J1-J5): its screens follow the keys the program receives while it is up.
<Collection("Klasik")>
Public Class KlasikTests
    Private ReadOnly SR As KlasikJalan

    Sub New(jalan As KlasikJalan)
        SR = jalan
    End Sub

    ' Closing the admin menu brings up the mode's home screen (J1). The screens a test before left
    ' open close first: the song list, then the menus behind it (BackSpace).
    Private Shared Sub KlasikNaik()
        If Not AdaNama("FmOkeHome") Then
            BukaMenuAdmin()
            TekanNama("X", "DATABASE")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("FmOkeHome") AndAlso AdaNama("FmOke86ClassicMode")))
        End If
        TutupLv1()
        For i As Integer = 1 To 2
            If AdaNama("FmOkeNegara") Then Tombol("BackSpace")
        Next
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("FmOkeNegara")))
    End Sub

    ' The song list closes with a click on its back button (BtnBack) at the top-left corner, sent to
    ' the button's window: while a song plays the running text (FormRT) lies over that corner.
    Private Shared Sub TutupLv1()
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim lv1 As Jendela = pohon.FirstOrDefault(Function(j) j.Nama = "FmOke86Lv1" AndAlso Terlihat(j))
        If lv1 Is Nothing Then Return
        Dim sudut As New Point(lv1.Kotak.X + 20, lv1.Kotak.Y + 20)
        ' The innermost window there, the button's client window, takes the mouse.
        Dim tombol As Jendela = pohon.Last(Function(j) lv1.Memuat(j) AndAlso j.Kotak.Contains(sudut))
        Keluaran("xdotool", "mousemove --window " & tombol.Id & " 10 10 click --window " & tombol.Id & " 1")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("FmOke86Lv1")))
    End Sub

    Private Shared Sub TombolLalu(kunci As String, nama As String, Optional dalam As String = Nothing)
        Tombol(kunci)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama(nama, dalam)), nama)
    End Sub

    ' 2 (TITLE), 1 (Indonesia), 2 2 (the index of L) give the titles starting with L, ten a page
    ' (Lagu 0, 1, 10, 11, 2 ... 7, then 8, 9); Page Down turns the page, once only; 2 queues the
    ' page's second song. A key that is no menu (7) leaves the home screen.
    <Fact>
    Sub J1_J2_J4_J5_TombolAngkaMemilihMenuBahasaHalamanLaluMengantre()
        KlasikNaik()
        Tombol("7")
        Assert.False(AdaNama("FmOkeNegara"))
        TombolLalu("2", "TITLE", "FmOkeNegara")
        TombolLalu("1", "TITLE → INDONESIA", "FmOkeIndeks")
        Tombol("2")
        TombolLalu("2", "PAGE" & vbLf & "1/2", "FmOke86Lv1")
        Assert.True(AdaNama("TITLE → INDONESIA → L...", "FmOke86Lv1"))
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Lagu 7", "FmOke86Lv1")))
        TombolLalu("Next", "PAGE" & vbLf & "2/2", "FmOke86Lv1")
        Tombol("Next")
        Assert.True(AdaNama("PAGE" & vbLf & "2/2", "FmOke86Lv1"))
        Assert.True(AdaNama("Lagu 9", "FmOke86Lv1"))
        Tombol("2")
        SolleRexJalan.TungguSama({"Lagu 9<td>Penyanyi<td>" & KlasikJalan.LaguKlasik(9)}, AddressOf SR.PlayList)
    End Sub

    ' 1 (ARTIST), 1 (Indonesia) list the Indonesian artists of daftar_artist.dt, "ID/NamaAsli" where
    ' the two differ; 1 9 picks an empty slot and opens nothing, 1 2 the second slot: Gesang's songs.
    ' BackSpace then closes the artist list, and again the language menu.
    <Fact>
    Sub J3_PilihArtisDariDaftarMembukaLaguLagunya()
        KlasikNaik()
        TombolLalu("1", "ARTIST", "FmOkeNegara")
        TombolLalu("1", "Fahmi Shahab", "FmOkeNamaArtis")
        Assert.True(AdaNama("Gesang/Gesang Martohartono", "FmOkeNamaArtis"))
        Assert.False(AdaNama("Adele/Adele Adkins", "FmOkeNamaArtis"))
        Tombol("1", "9")
        Assert.False(SolleRexJalan.Tunggu(Function() AdaNama("FmOke86Lv1"), 2))
        Tombol("1")
        TombolLalu("2", "ARTIST → INDONESIA → Gesang/Gesang Martohartono", "FmOke86Lv1")
        SolleRexJalan.TungguSama({"Lagu 3", "Lagu 6"}, Function() Isi(Function(pohon) pohon.First(Function(j) j.Nama = "FmOke86Lv1")).Where(Function(n) n.StartsWith("Lagu ")).ToArray())
        TutupLv1()
        Tombol("BackSpace")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("FmOkeNamaArtis") AndAlso AdaNama("ARTIST", "FmOkeNegara")))
        Tombol("BackSpace")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("FmOkeNegara")))
    End Sub

    ' F2 (pitch down; Mono/X11 gives the media keys no key code) reaches the player, with its speed
    ' written as the player reads it, and the short-cut window shows the new pitch (G6).
    <Fact>
    Sub J1_G6_TombolPemutarSampaiKePemutarDanPesannyaTampil()
        KlasikNaik()
        Dim n As Integer = SR.BarisLog().Length
        Tombol("F2")
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("[TRANSPOSE : -1]", "FmShortCut")))
        Assert.True(SolleRexJalan.Tunggu(Function() SR.BarisLog().Skip(n).Any(Function(b) b.StartsWith("SLAVE pausing_keep_force set_property speed 0.9438743126816"))))
    End Sub
End Class
