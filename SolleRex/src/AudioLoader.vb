Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class AudioLoader
    Private ReadOnly TripleDes As New TripleDESCryptoServiceProvider
    Protected Friend Sub New()
    End Sub

    Private Function TruncateHash( _
    key As String, _
    length As Integer) As Byte()

        Dim hash() As Byte
        Using sha1 As New SHA1CryptoServiceProvider
            ' Hash the key.
            Dim keyBytes() As Byte = _
                Encoding.Unicode.GetBytes(key)
            hash = sha1.ComputeHash(keyBytes)
        End Using

        ' Truncate or pad the hash.
        ReDim Preserve hash(length - 1)
        Return hash
    End Function
    'EncryptData: Cipher-text string
    'Encrypts plain-text with triple-DES.
    Friend Function EncryptData(ByVal plaintext As String) As String
        ' Convert the plaintext string to a byte array. 
        Const PASS As String = "<ENCRYPTED_PASSPHRASE>"   ' Hash the password with SHA1.
        TripleDes.Key = TruncateHash(DecDec(PASS), TripleDes.KeySize \ 8)
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        Dim plaintextBytes() As Byte = _
           System.Text.Encoding.Unicode.GetBytes(plaintext)

        ' Create the stream.
        Dim ms As New System.IO.MemoryStream
        ' Create the encoder to write to the stream.
        Dim encStream As New CryptoStream(ms, _
           TripleDes.CreateEncryptor(), _
           System.Security.Cryptography.CryptoStreamMode.Write)

        ' Use the crypto stream to write the byte array to the stream.
        encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
        encStream.FlushFinalBlock()
        ' Convert the encrypted stream to a printable string.
        encStream.Dispose()
        Return Convert.ToBase64String(ms.ToArray)

    End Function
    'DecryptData: Plain-text string
    'Decrypts cipher-text with triple-DES.
    Friend Function DecryptData(ByVal encryptedtext As String) As String
        ' Convert the encrypted text string to a byte array. 
        Const PASS As String = "<ENCRYPTED_PASSPHRASE>"   ' Hash the password with SHA1.
        TripleDes.Key = TruncateHash(DecDec(PASS), TripleDes.KeySize \ 8)
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)

        ' Create the stream.
        Dim ms As New System.IO.MemoryStream
        ' Create the decoder to write to the stream.
        Dim decStream As New CryptoStream(ms, _
           TripleDes.CreateDecryptor(), _
           System.Security.Cryptography.CryptoStreamMode.Write)

        ' Use the crypto stream to write the byte array to the stream.
        decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
        decStream.FlushFinalBlock()
        'Close decStream
        decStream.Dispose()
        ' Convert the plaintext stream to a string.
        Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
    End Function


    Private Function DecDec(encryptedtext As String) As String
        Dim IPKomputer0 As String() = {"XX", "XX", "XX", "XX", "XX", "XX", "XX", "XX"}
        'Temp
        Dim IPKmp0Temp As String = ""
        For I0 As Integer = 0 To IPKomputer0.Count - 1
            IPKmp0Temp += ChrW("&H" & IPKomputer0(I0))
        Next
        TripleDes.Key = TruncateHash(IPKmp0Temp, TripleDes.KeySize \ 8)
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)

        ' Create the stream.
        Dim ms As New System.IO.MemoryStream
        ' Create the decoder to write to the stream.
        Dim decStream As New CryptoStream(ms, _
           TripleDes.CreateDecryptor(), _
           System.Security.Cryptography.CryptoStreamMode.Write)

        ' Use the crypto stream to write the byte array to the stream.
        decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
        decStream.FlushFinalBlock()
        'Close decStream
        decStream.Dispose()
        ' Convert the plaintext stream to a string.
        Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
    End Function

End Class
