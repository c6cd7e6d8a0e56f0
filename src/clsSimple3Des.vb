Option Strict On
Option Explicit On
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' TripleDES keyed by a text: the key and IV are cut from the text's SHA1 hash. Encrypted text
''' travels as Base64.
''' </summary>
Public NotInheritable Class clsSimple3Des

    ''' <summary>
    ''' The provider keeps the key and IV set once in the constructor. EncryptData and DecryptData
    ''' both build their transforms from it, so text only decrypts with an instance made from the
    ''' same key text.
    ''' </summary>
    Private ReadOnly TripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        ' KeySize is in bits, so the default 192 gives 24 bytes; the 20-byte SHA1 hash is then
        ' extended by four zero bytes.
        TripleDes.Key = TruncateHash(key, TripleDes.KeySize \ 8)
        ' The IV comes from a constant text, so every instance shares it whatever the key;
        ' BlockSize 64 gives 8 bytes.
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
    End Sub

    Private Shared Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim hash As Byte()
        Using sha1 As New SHA1CryptoServiceProvider
            hash = sha1.ComputeHash(Encoding.Unicode.GetBytes(key))
        End Using
        ' ReDim Preserve cuts the hash to length bytes, or pads it with zeros when length exceeds
        ' the hash size.
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        ' DecryptData decodes with the same UTF-16 encoding, two bytes a character.
        Dim plaintextBytes As Byte() = Encoding.Unicode.GetBytes(plaintext)
        Using ms As New MemoryStream
            Using encStream As New CryptoStream(ms, TripleDes.CreateEncryptor(), CryptoStreamMode.Write)
                encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
                ' FlushFinalBlock writes the padded last block before ms is read; without it the
                ' output would lose its final block.
                encStream.FlushFinalBlock()
                Return Convert.ToBase64String(ms.ToArray)
            End Using
        End Using
    End Function

    ''' <summary>Throws a CryptographicException when the text was encrypted with another key.</summary>
    Public Function DecryptData(ByVal encryptedtext As String) As String
        ' Text that is not valid Base64 throws a FormatException here.
        Dim encryptedBytes As Byte() = Convert.FromBase64String(encryptedtext)
        Using ms As New MemoryStream
            Using decStream As New CryptoStream(ms, TripleDes.CreateDecryptor(), CryptoStreamMode.Write)
                decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
                decStream.FlushFinalBlock()
                Return Encoding.Unicode.GetString(ms.ToArray)
            End Using
        End Using
    End Function

End Class
