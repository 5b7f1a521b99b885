Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class TripleDES
    ' the triple des key (placeholder: set the 24-byte key here)
    Private m_key() As Byte = New Byte(23) {}

    ' the initialization vector (placeholder: set the 8-byte vector here)
    Private m_iv() As Byte = New Byte(7) {}

    ' the triple des provider and the string handler
    Private m_des As New TripleDESCryptoServiceProvider ' TripleDES Service Provider
    Private m_utf8 As New UTF8Encoding ' Utility Object

    Public Function Encrypt(ByVal input() As Byte) As Byte()
        Return Transform(input, m_des.CreateEncryptor(m_key, m_iv))
    End Function

    Public Function Decrypt(ByVal input() As Byte) As Byte()
        Return Transform(input, m_des.CreateDecryptor(m_key, m_iv))
    End Function

    Public Function Encrypt(ByVal text As String) As String
        Try
            Dim input() As Byte = m_utf8.GetBytes(text)
            Dim output() As Byte = Transform(input, m_des.CreateEncryptor(m_key, m_iv))
            Return Convert.ToBase64String(output)
        Catch
            Return ""
        End Try
    End Function

    Public Function Decrypt(ByVal text As String) As String
        Try
            Dim input() As Byte = Convert.FromBase64String(text)
            Dim output() As Byte = Transform(input, m_des.CreateDecryptor(m_key, m_iv))
            Return m_utf8.GetString(output)
        Catch
            Return ""
        End Try
    End Function

    Private Function Transform(ByVal input() As Byte, ByVal CryptoTransform As ICryptoTransform) As Byte()
        ' create the necessary streams
        Dim stream As CryptoStream
        Dim memStream As MemoryStream = New MemoryStream

        ' transform the bytes as requested
        stream = New CryptoStream(memStream, CryptoTransform, CryptoStreamMode.Write)
        stream.Write(input, 0, input.Length)
        stream.FlushFinalBlock()

        ' Read the memory stream and convert it back into byte array
        memStream.Position = 0
        Dim result(memStream.Length - 1) As Byte
        memStream.Read(result, 0, result.Length)

        ' close and release the streams
        memStream.Close()
        stream.Close()

        ' hand back the encrypted buffer
        Return result
    End Function

End Class
