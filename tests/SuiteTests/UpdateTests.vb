Imports System.IO
Imports System.Net.Sockets
Imports Xunit

' A site as the program reaches it through its http_proxy (updates.example for E4, api.example for
' O8): situs.py on 127.0.0.1, which maps the proxy-style path http://updates.example/ver/x to the file
' http:/updates.example/ver/x of its folder, serves https://updates.example/ver/x from the same file
' over TLS, with a certificate of its own that a program started with XDG_CONFIG_HOME=Konfigurasi
' trusts, and logs each request line (Permintaan).
Friend Class SitusLewatProxy
    Implements IDisposable

    Public Const Port As Integer = 14690
    Public Shared ReadOnly Alamat As String = "http://127.0.0.1:" & Port & "/"
    Private Shared ReadOnly Kunci As String = Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))
    Public Shared ReadOnly Konfigurasi As String = Path.Combine(Kunci, "config")
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Server As Process
    Public ReadOnly Permintaan As New List(Of String)

    Shared Sub New()
        Directory.CreateDirectory(Kunci)
        Keluaran("openssl", "req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=updates.example -addext subjectAltName=DNS:updates.example -keyout " & Path.Combine(Kunci, "kunci.pem") & " -out " & Path.Combine(Kunci, "sertifikat.pem"))
        Keluaran("env", "XDG_CONFIG_HOME=" & Konfigurasi & " cert-sync --user " & Path.Combine(Kunci, "sertifikat.pem"))
    End Sub

    ' situs: the host and folder of the files, such as "updates.example/ver".
    Sub New(situs As String, berkas As Dictionary(Of String, String))
        Dim folderSitus As String = Directory.CreateDirectory(Path.Combine(Folder, "http:", situs)).FullName
        For Each b As KeyValuePair(Of String, String) In berkas
            File.WriteAllText(Path.Combine(folderSitus, b.Key), b.Value)
        Next
        Server = Process.Start(New ProcessStartInfo("python3", String.Join(" ", Path.Combine(Akar, "tests", "SuiteTests", "situs.py"), Port, Folder, Path.Combine(Kunci, "sertifikat.pem"), Path.Combine(Kunci, "kunci.pem"))) With {.UseShellExecute = False, .RedirectStandardError = True})
        AddHandler Server.ErrorDataReceived, Sub(s, e)
                                                 SyncLock Permintaan
                                                     If e.Data IsNot Nothing Then Permintaan.Add(e.Data)
                                                 End SyncLock
                                             End Sub
        Server.BeginErrorReadLine()
        SolleRexJalan.Tunggu(Function()
                                 Using c As New TcpClient("127.0.0.1", Port)
                                     Return True
                                 End Using
                             End Function)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class

' The version check and download of updates (E4), on the program of PemutarTests.
<Collection("Pemutar")>
Public Class UpdateTests
    Private ReadOnly SR As PemutarJalan

    Sub New(jalan As PemutarJalan)
        SR = jalan
    End Sub

    ' OPTION -> CEK VERSI compares SolleRex.exe, _dl.exe and _dl_32.exe (file version 1.0.0.0, read
    ' as "00010000") with the site: two newer, one the same. UPDATE of Ext 1 downloads _dl.exe
    ' into tools\cariyt, over https.
    <Fact>
    Sub E4_CekVersiLaluUpdateEkstensi()
        Dim dl As String = Path.Combine(SR.Folder, "JaldaLia", "tools", "cariyt", "_dl.exe")
        Using situs As New SitusLewatProxy("updates.example/ver", New Dictionary(Of String, String) From {
                {"ver_u.htm", "00020000"}, {"ver_e1.htm", "00010100"}, {"ver_e2.htm", "00010000"}, {"_dl.exe", "_dl baru"}})
            BukaMenuAdmin()
            Try
                TekanNama("OPTION")
                TekanNama("CEK VERSI")
                Dim status As Func(Of String()) = Function() StatusVersi().Select(Function(j) j.Nama).ToArray()
                SolleRexJalan.TungguSama({"Update tersedia...", "Update tersedia...", "Tidak ada update..."}, status)
                ' Only the two newer ones can be updated.
                Dim tombol As List(Of Jendela) = Cari("UPDATE", "JaldaLia Updater")
                Assert.Equal(2, tombol.Count)
                ' The lower one is on the row of Ext 1.
                Dim e1 As Rectangle = tombol.OrderBy(Function(j) j.Kotak.Y).Last().Kotak
                TekanDi(e1.X + e1.Width \ 2, e1.Y + e1.Height \ 2)
                SolleRexJalan.TungguSama({"Update tersedia...", "OK. Updated!", "Tidak ada update..."}, status)
                Assert.Equal("_dl baru", File.ReadAllText(dl))
                SyncLock situs.Permintaan
                    Assert.Contains(situs.Permintaan, Function(p) p.Contains("""GET /ver/_dl.exe HTTP/"))
                End SyncLock
            Finally
                For Each d As String In {"JaldaLia Updater", "Option"}
                    If AdaNama(d) Then TekanNama("CLOSE", d)
                Next
                TekanNama("X", "DATABASE")
            End Try
        End Using
    End Sub

    ' The status labels of FmVersion, top to bottom: main program, Ext 1, Ext 2.
    Private Shared Function StatusVersi() As List(Of Jendela)
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim kiri As Jendela = pohon.First(Function(j) j.Nama = "Ext 1")
        Return pohon.Where(Function(j) j.Puncak Is kiri.Puncak AndAlso j.Nama IsNot Nothing AndAlso j.Kotak.X > kiri.Kotak.X + 250 AndAlso j.Nama <> "CLOSE").OrderBy(Function(j) j.Kotak.Y).ToList()
    End Function
End Class

' E2 runs programs of its own, which end by themselves.
Public Class PasangUpdateTests
    ' Started as "SolleRexUPDATE.exe SolleRexUPDATE", it copies itself over SolleRex.exe and writes
    ' runbaru.bat to start that; .bat files don't start under Mono, so it says so and ends. The next
    ' normal start deletes SolleRexUPDATE.exe, runbaru.bat and update.bat before anything else: here
    ' without the player, so that it stops at the check of the player with a message (E1).
    <Fact>
    Sub E2_UpdateMenimpaSolleRexLaluStartBiasaMembersihkan()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))
        Try
            Keluaran("bash", Path.Combine(Akar, "run", "SolleRex.sh") & " " & folder & " --layout-only")
            Dim exe As String = Path.Combine(folder, "SolleRex.exe"), baru As String = Path.Combine(folder, "SolleRexUPDATE.exe")
            File.Copy(exe, baru)
            File.WriteAllText(exe, "versi lama")
            SampaiPesan(folder, "SolleRexUPDATE.exe SolleRexUPDATE")
            Assert.Equal(File.ReadAllBytes(baru), File.ReadAllBytes(exe))
            Assert.Contains("START """""""" """ & folder & "\SolleRex.exe""", File.ReadAllText(Path.Combine(folder, "runbaru.bat")))

            File.WriteAllText(Path.Combine(folder, "update.bat"), "")
            File.Delete(Path.Combine(folder, "JaldaLia", "tools", "player", "DorrezaLite.exe"))
            SampaiPesan(folder, "SolleRex.exe")
            Assert.Empty(Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).Where(Function(f) f.EndsWith(".bat") OrElse f.Contains("UPDATE")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ' Runs mono with the arguments in the folder until it shows a message box, which is closed; the
    ' program then ends.
    Private Shared Sub SampaiPesan(folder As String, argumen As String)
        Using p As Process = Mulai(folder, argumen)
            Try
                Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("OK"), 60))
                TekanNama("OK")
                Assert.True(p.WaitForExit(20000))
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
    End Sub
End Class
