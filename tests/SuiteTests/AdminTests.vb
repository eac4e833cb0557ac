Imports System.IO
Imports Xunit

' The admin menu (H1), each test on a program of its own: CLOSE ends it.
Public Class AdminTests
    ' Rows 11 and 17 ask the password before CLOSE: a wrong one is refused and nothing closes, the
    ' right one ends SolleRex.
    <Fact>
    Sub H1_CloseMengakhiriSolleRexDenganPasswordBenar()
        Using sr As SolleRexJalan = SolleRexJalan.Baru(New Dictionary(Of Integer, String) From {{11, "1"}, {13, "OFF"}, {15, "OFF"}, {17, "1"}}, laguPertama:=False)
            BukaMenuAdmin()
            IsiPassword("salah")
            TekanNama("CLOSE SolleRex")
            Oke("PASSWORD")
            Assert.False(sr.Program.HasExited)
            IsiPassword("jaldalia")
            TekanNama("CLOSE SolleRex")
            Assert.True(sr.Program.WaitForExit(20000))
        End Using
    End Sub
End Class

' A program whose admin menu wants Shift (row 10) and shows the password panel (row 11).
Public Class MenuAdminJalan
    Inherits SolleRexJalan

    Sub New()
        MyBase.New(New Dictionary(Of Integer, String) From {{10, "1"}, {11, "1"}, {13, "OFF"}, {15, "OFF"}}, laguPertama:=False)
    End Sub
End Class

<CollectionDefinition("MenuAdmin")>
Public Class KoleksiMenuAdmin
    Implements ICollectionFixture(Of MenuAdminJalan)
End Class

' F9 and H1 on one program; each test closes the menu it opened.
<Collection("MenuAdmin")>
Public Class MenuAdminTests
    Private ReadOnly SR As MenuAdminJalan

    Sub New(jalan As MenuAdminJalan)
        SR = jalan
    End Sub

    ' With row 10 "1" a plain tap opens nothing, Shift+tap opens the menu. (With "0" a plain tap
    ' opens it: BukaMenuAdmin in the other tests.)
    <Fact>
    Sub F9_MenuAdminDenganShiftMenurutBaris10()
        TapMenu()
        Assert.False(AdaNama("DATABASE"))
        TapMenu(shift:=True)
        Assert.True(AdaNama("DATABASE"))
        TekanNama("X")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("DATABASE")))
    End Sub

    ' A wrong password opens neither DATABASE nor OPTION; the right one opens both, OPTION's SAVE
    ' writes the changed value into option.cfg; LISENSI opens without a password.
    <Fact>
    Sub H1_DatabaseOptionLisensiMembukaFormnya()
        TapMenu(shift:=True)
        Try
            IsiPassword("salah")
            For Each tombol As String In {"DATABASE", "OPTION"}
                TekanNama(tombol)
                Oke("PASSWORD")
                Assert.False(AdaNama("Database") OrElse AdaNama("Option"))
            Next
            IsiPassword("jaldalia")
            TekanNama("DATABASE")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Database")))
            TekanNama("CLOSE", "REMOVE DUPLICATE")
            Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("Database")))

            Dim cfg As String = SR.Data("option.cfg")
            Dim baris As String() = File.ReadAllLines(cfg)
            TekanNama("OPTION")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Option")))
            ' The value of row 3 (Running teks): rows of 22 px under a header, from y 88.
            TekanDi(700, 98 + 22 * 3)
            KetikTeks("Karaoke Uji")
            TekanNama("SAVE", "CEK VERSI")
            Oke()
            baris(4) = "Running teks" & vbTab & "Karaoke Uji"
            Assert.Equal(baris, File.ReadAllLines(cfg))
            TekanNama("CLOSE", "CEK VERSI")

            TekanNama("LISENSI")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("Lisensi")))
            TekanNama("CLOSE", "Lisensi")
            Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("Lisensi")))
        Finally
            If AdaNama("X") Then TekanNama("X")
        End Try
    End Sub
End Class

' The admin menu's button on the song screen and its password box.
Friend Module MenuAdmin
    ' A tap on the menu button, left of FAVORITE; with shift, Shift is held down in the search box
    ' (between CLR and ARTIST), where My.Computer.Keyboard sees it, until the tap is handled.
    Sub TapMenu(Optional shift As Boolean = False)
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim cari As Jendela = PanelCari(pohon)
        Dim clr As Jendela = pohon.First(Function(j) j.Nama = "CLR" AndAlso cari.Memuat(j))
        Dim kotak As Jendela = pohon.First(Function(j) j.Induk Is cari AndAlso j.Nama Is Nothing AndAlso j.Kotak.X >= clr.Kotak.Right)
        If shift Then Keluaran("xdotool", "keydown --window " & kotak.Id & " shift")
        KlikMenu()
        SolleRexJalan.Tunggu(Function() AdaNama("DATABASE"), 3)
        If shift Then Keluaran("xdotool", "keyup --window " & kotak.Id & " shift")
    End Sub

    ' Password box under its label.
    Sub IsiPassword(teks As String)
        Dim label As Rectangle = Cari("PASSWORD").First().Kotak
        TekanDi(label.X + label.Width \ 2, label.Bottom + 10)
        Tombol("ctrl+a")
        KetikTeks(teks)
    End Sub
End Module
