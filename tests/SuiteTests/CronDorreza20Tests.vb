Imports System.IO
Imports Xunit

Public Class CronDorreza20Tests
    ''' <summary>
    ''' Each test gets its own copy of the CronDorreza20 build output, with empty data and
    ''' tools/resp folders, because xUnit builds a new class instance for every test.
    ''' </summary>
    Private ReadOnly Folder As String = FolderBaru("CronDorreza20", "data", Path.Combine("tools", "resp"))

    Private Function TulisTabel() As String()
        ' Rows 1 and 3 share a path and the last row has only two columns, so the expected output
        ' is the header plus rows 1 and 2.
        Dim tabel As String = TabelLagu("D:\lagu\satu.mp4", "D:\lagu\dua.mp4", "D:\lagu\satu.mp4") & Environment.NewLine & "pendek" & vbTab & "baris"
        File.WriteAllText(Path.Combine(Folder, "data", "JaldaLia10.db"), tabel)
        Return Split(tabel, Environment.NewLine)
    End Function

    <Fact>
    Sub SolleRex_MembuangPathGandaDanBarisPendek()
        Dim baris As String() = TulisTabel()
        Lari(Folder, "CronDorreza20.exe", "SolleRex")
        Assert.Equal({baris(0), baris(1), baris(2)}, Split(File.ReadAllText(Path.Combine(Folder, "data", "JaldaLia10.crn")), Environment.NewLine))
        Assert.EndsWith("?OK", File.ReadAllText(Path.Combine(Folder, "tools", "resp", "cron.rsp")))
    End Sub

    <Fact>
    Sub TanpaArgumen_TidakMenulisApaApa()
        TulisTabel()
        ' Without an argument the program writes neither the .crn nor cron.rsp.
        Lari(Folder, "CronDorreza20.exe")
        Assert.False(File.Exists(Path.Combine(Folder, "data", "JaldaLia10.crn")))
        Assert.False(File.Exists(Path.Combine(Folder, "tools", "resp", "cron.rsp")))
    End Sub
End Class
