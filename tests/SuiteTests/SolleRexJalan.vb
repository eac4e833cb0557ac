Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Xunit

' The SolleRex programs the tests start share the web server's port: one test runs at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("SolleRex")>
Public Class KoleksiSolleRex
    Implements ICollectionFixture(Of SolleRexJalan)
End Class

' One SolleRex (005) for all the tests of a collection, in a folder laid out by run/SolleRex.sh and
' started as the script starts it. Its start ends every player by name, and the web server's port
' is one, so no second one may run beside it (the tests run one at a time).
' The player stand-in writes to LogPemutar "ARGS <arguments>" per player and "SLAVE <command>" per
' slave command; mplayer runs without video (DORREZA_VO=null).
Public Class SolleRexJalan
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))
    Public ReadOnly LogPemutar As String = Path.Combine(Folder, "dorreza.log")
    Public ReadOnly LogShutdown As String = Path.Combine(Folder, "shutdown.log")
    ' The web server: the program listens on the host's first address of 4 dotted numbers (StartWebServer).
    Public Shared ReadOnly Alamat As String = "http://" & Dns.GetHostEntry(Environment.MachineName).AddressList.Select(Function(a) a.ToString).First(Function(a) Regex.IsMatch(a, "^\d+\.\d+\.\d+\.\d+$")) & ":14619/"
    Public ReadOnly Program As Process

    ' The settings of the main collection: the idle breaks off (rows 13 and 15).
    Sub New()
        Me.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}})
    End Sub

    ' opsi: rows of option.cfg (by index, as TabelOption counts them) set before the start; berkas:
    ' more files, by path below the JaldaLia folder; detikLagu: how long the sample songs last (10
    ' minutes keep the player busy, so rows the tests add stay in the playlist); laguPertama: a song
    ' added at start, which plays by itself (G1); lingkungan: more environment for the program.
    Protected Sub New(opsi As Dictionary(Of Integer, String), Optional berkas As Dictionary(Of String, String) = Nothing,
                      Optional detikLagu As Integer = 600, Optional laguPertama As Boolean = True,
                      Optional lingkungan As Dictionary(Of String, String) = Nothing)
        Try
            Dim j As String = Path.Combine(Folder, "JaldaLia")
            Dim folderLagu As String = Directory.CreateDirectory(Path.Combine(j, "songs")).FullName
            For Each nama As String In {"bengawan", "kopi", "rayuan"}
                Keluaran("ffmpeg", "-loglevel error -f lavfi -i testsrc=duration=" & detikLagu & ":size=64x48:rate=1 -f lavfi -i sine=duration=" & detikLagu & ":sample_rate=8000 -ac 1 -b:a 8k -shortest -y " & Path.Combine(folderLagu, nama & ".mp4"))
            Next
            Keluaran("bash", Path.Combine(Akar, "run", "SolleRex.sh") & " " & Folder & " --layout-only")
            ' option.cfg as the first start writes it, with the rows asked for.
            Dim baris As String() = File.ReadAllText(Path.Combine(Akar, "tests", "SuiteTests", "option.cfg")).Replace("{JaldaLia}", j).Split(ControlChars.Lf)
            For Each o As KeyValuePair(Of Integer, String) In opsi
                baris(o.Key + 1) = Split(baris(o.Key + 1), vbTab)(0) & vbTab & o.Value
            Next
            File.WriteAllText(Path.Combine(j, "data", "option.cfg"), String.Join(vbLf, baris))
            For Each b As KeyValuePair(Of String, String) In If(berkas, New Dictionary(Of String, String))
                File.WriteAllText(Path.Combine(j, b.Key), b.Value)
            Next

            Dim env As New Dictionary(Of String, String) From {
                {"PATH", Path.Combine(Akar, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH")},
                {"DORREZA_VO", "null"}, {"DORREZA_LOG", LogPemutar}, {"SHUTDOWN_LOG", LogShutdown}}
            For Each l As KeyValuePair(Of String, String) In If(lingkungan, New Dictionary(Of String, String))
                env(l.Key) = l.Value
            Next
            Program = Mulai(Folder, "SolleRex.exe", "", env)
            If Not Tunggu(Function() Web("sollerex.htm") = "ok" AndAlso BacaLayar().Any(Function(w) w.Nama = "TOP"), 120) Then Throw New TimeoutException("song screen")
            ' The registration notice of the failed licence check is read, then closed (E5).
            If Not Tunggu(Function() AdaNama("REGISTRASI"), 30) Then Throw New TimeoutException("notice")
            TekanNama("OK", "REGISTRASI")

            If laguPertama Then
                ' A song added to the empty playlist plays by itself (G1).
                Web("nambah_pl.htm?x=" & Uri.EscapeDataString(Lagu("bengawan")))
                If Not Tunggu(Function() ArgsPemutar("bengawan").Length = 2) Then Throw New TimeoutException("player")
            End If
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ' A program of its own, for a test that needs other settings at start or ends the program.
    Shared Function Baru(opsi As Dictionary(Of Integer, String), Optional berkas As Dictionary(Of String, String) = Nothing,
                         Optional detikLagu As Integer = 600, Optional laguPertama As Boolean = True,
                         Optional lingkungan As Dictionary(Of String, String) = Nothing) As SolleRexJalan
        Return New SolleRexJalan(opsi, berkas, detikLagu, laguPertama, lingkungan)
    End Function

    Function Data(nama As String) As String
        Return Path.Combine(Folder, "JaldaLia", "data", nama)
    End Function

    Function Web(jalan As String) As String
        Using wc As New WebClient With {.Encoding = Encoding.UTF8, .Proxy = Nothing}
            Return wc.DownloadString(Alamat & jalan)
        End Using
    End Function

    Function Lagu(nama As String) As String
        Return Path.Combine(Folder, "JaldaLia", "songs", nama & ".mp4")
    End Function

    ' A row of /play_list.htm and /daftar_lagu.htm.
    Function Baris(judul As String, penyanyi As String, lagu As String) As String
        Return judul & "<td>" & penyanyi & "<td>" & Me.Lagu(lagu)
    End Function

    Function PlayList() As String()
        Return Web("play_list.htm").Split({"<tr>"}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Function JudulPlayList() As String()
        Return PlayList().Select(Function(b) Split(b, "<td>")(0)).ToArray()
    End Function

    ' Empties the playlist, then adds the songs in that order.
    Sub PlayListBaru(ParamArray lagu As String())
        Web("pl_task.htm?pl=clear")
        For Each l As String In lagu
            Web("nambah_pl.htm?x=" & Uri.EscapeDataString(Me.Lagu(l)))
        Next
    End Sub

    Function BarisLog() As String()
        Return If(File.Exists(LogPemutar), File.ReadAllLines(LogPemutar), New String() {})
    End Function

    ' The arguments of the players started for a song.
    Function ArgsPemutar(lagu As String) As String()
        Return BarisLog().Where(Function(b) b.StartsWith("ARGS ") AndAlso b.Contains(" " & Me.Lagu(lagu) & " ")).ToArray()
    End Function

    Shared Function Tunggu(kondisi As Func(Of Boolean), Optional detik As Integer = 20) As Boolean
        Dim batas As Date = Now.AddSeconds(detik)
        Do
            Try
                If kondisi() Then Return True
            Catch
            End Try
            Thread.Sleep(250)
        Loop While Now < batas
        Return False
    End Function

    Shared Sub TungguSama(harapan As String(), ambil As Func(Of String()))
        Tunggu(Function() harapan.SequenceEqual(ambil()))
        Assert.Equal(harapan, ambil())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Program IsNot Nothing Then
            ' The players are its children and outlive it: found first, ended after it.
            Dim anak As List(Of Integer) = Keturunan(Program.Id)
            For Each id As Integer In {Program.Id}.Concat(anak)
                Try
                    Using p As Process = Process.GetProcessById(id)
                        p.Kill()
                    End Using
                Catch
                End Try
            Next
            Program.Dispose()
        End If
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub

    ' The processes below induk, from the parent id in /proc/<id>/stat (after the name in brackets).
    Private Shared Function Keturunan(induk As Integer) As List(Of Integer)
        Dim indukDari As New Dictionary(Of Integer, Integer)
        For Each d As String In Directory.GetDirectories("/proc")
            Dim id As Integer
            If Integer.TryParse(Path.GetFileName(d), id) Then
                Try
                    Dim stat As String = File.ReadAllText(Path.Combine(d, "stat"))
                    indukDari(id) = CInt(stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1))
                Catch
                End Try
            End If
        Next
        Dim hasil As New List(Of Integer), antre As New Queue(Of Integer)
        antre.Enqueue(induk)
        While antre.Count > 0
            Dim i As Integer = antre.Dequeue()
            For Each anak As Integer In indukDari.Where(Function(p) p.Value = i).Select(Function(p) p.Key)
                hasil.Add(anak)
                antre.Enqueue(anak)
            Next
        End While
        Return hasil
    End Function
End Class
