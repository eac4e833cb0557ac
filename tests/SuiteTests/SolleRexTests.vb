Imports System.IO
Imports Xunit

' SolleRex's jobs through the running program: the song screen (E1, F1, F4, F5) by clicks on its
' windows, the player (G1, G2) by what the player stand-in is given, the web server (O1-O7).
<Collection("SolleRex")>
Public Class SolleRexTests
    Private ReadOnly SR As SolleRexJalan

    ' Newest first, each song its title over its singer.
    Private Shared ReadOnly SemuaLagu As String() = {"Rayuan Pulau Kelapa", "Ismail Marzuki", "Kopi Dangdut", "Fahmi Shahab", "Bengawan Solo", "Gesang"}

    Sub New(jalan As SolleRexJalan)
        SR = jalan
    End Sub

    Private Shared Function DaftarLagu() As String()
        Return Isi(AddressOf PanelLagu)
    End Function

    ' Back to an empty search in SMART mode.
    Private Shared Sub CariDariAwal()
        KlikNama("CLR", AddressOf PanelCari)
        KlikNama("SMART")
        SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)
    End Sub

    <Fact>
    Sub E1_LayarLaguMemuatLaguContoh()
        SolleRexJalan.TungguSama(SemuaLagu, AddressOf DaftarLagu)
        Dim nama As String() = BacaLayar().Select(Function(j) j.Nama).ToArray()
        For Each n As String In {"SMART", "TITLE", "ARTIST", "↓", "↑", "TOP", "DEL", "NEXT", "VOLUME", "PITCH"}
            Assert.Contains(n, nama)
        Next
    End Sub

    <Fact>
    Sub F1_CariJudulLaluPenyanyiDenganKibodLayar()
        Try
            BukaKibod()
            KlikNama("TITLE")
            Ketik("K")
            SolleRexJalan.TungguSama({"Kopi Dangdut", "Fahmi Shahab"}, AddressOf DaftarLagu)
            KlikNama("ARTIST")
            Ketik("←BACK", "G")
            SolleRexJalan.TungguSama({"Bengawan Solo", "Gesang"}, AddressOf DaftarLagu)
        Finally
            CariDariAwal()
        End Try
    End Sub

    ' SMART: titles starting with the text, then titles with a later word starting with it, then
    ' singers (start, then a later word); by stage, not by date.
    <Fact>
    Sub FilterTabelLagu_SmartMencariBertahap()
        Try
            BukaKibod()
            KlikNama("SMART")
            Ketik("K")
            SolleRexJalan.TungguSama({"Kopi Dangdut", "Fahmi Shahab", "Rayuan Pulau Kelapa", "Ismail Marzuki"}, AddressOf DaftarLagu)
            Ketik("←BACK", "S")
            SolleRexJalan.TungguSama({"Bengawan Solo", "Gesang", "Kopi Dangdut", "Fahmi Shahab"}, AddressOf DaftarLagu)
        Finally
            CariDariAwal()
        End Try
    End Sub

    <Fact>
    Sub F4_KlikGandaLaguMenambahkannyaKePlayList()
        SR.PlayListBaru()
        KlikNama("Kopi Dangdut", AddressOf PanelLagu, 2)
        SolleRexJalan.TungguSama({SR.Baris("Kopi Dangdut", "Fahmi Shahab", "kopi")}, AddressOf SR.PlayList)
    End Sub

    ' The chosen row stays chosen as it moves.
    <Fact>
    Sub F5_TombolPlayListMemindahMenghapusMengosongkan()
        SR.PlayListBaru("bengawan", "kopi", "rayuan")
        KlikNama("Kopi Dangdut", AddressOf PanelPlayList)
        KlikNama("↓")
        SolleRexJalan.TungguSama({"Bengawan Solo", "Rayuan Pulau Kelapa", "Kopi Dangdut"}, AddressOf SR.JudulPlayList)
        KlikNama("↑")
        SolleRexJalan.TungguSama({"Bengawan Solo", "Kopi Dangdut", "Rayuan Pulau Kelapa"}, AddressOf SR.JudulPlayList)
        KlikNama("Rayuan Pulau Kelapa", AddressOf PanelPlayList)
        KlikNama("TOP")
        SolleRexJalan.TungguSama({"Rayuan Pulau Kelapa", "Bengawan Solo", "Kopi Dangdut"}, AddressOf SR.JudulPlayList)
        KlikNama("DEL")
        SolleRexJalan.TungguSama({"Bengawan Solo", "Kopi Dangdut"}, AddressOf SR.JudulPlayList)
        KlikNama("CLR", AddressOf PanelTombolPL)
        SolleRexJalan.TungguSama({}, AddressOf SR.JudulPlayList)
    End Sub

    ' ↑ on the first row and ↓ on the last leave the order; DEL then takes the row chosen last.
    <Fact>
    Sub PlayList_BarisPertamaTakNaikBarisTerakhirTakTurun()
        SR.PlayListBaru("bengawan", "kopi", "rayuan")
        KlikNama("Bengawan Solo", AddressOf PanelPlayList)
        KlikNama("↑")
        KlikNama("Rayuan Pulau Kelapa", AddressOf PanelPlayList)
        KlikNama("↓")
        KlikNama("DEL")
        SolleRexJalan.TungguSama({"Bengawan Solo", "Kopi Dangdut"}, AddressOf SR.JudulPlayList)
    End Sub

    ' Row 0 leaves the playlist for two players, video and vocal/minus-one audio, in slave mode
    ' with the song's gain (100) as soft volume limit.
    <Fact>
    Sub G1_LaguBerikutnyaDiputarDenganPathDanOpsinya()
        SR.PlayListBaru("kopi")
        Assert.Equal("OK", SR.Web("control.htm?next"))
        Assert.True(SolleRexJalan.Tunggu(Function() SR.ArgsPemutar("kopi").Length = 2))
        For Each a As String In SR.ArgsPemutar("kopi")
            Assert.Contains(" -slave ", a)
            Assert.Contains(" -softvol-max 100 ", a)
        Next
        Assert.Empty(SR.PlayList())
        Assert.StartsWith("1;", SR.Web("getvar.htm"))
    End Sub

    ' /getvar.htm then shows the song paused, the vocal switched, pitch +1 and volume 40. Under Mono
    ' there is no Core Audio device: the volume is only the program's own, and mute, which only
    ' switches that device, is not tested.
    <Fact>
    Sub G2_O6_KendaliJarakJauhSampaiKePemutar()
        Dim awal As String() = SR.Web("getvar.htm").Split(";"c)
        Dim n As Integer = SR.BarisLog().Length
        Dim perintah As Func(Of String()) = Function() SR.BarisLog().Skip(n).ToArray()
        Try
            For Each k As String In {"pitchplus", "playpause", "vokalonoff", "volume&40"}
                Assert.Equal("OK", SR.Web("control.htm?" & k))
            Next
            SolleRexJalan.Tunggu(Function() perintah().Any(Function(b) b.StartsWith("SLAVE pausing_keep_force set_property balance ")))
            Assert.Contains("SLAVE pausing_keep_force set_property speed 1.0594630943593", perintah())
            Assert.Contains("SLAVE pause", perintah())
            Assert.Contains(perintah(), Function(b) b.StartsWith("SLAVE pausing_keep_force set_property balance "))
            Dim v As String() = SR.Web("getvar.htm").Split(";"c)
            Assert.Equal({"0", If(awal(1) = "1", "0", "1"), "1", "40"}, {v(0), v(1), v(3), v(4)})
        Finally
            For Each k As String In {"pitchnol", "playpause", "vokalonoff", "volume&" & awal(4)}
                SR.Web("control.htm?" & k)
            Next
        End Try
    End Sub

    <Fact>
    Sub O1_PemutarMenjawabPanggilan()
        Assert.Equal("ok", SR.Web("sollerex.htm"))
        Assert.Equal("OK", SR.Web("cek_koneksi.htm"))
        Assert.Equal(Environment.MachineName, SR.Web("nama.htm"))
    End Sub

    ' play;channel;mute;pitch;volume;pct;ts;r90;rm90;token: a song plays, and the playlist's time
    ' stamp moves with each change.
    <Fact>
    Sub O2_GetVarMelaporkanKeadaanPemutar()
        Dim sebelum As String() = SR.Web("getvar.htm").Split(";"c)
        SR.PlayListBaru("rayuan")
        Dim sesudah As String() = SR.Web("getvar.htm").Split(";"c)
        Assert.Equal(10, sesudah.Length)
        Assert.Equal("1", sesudah(0))
        Assert.NotEqual(sebelum(6), sesudah(6))
    End Sub

    <Fact>
    Sub O3_DaftarLaguMencariJudulAtauPenyanyi()
        Assert.Equal(SR.Baris("Kopi Dangdut", "Fahmi Shahab", "kopi"), SR.Web("daftar_lagu.htm?kopi"))
        Assert.Equal(SR.Baris("Rayuan Pulau Kelapa", "Ismail Marzuki", "rayuan"), SR.Web("daftar_lagu.htm?marzuki"))
        Dim tabel As String = File.ReadAllText(Path.Combine(SR.Folder, "JaldaLia", "data", "JaldaLia10.db"))
        Assert.Equal(tabel.Replace(Environment.NewLine, "<tr>").Replace(vbTab, "<td>"), SR.Web("tabel_lagu.htm"))
    End Sub

    ' top;2 gives R B K, kudas;2 (up) R K B, kuteruh;0 (down) K R B, del;1 K B.
    <Fact>
    Sub O4_O7_PlayListDiisiDanDiaturLewatWeb()
        SR.PlayListBaru("bengawan", "kopi", "rayuan")
        Assert.Equal({SR.Baris("Bengawan Solo", "Gesang", "bengawan"), SR.Baris("Kopi Dangdut", "Fahmi Shahab", "kopi"), SR.Baris("Rayuan Pulau Kelapa", "Ismail Marzuki", "rayuan")}, SR.PlayList())
        For Each t As String In {"top;2", "kudas;2", "kuteruh;0", "del;1"}
            Assert.Equal("OK", SR.Web("pl_task.htm?pl=" & t))
        Next
        Assert.Equal({"Kopi Dangdut", "Bengawan Solo"}, SR.JudulPlayList())
        Assert.Equal("OK", SR.Web("pl_task.htm?pl=clear"))
        Assert.Equal("", SR.Web("play_list.htm"))
        ' Remotes adding at once (each on a thread of its own, sending as soon as it is connected, as
        ' the server waits a second for a request) each get their song queued.
        Dim alamat As New Uri(SolleRexJalan.Alamat)
        Dim minta As Byte() = Text.Encoding.ASCII.GetBytes("GET /nambah_pl.htm?x=" & Uri.EscapeDataString(SR.Lagu("kopi")) & " HTTP/1.1" & vbCrLf & vbCrLf)
        Dim remote As Task(Of String)() = Enumerable.Range(0, 32).Select(Function(i) Task.Factory.StartNew(
            Function()
                Using r As New Net.Sockets.TcpClient(alamat.Host, alamat.Port), baca As New StreamReader(r.GetStream())
                    r.GetStream().Write(minta, 0, minta.Length)
                    Return baca.ReadToEnd()
                End Using
            End Function, TaskCreationOptions.LongRunning)).ToArray()
        For Each r As Task(Of String) In remote
            Assert.EndsWith(vbCrLf & "ok", r.Result)
        Next
        Assert.Equal(Enumerable.Repeat(SR.Baris("Kopi Dangdut", "Fahmi Shahab", "kopi"), 32), SR.PlayList())
        SR.PlayListBaru()
    End Sub

    ' Flag 0 appends: a phone's file under "Android Device", a YouTube video as title, duration, id (the path PlayVideo downloads by).
    <Fact>
    Sub O5_AntreanDariPonselDanYouTube()
        SR.PlayListBaru()
        Assert.Equal("OK", SR.Web("add_pl_storage.htm?robot.mp4?" & Uri.EscapeDataString("/storage/emulated/0/robot.mp4") & "?192.0.2.9?0"))
        Assert.Equal("OK", SR.Web("add_pl_yt.htm?Lagu%20YT?abcDEF12345?245?0"))
        Assert.Equal({"robot.mp4<td>Android Device<td>/storage/emulated/0/robot.mp4", "Lagu YT<td>245<td>abcDEF12345"}, SR.PlayList())
    End Sub

    <Fact>
    Sub Server_PermintaanTakDikenal()
        Assert.Equal("<html>la lit</html>", SR.Web("tidak_ada.htm"))
    End Sub
End Class

Public Class ModulTests
    ' A row with fewer fields than the header is dropped on reading, so it is not written back.
    <Fact>
    Sub F2T_T2F_BarisPendekDibuang()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))).FullName
        Dim lengkap As String = TabelLagu("D:\lagu\satu.mp4", "D:\lagu\dua.mp4")
        File.WriteAllText(Path.Combine(folder, "a.db"), lengkap & Environment.NewLine & "pendek" & vbTab & "baris")
        Dim tabel As DataTable = SolleRex.Modul.F2T(Path.Combine(folder, "a.db"), vbTab)
        Assert.Equal(2, tabel.Rows.Count)
        Assert.True(SolleRex.Modul.T2F(Path.Combine(folder, "b.db"), vbTab, tabel))
        Assert.Equal(lengkap, File.ReadAllText(Path.Combine(folder, "b.db")))
    End Sub
End Class

' A phone's song (O5) plays from the copy the program downloads to tools\storage.avf: the next one,
' sent while the download of the one playing still runs, takes its place there. A program of its
' own, as the main one has played as many songs as run without a licence.
Public Class PonselTests
    <Fact>
    Sub O5_LaguPonselBerikutnyaMenggantikanUnduhanYangBerjalan()
        Dim folder As String = "/storage/emulated/0/"
        Using sr As SolleRexJalan = SolleRexJalan.Baru(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}}, laguPertama:=False),
              hp As New Ponsel(New Dictionary(Of String, Byte()) From {{folder & "a.mp4", File.ReadAllBytes(sr.Lagu("bengawan"))}, {folder & "b.mp4", File.ReadAllBytes(sr.Lagu("kopi"))}}, folder & "a.mp4")
            For Each nama As String In {"a.mp4", "b.mp4"}
                Dim n As Integer = sr.BarisLog().Length
                Assert.Equal("OK", sr.Web("add_pl_storage.htm?" & nama & "?" & Uri.EscapeDataString(folder & nama) & "?" & New Uri(SolleRexJalan.Alamat).Host & "?1"))
                Assert.True(SolleRexJalan.Tunggu(Function() sr.BarisLog().Skip(n).Count(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains("storage.avf")) = 2))
            Next
            Dim salinan As String = Path.Combine(sr.Folder, "JaldaLia", "tools", "storage.avf")
            Assert.True(SolleRexJalan.Tunggu(Function() File.ReadAllBytes(salinan).SequenceEqual(File.ReadAllBytes(sr.Lagu("kopi")))))
        End Using
    End Sub
End Class

' A phone the program fetches songs from (port 14611): each file by its path; the one named macet
' stops after its first 300000 bytes and keeps its connection open.
Friend Class Ponsel
    Implements IDisposable

    Private ReadOnly Server As New Net.Sockets.TcpListener(Net.IPAddress.Any, 14611)
    Private ReadOnly Koneksi As New List(Of Net.Sockets.TcpClient)

    Sub New(berkas As Dictionary(Of String, Byte()), macet As String)
        Server.Start()
        Dim utas As New Threading.Thread(Sub()
                                             Try
                                                 While True
                                                     Dim k As Net.Sockets.TcpClient = Server.AcceptTcpClient()
                                                     Koneksi.Add(k)
                                                     Dim jalan As String = Uri.UnescapeDataString(Split(New StreamReader(k.GetStream()).ReadLine(), " ")(1))
                                                     Dim kepala As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & berkas(jalan).Length & vbCrLf & vbCrLf)
                                                     k.GetStream().Write(kepala, 0, kepala.Length)
                                                     k.GetStream().Write(berkas(jalan), 0, If(jalan = macet, 300000, berkas(jalan).Length))
                                                     If jalan <> macet Then k.Close()
                                                 End While
                                             Catch
                                             End Try
                                         End Sub) With {.IsBackground = True}
        utas.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
        For Each k As Net.Sockets.TcpClient In Koneksi
            k.Close()
        Next
    End Sub
End Class
