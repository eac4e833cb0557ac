' Builds and parses a framed message: an SOH byte, a 4-byte count, a 4-byte description length,
' the UTF-8 description, the payload and a closing EOF byte. keByte writes a frame, and
' IsMessageComplete checks that a buffered frame is whole before getKeterangan and getBytena read
' it. Integers use BitConverter's machine byte order.
Imports System.Text

Public Class Protokolku
    Const SOH As Byte = 1
    Const EOF As Byte = 4
    Public Keterangan As String
    Public Isi As Byte()

    Public Shared Function IsMessageComplete(data As IEnumerable(Of Byte)) As Boolean
        Dim data_bytes As Integer = data.Count
        If data_bytes > 5 Then
            If data(0) = SOH AndAlso data(data_bytes - 1) = EOF Then
                Dim data_len As Integer = BitConverter.ToInt32(data.ToArray, 1)
                ' The count is description plus payload plus 4, so a whole frame is count + 6
                ' bytes; for example, "ab" with one payload byte gives count 7 and 13 bytes.
                If data_len = data_bytes - 6 Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    Public Shared Function getKeterangan(data As Byte()) As String
        Dim ket As String = ""
        If data.Length > 8 Then
            Dim panjangnya As Integer = BitConverter.ToInt32(data, 5)
            ' The strict "<" leaves room for the trailing EOF, and a bad length yields an empty
            ' string.
            If panjangnya >= 0 AndAlso panjangnya < data.Length - 9 Then
                ket = Encoding.UTF8.GetString(data, 9, panjangnya)
            End If
        End If
        Return ket
    End Function

    Public Shared Function getBytena(data As Byte()) As Byte()
        Dim dati As New List(Of Byte)
        If data.Length > 8 Then
            Dim panjang_ket As Integer = BitConverter.ToInt32(data, 5)
            If panjang_ket >= 0 AndAlso panjang_ket < data.Length - 9 Then
                dati = data.ToList
                dati.RemoveAt(dati.Count - 1)
                ' Removing EOF, then the 9 header bytes and the description, leaves only the
                ' payload.
                dati.RemoveRange(0, 9 + panjang_ket)
            End If
        End If
        Return dati.ToArray
    End Function

    Public Sub New(ket As String, isina As Byte())
        Me.Keterangan = ket
        Me.Isi = isina
    End Sub

    Public Sub New(ket As String)
        Me.Keterangan = ket
    End Sub

    Public Shared Function keByte(keterangenna As String, isina As Byte()) As Byte()
        Dim list As New List(Of Byte)
        Dim bytket As Byte() = Encoding.UTF8.GetBytes(keterangenna)
        Dim hitung As Int32 = bytket.Length + isina.Length + 4
        list.Add(SOH)
        list.AddRange(BitConverter.GetBytes(hitung))
        list.AddRange(BitConverter.GetBytes(bytket.Length))
        list.AddRange(bytket)
        list.AddRange(isina)
        list.Add(EOF)
        Return list.ToArray
    End Function

End Class
