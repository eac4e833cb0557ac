Imports System.IO
Imports Xunit

<CollectionDefinition("Kiosk")>
Public Class KoleksiKiosk
    Implements ICollectionFixture(Of KioskJalan)
End Class

' A SolleRex whose admin menu offers KIOSK MODE SETUP (option row 30), with two vouchers to print.
Public Class KioskJalan
    Inherits SolleRexJalan

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}, {30, "1"}},
                   New Dictionary(Of String, String) From {{Path.Combine("data", "voucher.vcr"), String.Join(vbLf,
                       "Station" & vbTab & "Voucher" & vbTab & "Value" & vbTab & "Unit" & vbTab & "Harga" & vbTab & "Status",
                       "tes" & vbTab & "AAAABBBBCCCC" & vbTab & "30" & vbTab & "Minute" & vbTab & "10000.00" & vbTab & "READY",
                       "tes" & vbTab & "DDDDEEEEFFFF" & vbTab & "2" & vbTab & "Song" & vbTab & "8000.00" & vbTab & "READY")}},
                   laguPertama:=False)
    End Sub
End Class

' The kiosk setup's forms, opened from FmKioskSetup (which stays open between the tests); each
' test closes the form it opened.
<Collection("Kiosk")>
Public Class KioskTests
    Private ReadOnly SR As SolleRexJalan

    Sub New(jalan As KioskJalan)
        SR = jalan
    End Sub

    Private Function Baris(nama As String) As String()
        Return File.ReadAllLines(SR.Data(nama))
    End Function

    ' K13: NEW appends the package to waktu_kiosk.cfg, DELETE on its row takes it out again.
    <Fact>
    Sub K13_PaketWaktuBaruLaluDihapus()
        Dim awal As String() = Baris("waktu_kiosk.cfg")
        BukaDariSetup("Setup Time Based Package", "NEW")
        Try
            IsiKotak("Nama Paket", "Paket Uji")
            IsiKotak("Jumlah Waktu", "45")
            TekanNama("NEW")
            Assert.True(SolleRexJalan.Tunggu(Function() Baris("waktu_kiosk.cfg").Length = awal.Length + 1))
            Assert.StartsWith("Paket Uji" & vbTab & "45" & vbTab, Baris("waktu_kiosk.cfg").Last())
            PilihBaris("NEW", awal.Length - 1)
            TekanNama("DELETE")
            SolleRexJalan.TungguSama(awal, Function() Baris("waktu_kiosk.cfg"))
        Finally
            TekanNama("CLOSE", "NEW")
        End Try
    End Sub

    ' K14: empty fields and a password already in use are refused; a new operator is added, renamed
    ' with a new password, then deleted, each reaching operator.dat.
    <Fact>
    Sub K14_OperatorDitambahDiubahDihapus()
        Dim awal As String() = Baris("operator.dat")
        BukaDariSetup("Operator Password Setup", "Add New")
        Try
            IsiKotak("Nama", "")
            IsiKotak("Password", "")
            TekanNama("Add New")
            TutupPesan()
            IsiKotak("Nama", "budi")
            IsiKotak("Password", awal(1).Split(ControlChars.Tab)(1))
            TekanNama("Add New")
            TutupPesan()
            Assert.Equal(awal, Baris("operator.dat"))
            IsiKotak("Password", "b123")
            TekanNama("Add New")
            SolleRexJalan.TungguSama(awal.Concat({"budi" & vbTab & "b123"}).ToArray(), Function() Baris("operator.dat"))
            PilihBaris("Add New", awal.Length - 1)
            IsiKotak("Nama", "budi2")
            IsiKotak("Password", "b456")
            TekanNama("Update")
            SolleRexJalan.TungguSama(awal.Concat({"budi2" & vbTab & "b456"}).ToArray(), Function() Baris("operator.dat"))
            TekanNama("Delete")
            SolleRexJalan.TungguSama(awal, Function() Baris("operator.dat"))
        Finally
            TekanNama("X", "Add New")
        End Try
    End Sub

    ' K15: Generate appends N READY vouchers of 12 letters or digits; Delete Selected Voucher takes
    ' out the row chosen, the first one shown.
    <Fact>
    Sub K15_VoucherDibuatLaluDihapus()
        Dim awal As String() = Baris("voucher.vcr")
        BukaDariSetup("Voucher Setup", "Generate")
        Try
            Dim label As Rectangle = Cari("VOUCHER").First().Kotak
            TekanDi(label.X - 30, label.Y + label.Height \ 2)
            Tombol("ctrl+a")
            KetikTeks("3")
            TekanNama("Generate")
            Assert.True(SolleRexJalan.Tunggu(Function() Baris("voucher.vcr").Length = awal.Length + 3))
            Dim baru As String() = Baris("voucher.vcr").Skip(awal.Length).ToArray()
            Assert.All(baru, Sub(b) Assert.Matches("^[^\t]*\t[A-Z0-9]{12}\t[^\t]*\tMinute\t[^\t]*\tREADY$", b))
            Dim sebelum As String() = Baris("voucher.vcr")
            PilihBaris("Delete Selected Voucher")
            TekanNama("Delete Selected Voucher")
            SolleRexJalan.TungguSama(sebelum.Where(Function(b, i) i <> 1).ToArray(), Function() Baris("voucher.vcr"))
        Finally
            TekanNama("X", "Generate")
        End Try
    End Sub

    ' K16: PRINT shows the vouchers in the preview (their blue lines on the white page), and the
    ' print dialog's OK leaves one job with the printer stand-in.
    <Fact>
    Sub K16_VoucherDipratinjauLaluDicetak()
        Dim sebelum As String() = JobPrinter()
        BukaDariSetup("Voucher Setup", "Generate")
        Try
            TekanNama("Print All Visible Voucher")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("PRINT")))
            Dim pratinjau As Rectangle = Terbesar(Cari("PRINT").First().Induk.Induk).Kotak
            Assert.True(SolleRexJalan.Tunggu(Function() PikselBiru(pratinjau) > 0))
            TekanNama("PRINT")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("OK", "Print")))
            TekanNama("OK", "Print")
            ' Other runs' jobs may be there too: the new files are counted, a moment after the first.
            Assert.True(SolleRexJalan.Tunggu(Function() JobPrinter().Length > sebelum.Length, 60))
            Threading.Thread.Sleep(2000)
            Assert.Single(JobPrinter().Except(sebelum))
        Finally
            If AdaNama("PRINT") Then TekanNama("X", "PRINT")
            TekanNama("X", "Generate")
        End Try
    End Sub

    ' K17: the stand-in queue is offered and chosen; APPLY writes it to receiptn3.cfg with the print
    ' mode chosen (Konfirmasi: 1).
    <Fact>
    Sub K17_PrinterStrukDipilihDanDisimpan()
        BukaDariSetup("RECEIPTN PRINTER SETUP", "APPLY")
        ' The printer list lies right of its label; it drops down as a window of its own, first item on top.
        Dim label As Rectangle = Cari("Printer", "APPLY").First().Kotak
        TekanDi(label.Right + 100, label.Y + label.Height \ 2)
        Dim daftar As Rectangle
        Assert.True(SolleRexJalan.Tunggu(Function()
                                             daftar = BacaLayar().First(Function(w) w.Induk Is Nothing).Kotak
                                             Return daftar.Y > label.Y AndAlso daftar.Y < label.Bottom + 30
                                         End Function))
        TekanDi(daftar.X + daftar.Width \ 2, daftar.Y + 8)
        TekanNama("Konfirmasi")
        TekanNama("APPLY")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("APPLY")))
        Dim kolom As String() = Baris("receiptn3.cfg")(1).Split(ControlChars.Tab)
        Assert.Equal({"KTVPrinter", "1"}, {kolom(0), kolom(10)})
    End Sub
End Class

' K12 and K11 on a program of their own: closing the admin menu leaves the kiosk over the screen.
Public Class KioskModeTests
    ' KIOSK MODE SETUP, KIOSK Mode, OK writes option row 31 = 1; closing the admin menu then shows
    ' the kiosk, covered by the notice of the missing kiosk licence.
    <Fact>
    Sub K12_K11_ModeKioskLaluKioskTertutupLisensi()
        Using sr As SolleRexJalan = SolleRexJalan.Baru(New Dictionary(Of Integer, String) From {{13, "OFF"}, {15, "OFF"}, {30, "1"}}, laguPertama:=False)
            BukaMenuAdmin()
            TekanNama("KIOSK MODE SETUP")
            TekanNama("KIOSK Mode")
            TekanNama("OK", "FmKioskSetup")
            ' Row 31 is line 32, after the header.
            Assert.True(SolleRexJalan.Tunggu(Function() File.ReadAllLines(sr.Data("option.cfg"))(32) = "Kiosk Mode" & vbTab & "1"))
            TekanNama("X", "KIOSK MODE SETUP")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("LISENSI KIOSK TIDAK DITEMUKAN") AndAlso AdaNama("FmKiosk")))
            ' The kiosk's password hint is the product name while the admin password is the default.
            Assert.True(AdaNama("(default: jaldalia)", "FmKiosk"))
            ' Top-level windows, top-most first: the cover lies over the kiosk, as wide as it and
            ' over its middle.
            Dim atas As List(Of Jendela) = BacaLayar().Where(Function(w) w.Induk Is Nothing).ToList()
            Dim tutup As Jendela = atas.First(Function(w) w.Nama = "FmTutupKiosk"), kiosk As Jendela = atas.First(Function(w) w.Nama = "FmKiosk")
            Assert.InRange(atas.IndexOf(tutup), 0, atas.IndexOf(kiosk) - 1)
            Assert.Equal(kiosk.Kotak.Width, tutup.Kotak.Width)
            Assert.True(tutup.Kotak.Contains(kiosk.Kotak.X + kiosk.Kotak.Width \ 2, kiosk.Kotak.Y + kiosk.Kotak.Height \ 2))
        End Using
    End Sub
End Class

Friend Module Kios
    ' Opens a form of FmKioskSetup by its button (from the admin menu when needed) and waits for a
    ' window named tanda in it.
    Sub BukaDariSetup(tombol As String, tanda As String)
        If Not AdaNama(tombol) Then
            If Not AdaNama("KIOSK MODE SETUP") Then BukaMenuAdmin()
            TekanNama("KIOSK MODE SETUP")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama(tombol)))
        End If
        TekanNama(tombol)
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama(tanda)))
    End Sub

    ' Types into the text box or number box under the label named label, replacing its text.
    Sub IsiKotak(label As String, teks As String)
        Dim k As Rectangle = Cari(label).First().Kotak
        TekanDi(k.X + k.Width \ 2, k.Bottom + 15)
        Tombol("ctrl+a", "BackSpace")
        If teks <> "" Then KetikTeks(teks)
    End Sub

    ' The largest unnamed window beside j (j included): a grid beside its buttons, a print preview
    ' beside its tool bar.
    Function Terbesar(j As Jendela) As Jendela
        Return BacaLayar().Where(Function(w) w.Nama Is Nothing AndAlso w.Induk IsNot Nothing AndAlso w.Induk.Id = j.Induk.Id).
            OrderByDescending(Function(w) w.Kotak.Width * w.Kotak.Height).First()
    End Function

    ' Chooses row indeks of the grid beside the window named tetangga: a press on the first row (below
    ' the header), then Down (ctrl+End loses its ctrl under Mono).
    Sub PilihBaris(tetangga As String, Optional indeks As Integer = 0)
        Dim tabel As Rectangle = Terbesar(Cari(tetangga).First()).Kotak
        TekanDi(tabel.X + tabel.Width \ 3, tabel.Y + 30)
        If indeks > 0 Then Tombol(Enumerable.Repeat("Down", indeks).ToArray())
    End Sub

    ' The jobs the printer stand-in has kept.
    Function JobPrinter() As String()
        Return If(Directory.Exists("/tmp/ktvprinter"), Directory.GetFiles("/tmp/ktvprinter", "*.ps"), New String() {})
    End Function

    ' The pure blue pixels in a part of the screen (ffmpeg's x11grab).
    Function PikselBiru(k As Rectangle) As Integer
        Dim psi As New ProcessStartInfo("ffmpeg", "-loglevel error -f x11grab -video_size " & k.Width & "x" & k.Height & " -i " &
            Environment.GetEnvironmentVariable("DISPLAY") & "+" & k.X & "," & k.Y & " -frames:v 1 -f rawvideo -pix_fmt rgb24 -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim rgb As New MemoryStream
        Using p As Process = Process.Start(psi)
            p.StandardOutput.BaseStream.CopyTo(rgb)
            p.WaitForExit()
        End Using
        Dim b As Byte() = rgb.ToArray(), n As Integer = 0
        For i As Integer = 0 To b.Length - 3 Step 3
            If b(i) < 64 AndAlso b(i + 1) < 64 AndAlso b(i + 2) > 192 Then n += 1
        Next
        Return n
    End Function
End Module
