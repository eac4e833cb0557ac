' Stand-in for JaldaLia\tools\cariyt\_dl.exe and _dl_32.exe, the YouTube downloader. It needs the
' internet, which no run here has: it is there for SolleRex's start check and for CEK VERSI, which
' reads its file version (built at 1.0.0, as the real one is an exe with a version), and fails when called.
Module Dl
    Function Main() As Integer
        Console.Error.WriteLine("_dl.exe: no internet here")
        Return 1
    End Function
End Module
