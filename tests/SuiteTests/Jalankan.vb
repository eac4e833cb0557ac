Imports System.IO

' Lays out a run folder from a part's build output and starts the program in it under Mono,
' with MONO_IOMAP=all for the Windows paths in the code and LANG=C.
Friend Module Jalankan
    ' The tests sit in tests/SuiteTests/bin/<Configuration>/net48/; the parts beside tests/.
    Private ReadOnly FolderTes As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
    Friend ReadOnly Akar As String = FolderTes.Parent.Parent.Parent.Parent.Parent.FullName
    Private ReadOnly Konfigurasi As String = FolderTes.Parent.Name

    ' A new temp folder holding bin/<Configuration>/net48 of the part, e.g. "CronDorreza20".
    Function FolderBaru(bagian As String, ParamArray subFolder As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ktv_" & Guid.NewGuid.ToString("N"))
        Dim asal As String = Path.Combine(Akar, bagian, "src", "bin", Konfigurasi, "net48")
        Directory.CreateDirectory(folder)
        For Each f As String In Directory.GetFiles(asal)
            File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
        Next
        For Each s As String In subFolder
            Directory.CreateDirectory(Path.Combine(folder, s))
        Next
        Return folder
    End Function

    Function Stub(nama As String) As String
        Return Path.Combine(Akar, "stubs", nama)
    End Function

    ' lingkungan: more environment variables for the program, if any.
    Function Mulai(folder As String, exe As String, Optional argumen As String = "", Optional lingkungan As IDictionary(Of String, String) = Nothing) As Process
        Dim psi As New ProcessStartInfo("mono", exe & " " & argumen) With {.WorkingDirectory = folder, .UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("LANG") = "C"
        If lingkungan IsNot Nothing Then
            For Each v As KeyValuePair(Of String, String) In lingkungan
                psi.EnvironmentVariables(v.Key) = v.Value
            Next
        End If
        Return Process.Start(psi)
    End Function

    ' Starts the program and waits for it to end by itself.
    Sub Lari(folder As String, exe As String, Optional argumen As String = "")
        Using p As Process = Mulai(folder, exe, argumen)
            If Not p.WaitForExit(90000) Then p.Kill() : Throw New TimeoutException(exe)
        End Using
    End Sub

    ' A song table: header and rows of 16 columns, column 4 the path given.
    Function TabelLagu(ParamArray path As String()) As String
        Dim baris As New List(Of String) From {"Judul" & vbTab & "Penyanyi" & vbTab & "Bahasa" & vbTab & "Kategori" & vbTab & "Path" & vbTab & "TglUpdate" & vbTab & "FavCount" & vbTab & "C7" & vbTab & "Channel" & vbTab & "Gain" & vbTab & "EQ" & vbTab & "AudioTrack" & vbTab & "C12" & vbTab & "C13" & vbTab & "C14" & vbTab & "Icon"}
        For i As Integer = 0 To path.Length - 1
            baris.Add("Lagu " & i & vbTab & "Penyanyi" & vbTab & "INDONESIA" & vbTab & "POP" & vbTab & path(i) & vbTab & "2024-01-0" & (i + 1) & " 10:00:00" & vbTab & "0000" & vbTab & vbTab & "-1" & vbTab & "100" & vbTab & vbTab & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab)
        Next
        Return String.Join(Environment.NewLine, baris)
    End Function
End Module
