Imports Xunit

<CollectionDefinition("Klasik")>
Public Class KoleksiKlasik
    Implements ICollectionFixture(Of KlasikJalan)
End Class

' A SolleRex with the Oke86 classic mode switched on (JaldaLia\Oke86ClassicMode.txt holding "1",
' read at start) and twelve songs "Lagu 0" to "Lagu 11" (paths relative to the run folder), one of
' them playing for ten minutes so that songs queued later stay in the playlist.
Public Class KlasikJalan
    Inherits SolleRexJalan

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}},
                   New Dictionary(Of String, String) From {{"Oke86ClassicMode.txt", "1"},
                       {IO.Path.Combine("data", "JaldaLia10.db"), TabelLagu(Enumerable.Range(0, 12).Select(Function(i) LaguKlasik(i)).ToArray())}},
                   laguPertama:=False)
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

    ' Closing the admin menu brings up the mode's home screen (J1).
    Private Shared Sub KlasikNaik()
        If AdaNama("FmOkeHome") Then Return
        BukaMenuAdmin()
        TekanNama("X", "DATABASE")
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("FmOkeHome") AndAlso AdaNama("FmOke86ClassicMode")))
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

    ' F2 (pitch down; Mono/X11 gives the media keys no key code) reaches the player, and the
    ' short-cut window shows the new pitch (G6).
    <Fact>
    Sub J1_G6_TombolPemutarSampaiKePemutarDanPesannyaTampil()
        KlasikNaik()
        Dim n As Integer = SR.BarisLog().Length
        Tombol("F2")
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("[TRANSPOSE : -1]", "FmShortCut")))
        Assert.True(SolleRexJalan.Tunggu(Function() SR.BarisLog().Skip(n).Any(Function(b) b.StartsWith("SLAVE pausing_keep_force set_property speed 0.9438743126816"))))
    End Sub
End Class
