Imports Xunit

' The admin menu (H1), each test on a program of its own: CLOSE ends it.
Public Class AdminTests
    ' Rows 11 and 17 ask the password before CLOSE: a wrong one is refused and nothing closes, the
    ' right one ends SolleRex.
    <Fact>
    Sub H1_CloseMengakhiriSolleRexDenganPasswordBenar()
        Using sr As SolleRexJalan = SolleRexJalan.Baru(New Dictionary(Of Integer, String) From {{11, "1"}, {13, "OFF"}, {15, "OFF"}, {17, "1"}}, laguPertama:=False)
            BukaMenuAdmin()
            ' The password box lies under its label, prefilled with the default.
            Dim label As Rectangle = Cari("PASSWORD").First().Kotak
            TekanDi(label.X + label.Width \ 2, label.Bottom + 10)
            Tombol("ctrl+a")
            KetikTeks("salah")
            TekanNama("CLOSE SolleRex")
            Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("OK")))
            TekanNama("OK")
            Assert.False(sr.Program.HasExited)
            TekanDi(label.X + label.Width \ 2, label.Bottom + 10)
            Tombol("ctrl+a")
            KetikTeks("jaldalia")
            TekanNama("CLOSE SolleRex")
            Assert.True(sr.Program.WaitForExit(20000))
        End Using
    End Sub
End Class
