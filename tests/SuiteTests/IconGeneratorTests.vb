Imports System.IO
Imports Xunit

Public Class IconGeneratorTests
    <Fact>
    Sub VideoDapatJpgDanAudioDapatAudioFilePng()
        Dim folder As String = FolderBaru("IconGenerator", "data", "ICON_CAPTURE", Path.Combine("tools", "ffmpeg"))
        File.Copy(Stub("ffmpeg.exe"), Path.Combine(folder, "tools", "ffmpeg", "ffmpeg.exe"))
        Dim video As String = Path.Combine(folder, "klip.mp4"), audio As String = Path.Combine(folder, "lagu.mp3")
        ' New Byte(99) holds 100 zero bytes, so the .mp3 has no real audio.
        File.WriteAllBytes(audio, New Byte(99) {})
        ' The host's ffmpeg writes a 7 s, 96x64, 5 fps test pattern as a decodable video.
        Using ff As Process = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -f lavfi -i testsrc=duration=7:size=96x64:rate=5 -y " & video) With {.UseShellExecute = False})
            ff.WaitForExit()
        End Using
        ' Row 1 holds the video and row 2 the audio.
        File.WriteAllText(Path.Combine(folder, "data", "JaldaLia10.db"), TabelLagu(video, audio))

        Lari(folder, "IconGenerator.exe")

        Dim baris As String() = Split(File.ReadAllText(Path.Combine(folder, "data", "JaldaLia10.db")), Environment.NewLine)
        ' Column 15 is Icon, and its backslashes become slashes so it can be compared with the
        ' Path.Combine result.
        Dim ikonVideo As String = Split(baris(1), vbTab)(15).Replace("\", "/")
        Dim ikonAudio As String = Split(baris(2), vbTab)(15).Replace("\", "/")
        Assert.Equal(Path.Combine(folder, "ICON_CAPTURE", "klip.jpg"), ikonVideo)
        Assert.True(New FileInfo(ikonVideo).Length > 0)
        ' The audio row gets the fixed audio_file.png, not a name taken from its own file.
        Assert.Equal(Path.Combine(folder, "ICON_CAPTURE", "audio_file.png"), ikonAudio)
        Assert.True(File.Exists(ikonAudio))
    End Sub
End Class
