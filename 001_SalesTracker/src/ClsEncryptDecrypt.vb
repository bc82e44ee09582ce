Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Public Class ClsEncryptDecrypt

    ''' <summary>
    ''' Fixed 24-byte key and 8-byte IV shared by Encrypt and Decrypt, so text decrypts only with
    ''' the same arrays it was encrypted with.
    ''' </summary>
    Private Shared key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, _
          12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
    Private Shared iv() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}

    'Encrypt Function
    Public Shared Function Encrypt(ByVal encrypttext As String) As String
        ' The UTF-8 bytes are encrypted with Triple DES using the provider's default CBC mode and
        ' PKCS7 padding, then Base64 encoded. Padding rounds up to the next 8-byte block: 5 bytes
        ' become 8 (12 Base64 characters), and 8 bytes become 16 (24 characters).
        Dim input() As Byte = (New _
                 System.Text.UTF8Encoding).GetBytes(encrypttext)
        Dim provider As New TripleDESCryptoServiceProvider
        Dim ct As ICryptoTransform = provider.CreateEncryptor(key, iv)
        Dim mStream As New MemoryStream
        Dim cStream As New CryptoStream(mStream, ct, _
                           CryptoStreamMode.Write)
        cStream.Write(input, 0, input.Length)
        cStream.FlushFinalBlock()
        mStream.Position = 0
        ' A VB array bound is the last index, so Length - 1 gives an array of exactly Length
        ' bytes.
        Dim output(CInt(mStream.Length - 1)) As Byte
        mStream.Read(output, 0, CInt(mStream.Length))
        cStream.Close()
        Encrypt = Convert.ToBase64String(output)
    End Function

    'Decrypt Function 
    Public Shared Function Decrypt(ByVal DecryptText As String) As String
        ' Reverses Encrypt. Input that is not valid Base64 throws a FormatException, and input not
        ' produced with this key and IV fails padding removal with a CryptographicException.
        Dim Obj As New UTF8Encoding
        Dim DecryptSrvObj1 As New TripleDESCryptoServiceProvider
        Dim DBCount As Long = DecryptText.Length
        Dim I As ICryptoTransform = DecryptSrvObj1.CreateDecryptor(key, iv)
        Dim btCityCode() As Byte = Convert.FromBase64CharArray(DecryptText, 0, CInt(DBCount))
        Dim mStreamObj5 As New MemoryStream
        Dim csDecryptObj2 As New CryptoStream(mStreamObj5, I,
         CryptoStreamMode.Write)

        csDecryptObj2.Write(btCityCode, 0, btCityCode.Length)
        csDecryptObj2.FlushFinalBlock()

        mStreamObj5.Position = 0
        Dim btDecrypt(CInt(mStreamObj5.Length - 1)) As Byte
        mStreamObj5.Read(btDecrypt, 0, CInt(mStreamObj5.Length))
        csDecryptObj2.Close()

        Dim obj1 As New UTF8Encoding
        Decrypt = obj1.GetString(btDecrypt)
    End Function


End Class
