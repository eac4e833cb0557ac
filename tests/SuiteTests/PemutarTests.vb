Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Xunit

<CollectionDefinition("Pemutar")>
Public Class KoleksiPemutar
    Implements ICollectionFixture(Of PemutarJalan)
End Class

' A SolleRex with songs of 3 seconds, nothing queued, the first idle break on after a few seconds
' (rows 13 and 14) with its video tools\resources\iklan1.mp4, and the sites reached through
' http_proxy (SitusLewatProxy, whose certificate it trusts), in the Indonesian culture (a comma
' before decimals). A remote asks for the song list and queues a song from before the start until
' the song screen is up.
Public Class PemutarJalan
    Inherits SolleRexJalan

    Public Const DetikIdle As Integer = 8
    Private Shared Awal As PermintaanAwal
    Public ReadOnly HasilAwal As String()

    ' The shared constructor runs before the instance one, so the remote starts before the program.
    Shared Sub New()
        Awal = New PermintaanAwal()
    End Sub

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "ON"}, {14, CStr(DetikIdle)}, {15, "OFF"}}, detikLagu:=3, laguPertama:=False,
                   lingkungan:=New Dictionary(Of String, String) From {{"http_proxy", SitusLewatProxy.Alamat}, {"LC_ALL", "id_ID.UTF-8"}, {"XDG_CONFIG_HOME", SitusLewatProxy.Konfigurasi}})
        HasilAwal = Awal.Berhenti()
        Dim resources As String = Path.Combine(Folder, "JaldaLia", "tools", "resources")
        File.Copy(Path.Combine(resources, "intro.mp4"), Path.Combine(resources, "iklan1.mp4"))
    End Sub
End Class

' A remote's requests for /daftar_lagu.htm and /nambah_pl.htm (of a path not in the table), again
' and again, each taken as "ok" (answered), "tolak" (no server yet) or "putus" (the server ended
' the connection without an answer).
Friend Class PermintaanAwal
    Private ReadOnly Hasil As New List(Of String)
    Private Selesai As Boolean
    Private ReadOnly Utas As Thread

    Sub New()
        Utas = New Thread(Sub()
                              While Not Selesai
                                  For Each jalan As String In {"daftar_lagu.htm?kopi", "nambah_pl.htm?x=tidak_ada"}
                                      Dim r As HttpWebRequest = CType(WebRequest.Create(SolleRexJalan.Alamat & jalan), HttpWebRequest)
                                      r.Proxy = Nothing
                                      r.Timeout = 5000
                                      Try
                                          r.GetResponse().Close()
                                          Hasil.Add("ok")
                                      Catch e As WebException
                                          Hasil.Add(If(e.Status = WebExceptionStatus.ConnectFailure, "tolak", "putus"))
                                      End Try
                                  Next
                                  Thread.Sleep(20)
                              End While
                          End Sub) With {.IsBackground = True}
        Utas.Start()
    End Sub

    Function Berhenti() As String()
        Selesai = True
        Utas.Join()
        Return Hasil.ToArray()
    End Function
End Class

' The player's count of songs without a licence (E5), the idle break (G8), the web server's
' requests during the start and the remotes' YouTube search (O8).
<Collection("Pemutar")>
Public Class PemutarTests
    Private ReadOnly SR As PemutarJalan

    Sub New(jalan As PemutarJalan)
        SR = jalan
    End Sub

    ' Three songs play (two players each); then the fourth stays in the playlist and the
    ' registration notice comes back, saying that only a few songs play without a licence. Every
    ' player gets its aspect ratio with a dot, as it reads it.
    <Fact>
    Sub E5_TanpaLisensiLaguKeempatDitahanDanPemberitahuanTampil()
        SR.PlayListBaru("bengawan", "kopi", "rayuan", "bengawan")
        Assert.True(SolleRexJalan.Tunggu(Function() BacaLayar().Any(Function(j) j.Nama IsNot Nothing AndAlso j.Nama.Contains("Versi tanpa lisensi")), 90))
        Assert.True(AdaNama("REGISTRASI"))
        Thread.Sleep(3000)
        Assert.Equal(6, SR.BarisLog().Count(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains("/songs/")))
        Assert.All(SR.BarisLog().Where(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" -aspect ")), Sub(b) Assert.Matches(" -aspect \d+(\.\d+)? ", b))
        Assert.Equal({"Bengawan Solo"}, SR.JudulPlayList())
        TekanNama("OK", "REGISTRASI")
    End Sub

    ' Nothing playing for row 14's seconds opens the break over the screen, its video looping in it
    ' (the player's -wid is the break's window); a click closes it.
    <Fact>
    Sub G8_IklanSaatMenganggurDitutupDenganKlik()
        Dim iklan As String = Path.Combine(SR.Folder, "JaldaLia", "tools", "resources", "iklan1.mp4")
        Dim args As String = Nothing
        Assert.True(SolleRexJalan.Tunggu(Function()
                                             args = SR.BarisLog().LastOrDefault(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" " & iklan & " -af "))
                                             Return args IsNot Nothing
                                         End Function, 3 * PemutarJalan.DetikIdle + 30))
        Assert.Contains(" -loop 0", args)
        Dim jendela As New Jendela With {.Id = "0x" & CLng(Regex.Match(args, " -wid (\d+) ").Groups(1).Value).ToString("x")}
        Assert.True(Terlihat(jendela))
        Dim kotak As Rectangle = BacaLayar().First(Function(j) j.Id = jendela.Id).Puncak.Kotak
        TekanDi(kotak.X + 20, kotak.Bottom - 20)
        Assert.True(SolleRexJalan.Tunggu(Function() Not Terlihat(jendela), 10))
    End Sub

    ' The web server starts seconds before the song tables are loaded: the requests in between end
    ' only their own connection, and the program goes on.
    <Fact>
    Sub Server_PermintaanSebelumTabelLaguTermuatTakMengakhiriProgram()
        Assert.Contains("putus", SR.HasilAwal)
        Assert.False(SR.Program.HasExited)
        Assert.Equal("ok", SR.Web("nambah_pl.htm?x=tidak_ada"))
    End Sub

    ' /cariyt.htm?<keyword> asks the search API for the keyword and answers with its reply.
    <Fact>
    Sub O8_CariYTMenjawabDenganBalasanApi()
        Dim balasan As String = "abcDEF12345<td>Kopi Dangdut<td>245<tr>"
        Using situs As New SitusLewatProxy("api.example", New Dictionary(Of String, String) From {{"cari_yt.php", balasan}})
            Assert.Equal(balasan, SR.Web("cariyt.htm?kopi"))
            ' Python writes the request line once it answers.
            Assert.True(SolleRexJalan.Tunggu(Function()
                                                 SyncLock situs.Permintaan
                                                     Return situs.Permintaan.Any(Function(p) Regex.IsMatch(p, """GET http://api\.example/cari_yt\.php\?.*&key=kopi HTTP/"))
                                                 End SyncLock
                                             End Function, 5))
        End Using
    End Sub
End Class

' G9: the shutdown ends the program, so it has one of its own.
Public Class ShutdownTests
    ' /control.htm?shut_down counts 10 seconds down on screen, then asks for "shutdown -s -t 00"
    ' and ends the program.
    <Fact>
    Sub G9_ShutDownSetelahHitungMundur()
        Using sr As SolleRexJalan = SolleRexJalan.Baru(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}}, laguPertama:=False)
            Assert.Equal("OK", sr.Web("control.htm?shut_down"))
            Assert.True(SolleRexJalan.Tunggu(Function() Cari("FmShutDown").Count > 0 AndAlso BacaLayar().Any(Function(j) j.Nama IsNot Nothing AndAlso j.Nama.StartsWith("Komputer akan dishutdown : "))))
            Assert.False(File.Exists(sr.LogShutdown))
            Assert.True(sr.Program.WaitForExit(20000))
            Assert.Equal({"-s -t 00"}, File.ReadAllLines(sr.LogShutdown))
        End Using
    End Sub
End Class
