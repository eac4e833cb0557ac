Imports System.Text
Imports Xunit
Imports P = Protokolku.Protokolku

Public Class ProtokolkuTests
    <Fact>
    Sub BingkaiBolakBalik()
        ' The expected length adds one start byte, two 4-byte fields, the 5-byte label, the 3-byte
        ' payload and one end byte.
        Dim bingkai As Byte() = P.keByte("Login", {7, 8, 9})
        Assert.Equal(1 + 4 + 4 + 5 + 3 + 1, bingkai.Length)
        Assert.True(P.IsMessageComplete(bingkai))
        Assert.Equal("Login", P.getKeterangan(bingkai))
        Assert.Equal(New Byte() {7, 8, 9}, P.getBytena(bingkai))
        ' A tab and a non-ASCII letter in the label survive, with an empty payload.
        Assert.Equal("WaktuServer" & vbTab & "ü", P.getKeterangan(P.keByte("WaktuServer" & vbTab & "ü", New Byte() {})))
    End Sub

    <Theory>
    <InlineData("pendek")>
    <InlineData("panjang salah")>
    <InlineData("tanpa SOH")>
    <InlineData("tanpa EOF")>
    Sub BingkaiRusakTidakLengkap(rusak As String)
        Dim b As Byte() = P.keByte("ab", {1, 2, 3})
        ' Each case spoils a valid 15-byte frame: too few bytes, the field at byte 1, the first
        ' byte or the last.
        Select Case rusak
            Case "pendek" : b = {1, 1, 0, 0, 0, 4}
            Case "panjang salah" : b(1) = 10
            Case "tanpa SOH" : b(0) = 0
            Case "tanpa EOF" : b(b.Length - 1) = 0
        End Select
        Assert.False(P.IsMessageComplete(b))
    End Sub

    <Theory>
    <InlineData(6, 15)>
    <InlineData(100, 15)>
    <InlineData(-1, 15)>
    <InlineData(2, 8)>
    Sub PanjangLabelDiLuarBatasMemberiKosong(panjangLabel As Integer, panjangBingkai As Integer)
        Dim b As Byte() = P.keByte("ab", {1, 2, 3})
        ' The label length sits at byte 5; 6 would cover the end byte.
        BitConverter.GetBytes(panjangLabel).CopyTo(b, 5)
        ' Case (2, 8) keeps the true length but cuts the frame before that field ends.
        If panjangBingkai < b.Length Then ReDim Preserve b(panjangBingkai - 1)
        Assert.Equal("", P.getKeterangan(b))
        Assert.Empty(P.getBytena(b))
    End Sub
End Class
