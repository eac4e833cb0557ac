' Keeps one TCP connection to a server for a room, logs in with the room index, and reacts to
' tab-separated text commands it receives, such as a server time, sound-check start or stop, and
' exit, restart or shutdown. KoneksiAnda opens the connection and runs the read loop for as long
' as it lasts, and the two NgirimPesan overloads write framed messages on the same stream. The
' shared terputus flag decides whether KoneksiAnda builds a new client and whether a time request
' is sent, so calling KoneksiAnda again after a drop reconnects.
Imports System.Net.Sockets
Imports Protokolku
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.IO

Module ModulAnda

    Friend client As TcpClient
    Friend sedangNgirimPesan As Boolean = False
    ''' <summary>
    ''' Starts true so the first KoneksiAnda call creates the client.
    ''' </summary>
    Private terputus As Boolean = True

    Friend IPServerKANDA As String = ""
    Friend IndeksRoomKANDA As Integer = 0
    ''' <summary>
    ''' Holds received bytes that are not yet a whole frame between reads, so a message split across
    ''' reads is joined back together.
    ''' </summary>
    Friend received As New List(Of Byte)
    Friend WaktuServerKAnda As Date
    Friend NamaTamuKAnda As String = ""
    Friend DurasiDetikKAnda As Integer = 0

    Friend WaktuCekSound As Integer = 15
    Friend SedangCheckSound As Boolean = False
    Friend WaktuMulaiCheckSound As DateTime

    Friend Async Function NgirimPesan(ByVal keterangan As String, ByVal isina() As Byte) As Task
        ' Polls every 10 ms until the other send finishes, so two frames are never written into
        ' the stream at once.
        While sedangNgirimPesan
            Await Task.Delay(10)
        End While
        Try
            If client Is Nothing OrElse client.Connected = False Then Exit Try
            Dim stream As NetworkStream = client.GetStream
            Dim kirim() As Byte = Protokolku.Protokolku.keByte(keterangan, isina)
            Try
                sedangNgirimPesan = True
                Await stream.WriteAsync(kirim, 0, kirim.Length)
            Catch ioEx As IOException
            Catch disposedEx As ObjectDisposedException
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        ' Cleared even when nothing was sent or the write failed, so later sends are not blocked
        ' forever.
        sedangNgirimPesan = False
    End Function

    Friend Async Function NgirimPesan(ByVal keterangan As String, ByVal isina As String) As Task
        While sedangNgirimPesan
            Await Task.Delay(10)
        End While
        ' Set before the connection check, unlike the byte overload, which sets it just before
        ' writing.
        sedangNgirimPesan = True
        Try
            If client Is Nothing OrElse client.Connected = False Then Exit Try
            Dim stream As NetworkStream = client.GetStream
            Dim kirim() As Byte = Protokolku.Protokolku.keByte(keterangan, System.Text.Encoding.UTF8.GetBytes(isina))
            Try
                Await stream.WriteAsync(kirim, 0, kirim.Length)
            Catch ioEx As IOException
            Catch disposedEx As ObjectDisposedException
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        sedangNgirimPesan = False
    End Function

    Friend Async Sub PanggilWaktuServerAsync()
        ' Nothing is sent while disconnected, so the call at the top of KoneksiAnda only sends on
        ' a live link.
        If terputus Then Exit Sub
        Await NgirimPesan("GetWaktuServer", New Byte() {0})
    End Sub

    Friend Async Sub KoneksiAnda()
        PanggilWaktuServerAsync()

        ' A new client is made only when disconnected; a live or pending connection already has its
        ' read loop running or starting.
        If terputus Then client = New TcpClient Else Exit Sub
        terputus = False
        Try
            Await client.ConnectAsync(IPServerKANDA, 55001)
            If client.Connected Then
                Await NgirimPesan("Login" & vbTab & IndeksRoomKANDA.ToString, New Byte() {0})
                Dim stream As NetworkStream = client.GetStream
                While client.Connected
                    ' A fresh buffer of ReceiveBufferSize bytes is allocated for each read.
                    Dim data(0 To CInt(client.ReceiveBufferSize - 1)) As Byte
                    Dim bytesRead As Integer = Await stream.ReadAsync(data, 0, data.Length)
                    If bytesRead > 0 Then
                        ' Bytes accumulate across reads. Each whole frame at the front, by its
                        ' length field, is taken off and handled, so a partial frame waits for more
                        ' data and the start of the next one is kept.
                        received.AddRange(data.Take(bytesRead))
                        While received.Count > 5
                            ' The frame length is a 32-bit value at offset 1, and a whole frame is
                            ' that value plus 6 bytes. For example, with a field of 10 and 12
                            ' bytes buffered, 12 < 16, so the loop waits for more data.
                            Dim panjangPesan As Integer = BitConverter.ToInt32(received.ToArray, 1)
                            If panjangPesan < 0 OrElse received.Count < panjangPesan + 6 Then Exit While
                            Dim pesan() As Byte = received.GetRange(0, panjangPesan + 6).ToArray
                            received.RemoveRange(0, pesan.Length)
                            ' A frame that fails the check is already removed from the buffer, so
                            ' it is dropped, not retried.
                            If Not Protokolku.Protokolku.IsMessageComplete(pesan) Then Continue While

                            Dim Keterangan As String = Protokolku.Protokolku.getKeterangan(pesan)
                            Dim Bytena() As Byte = Protokolku.Protokolku.getBytena(pesan)

                            If Keterangan.StartsWith("ShareLoc") Then

                            ElseIf Keterangan.StartsWith("WaktuServer") Then
                                Dim split As String() = Regex.Split(Keterangan, vbTab)
                                ' A time is taken only when the text splits into exactly two
                                ' parts. A parse failure keeps the previous WaktuServerKAnda.
                                If split.Count = 2 Then
                                    Try
                                        WaktuServerKAnda = Date.ParseExact(split(1), "yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                                    Catch
                                    End Try
                                End If
                            ElseIf Keterangan.StartsWith("JawabanPOS") Then
                                Dim split As String() = Regex.Split(Keterangan, vbTab)
                                If split.Count = 2 Then

                                End If
                            ElseIf Keterangan.StartsWith("Background") Then

                            ElseIf Keterangan.StartsWith("Logo") Then

                            ElseIf Keterangan.StartsWith("Check-In") Then
                                PanggilWaktuServerAsync()

                            ElseIf Keterangan.StartsWith("Check-Sound") Then
                                ' Records when the sound check began, together with the flag that
                                ' Stop-Check-Sound clears.
                                WaktuMulaiCheckSound = Now
                                SedangCheckSound = True

                            ElseIf Keterangan.StartsWith("Stop-Check-Sound") Then
                                SedangCheckSound = False

                            ElseIf Keterangan.StartsWith("Check-Out") Then

                            ElseIf Keterangan.StartsWith("Keluar") Then
                                ' Tuhu2Ndarat is set before exiting, as on the lock screen's close
                                ' path.
                                Tuhu2Ndarat = True
                                Application.Exit()

                            ElseIf Keterangan.StartsWith("Restart") Then
                                Tuhu2Ndarat = True
                                ' Restarts the machine at once, through the system shutdown
                                ' command with zero delay.
                                Process.Start("shutdown", "-r -t 00")

                            ElseIf Keterangan.StartsWith("ShutDown") Then
                                Tuhu2Ndarat = True
                                Process.Start("shutdown", "-s -t 00")

                            ElseIf Keterangan.StartsWith("TAMBAHFAV") Then

                            End If
                        End While
                    Else
                        ' A read of 0 bytes means the peer closed the connection, so the link is
                        ' marked disconnected for the next KoneksiAnda call.
                        client.Close()
                        terputus = True
                        Exit While
                    End If
                End While

            End If
        Catch ex As ObjectDisposedException
            ' Here the client is already disposed, so only the flag is reset.
            terputus = True
        Catch ex As Exception
            terputus = True
            client.Close()
        End Try
    End Sub


End Module
