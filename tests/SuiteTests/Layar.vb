Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Xunit

' A window of the X display: under Mono every control is a window named by its text.
Friend Class Jendela
    Public Id As String
    Public Nama As String
    Public Kotak As Rectangle
    Public Induk As Jendela
    Public Puncak As Jendela
    Public JumlahAnak As Integer

    Function Memuat(j As Jendela) As Boolean
        Dim a As Jendela = j.Induk
        While a IsNot Nothing
            If a Is Me Then Return True
            a = a.Induk
        End While
        Return False
    End Function
End Class

' SolleRex's song screen as X sees it (xwininfo, from x11-utils) and clicks sent to it (xdotool).
' Under Mono/X11 there is no TransparencyKey, so the stacked see-through layers hide each other and
' the pointer hits the top one. The input layer FormGrid still takes the mouse events sent straight
' to its panels: empty windows lying exactly over the panels of the layer that shows the texts.
Friend Module Layar
    ' ulang: a failed run is run again, up to ten times in all.
    Function Keluaran(exe As String, argumen As String, Optional ulang As Boolean = False) As String
        Dim psi As New ProcessStartInfo(exe, argumen) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Encoding.UTF8}
        ' The names hold UTF-8 text, such as the arrows of the playlist buttons.
        psi.EnvironmentVariables("LANG") = "C.UTF-8"
        For kali As Integer = 1 To 10
            Using p As Process = Process.Start(psi)
                Dim teks As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode = 0 OrElse Not ulang Then Return teks
            End Using
        Next
        Throw New InvalidOperationException(exe & " " & argumen)
    End Function

    Private ReadOnly PolaBaris As New Regex("^( +)(0x[0-9a-f]+) (?:""(.*)""|\(has no name\)): \(.*\) +(\d+)x(\d+)\+-?\d+\+-?\d+ +\+(-?\d+)\+(-?\d+)$", RegexOptions.Singleline)

    ' Every window, from `xwininfo -root -tree`: top-level windows are indented 5, each level 3 more.
    ' xwininfo stops part-way, and fails, when a window closes while it is read: it is read again.
    Function BacaLayar() As List(Of Jendela)
        Dim baris As New List(Of String)
        For Each b As String In Keluaran("xwininfo", "-root -tree", ulang:=True).Split(ControlChars.Lf)
            ' A name with line breaks goes on over the next lines.
            If baris.Count = 0 OrElse Regex.IsMatch(b, "^ +(0x|\d+ child)") Then baris.Add(b) Else baris(baris.Count - 1) &= vbLf & b
        Next
        Dim semua As New List(Of Jendela), jalur As New List(Of Jendela)
        For Each b As String In baris
            Dim m As Match = PolaBaris.Match(b)
            If Not m.Success Then Continue For
            Dim tingkat As Integer = (m.Groups(1).Length - 5) \ 3
            jalur.RemoveRange(tingkat, jalur.Count - tingkat)
            Dim j As New Jendela With {.Id = m.Groups(2).Value, .Nama = If(m.Groups(3).Success, m.Groups(3).Value, Nothing),
                .Kotak = New Rectangle(CInt(m.Groups(6).Value), CInt(m.Groups(7).Value), CInt(m.Groups(4).Value), CInt(m.Groups(5).Value)),
                .Induk = If(tingkat > 0, jalur(tingkat - 1), Nothing)}
            j.Puncak = If(tingkat > 0, jalur(0), j)
            If j.Induk IsNot Nothing Then j.Induk.JumlahAnak += 1
            jalur.Add(j)
            semua.Add(j)
        Next
        Return semua
    End Function

    ' The panels of the layer that shows the texts.
    Function PanelCari(pohon As List(Of Jendela)) As Jendela
        Return pohon.First(Function(j) j.Nama = "TITLE").Induk
    End Function

    Function PanelLagu(pohon As List(Of Jendela)) As Jendela
        Dim cari As Jendela = PanelCari(pohon)
        Return pohon.First(Function(j) j.Puncak Is cari.Puncak AndAlso j.Kotak.X = cari.Kotak.X AndAlso j.Kotak.Width = cari.Kotak.Width AndAlso j.Kotak.Bottom <= cari.Kotak.Y)
    End Function

    Function PanelTombolPL(pohon As List(Of Jendela)) As Jendela
        Return pohon.First(Function(j) j.Nama = "DEL").Induk
    End Function

    Function PanelPlayList(pohon As List(Of Jendela)) As Jendela
        Dim tombol As Jendela = PanelTombolPL(pohon)
        Return pohon.First(Function(j) j.Puncak Is tombol.Puncak AndAlso j.Kotak.X = tombol.Kotak.X AndAlso j.Kotak.Width = tombol.Kotak.Width AndAlso j.Kotak.Y >= tombol.Kotak.Bottom)
    End Function

    ' The names shown in a panel, top to bottom (a song row: title, then singer).
    Function Isi(dalam As Func(Of List(Of Jendela), Jendela)) As String()
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim panel As Jendela = dalam(pohon)
        Return pohon.Where(Function(j) j.Nama IsNot Nothing AndAlso panel.Memuat(j)).OrderBy(Function(j) j.Kotak.Y).ThenBy(Function(j) j.Kotak.X).Select(Function(j) j.Nama).ToArray()
    End Function

    ' Clicks the window named nama (inside the panel dalam gives, if any) once it is there.
    Sub KlikNama(nama As String, Optional dalam As Func(Of List(Of Jendela), Jendela) = Nothing, Optional kali As Integer = 1)
        For i As Integer = 1 To 50
            Dim pohon As List(Of Jendela) = BacaLayar()
            Dim panel As Jendela = If(dalam Is Nothing, Nothing, dalam(pohon))
            Dim j As Jendela = pohon.FirstOrDefault(Function(w) w.Nama = nama AndAlso (panel Is Nothing OrElse panel.Memuat(w)))
            If j IsNot Nothing Then
                Klik(pohon, j, kali)
                Return
            End If
            Thread.Sleep(200)
        Next
        Throw New InvalidOperationException("No window " & nama)
    End Sub

    ' Opens the small keyboard: a tap on the search box, which lies between CLR and ARTIST (PanelCariTB).
    Sub BukaKibod()
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim cari As Jendela = PanelCari(pohon)
        Dim clr As Jendela = pohon.First(Function(j) j.Nama = "CLR" AndAlso cari.Memuat(j))
        Dim artist As Jendela = pohon.First(Function(j) j.Nama = "ARTIST")
        Klik(pohon, New Jendela With {.Induk = cari, .Kotak = Rectangle.FromLTRB(clr.Kotak.Right, clr.Kotak.Y, artist.Kotak.X, clr.Kotak.Bottom)})
    End Sub

    ' A tap on the admin menu button, the top bar's first, left of FAVORITE (F9).
    Sub KlikMenu()
        Dim pohon As List(Of Jendela) = BacaLayar()
        Dim fav As Jendela = pohon.First(Function(j) j.Nama = "FAVORITE")
        Klik(pohon, New Jendela With {.Induk = fav.Induk, .Kotak = New Rectangle(5, fav.Kotak.Y, fav.Kotak.X - 10, fav.Kotak.Height)})
    End Sub

    ' A first tap after the song list was hidden only brings it back, so it taps again until the
    ' menu is there.
    Sub BukaMenuAdmin()
        For i As Integer = 1 To 3
            KlikMenu()
            If SolleRexJalan.Tunggu(Function() AdaNama("DATABASE"), 3) Then Return
        Next
        Throw New InvalidOperationException("No admin menu")
    End Sub

    Sub Ketik(ParamArray tombol As String())
        For Each t As String In tombol
            KlikNama(t)
        Next
    End Sub

    ' Sends the click to the input layer's panel under j, at j's middle. The input layer is the
    ' top-level window with an empty window over the playlist buttons. The events carry no time,
    ' so Mono takes two clicks in a row on one spot as a double click.
    Sub Klik(pohon As List(Of Jendela), j As Jendela, Optional kali As Integer = 1)
        Dim tombol As Jendela = PanelTombolPL(pohon)
        Dim lapisan As Jendela = pohon.First(Function(w) w.JumlahAnak = 0 AndAlso w.Kotak = tombol.Kotak AndAlso w.Puncak IsNot tombol.Puncak).Puncak
        Dim a As Jendela = j.Induk, panel As Jendela = Nothing
        While panel Is Nothing
            Dim kotak As Rectangle = a.Kotak
            panel = pohon.FirstOrDefault(Function(w) w.Puncak Is lapisan AndAlso w.JumlahAnak = 0 AndAlso w.Kotak = kotak)
            a = a.Induk
        End While
        Dim x As Integer = j.Kotak.X - panel.Kotak.X + j.Kotak.Width \ 2, y As Integer = j.Kotak.Y - panel.Kotak.Y + j.Kotak.Height \ 2
        Keluaran("xdotool", "mousemove --window " & panel.Id & " " & x & " " & y & " click " & If(kali > 1, "--repeat " & kali & " ", "") & "--window " & panel.Id & " 1")
        ' Time for the program to take it before the next look at the screen.
        Thread.Sleep(300)
    End Sub
End Module

' Windows that lie on top, such as dialogs and the admin menu, take the real pointer (XTEST).
Friend Module Dialog
    Function Terlihat(j As Jendela) As Boolean
        Return Keluaran("xwininfo", "-id " & j.Id).Contains("IsViewable")
    End Function

    ' The viewable windows named nama, top-most first; with dalam, only those in a top-level window
    ' that also holds a window named dalam (or is named so).
    Function Cari(nama As String, Optional dalam As String = Nothing) As List(Of Jendela)
        Dim pohon As List(Of Jendela) = BacaLayar()
        Return pohon.Where(Function(j) j.Nama = nama AndAlso (dalam Is Nothing OrElse pohon.Any(Function(d) d.Nama = dalam AndAlso d.Puncak Is j.Puncak)) AndAlso Terlihat(j)).ToList()
    End Function

    Function AdaNama(nama As String, Optional dalam As String = Nothing) As Boolean
        Return Cari(nama, dalam).Count > 0
    End Function

    ' Presses the left button at x, y of the screen: down, a moment, up.
    Sub TekanDi(x As Integer, y As Integer)
        Keluaran("xdotool", "mousemove " & x & " " & y & " mousedown 1")
        Thread.Sleep(200)
        Keluaran("xdotool", "mouseup 1")
        Thread.Sleep(300)
    End Sub

    ' Presses the top-most viewable window named nama, once it is there.
    Sub TekanNama(nama As String, Optional dalam As String = Nothing)
        For i As Integer = 1 To 50
            Dim j As Jendela = Cari(nama, dalam).FirstOrDefault()
            If j IsNot Nothing Then
                TekanDi(j.Kotak.X + j.Kotak.Width \ 2, j.Kotak.Y + j.Kotak.Height \ 2)
                Return
            End If
            Thread.Sleep(200)
        Next
        Throw New InvalidOperationException("No window " & nama)
    End Sub

    ' A message box of the program opens (its text is no window name); its OK closes it.
    Sub TutupPesan()
        Assert.True(SolleRexJalan.Tunggu(Function() AdaNama("OK", "SolleRex")))
        TekanNama("OK", "SolleRex")
        Assert.True(SolleRexJalan.Tunggu(Function() Not AdaNama("OK", "SolleRex")))
    End Sub

    ' Keys as xdotool names them ("Return", "ctrl+a", "F2"), to the window under the pointer.
    Sub Tombol(ParamArray nama As String())
        Keluaran("xdotool", "key " & String.Join(" ", nama))
        Thread.Sleep(300)
    End Sub

    Sub KetikTeks(teks As String)
        Keluaran("xdotool", "type -- """ & teks.Replace("\", "\\").Replace("""", "\""") & """")
        Thread.Sleep(300)
    End Sub
End Module
