Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
''' <summary>
''' Both functions use DES in its default CBC mode with the same fixed IV and the same
''' eight-character key prefix, so text from EncryptMessage decrypts with DecryptMapFile.
''' </summary>
Module Encryption

    Public Function EncryptMessage(Data As String) As String

        Try

            Dim IV As Byte() = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

            Dim Key = "KEY_PLACEHOLDER"
            Dim Key_Bytes() As Byte
            Dim Data_Bytes() As Byte
            ' DES takes an eight-byte key, so only the first eight characters of the key are kept.
            Key_Bytes = System.Text.Encoding.UTF8.GetBytes(Left(Key, 8))
            Data_Bytes = System.Text.Encoding.UTF8.GetBytes(Data)
            Dim DES As New DESCryptoServiceProvider()
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, DES.CreateEncryptor(Key_Bytes, IV), CryptoStreamMode.Write)
            cs.Write(Data_Bytes, 0, Data_Bytes.Length)
            ' Writes the final padded block; without it the last block would be missing from ms.
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray())

        Catch ex As Exception
            ' Any failure yields this fixed marker instead of Base64, so callers must check for
            ' it.
            Return "EncryptMessageError"
        End Try

    End Function

    Public Function DecryptMapFile(ByRef DataLine As String) As String

        Try
            Dim IV As Byte() = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
            Dim Data_Bytes(DataLine.Length) As Byte

            Dim Key = "KEY_PLACEHOLDER"
            Dim Key_bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Left(Key, 8))

            Dim DES As New DESCryptoServiceProvider()

            Data_Bytes = Convert.FromBase64String(DataLine)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, DES.CreateDecryptor(Key_bytes, IV), CryptoStreamMode.Write)

            cs.Write(Data_Bytes, 0, Data_Bytes.Length)
            cs.FlushFinalBlock()
            Return Encoding.UTF8.GetString(ms.ToArray())

        Catch ex As Exception
            Log_Message("E     DecryptMapFileException:" & ex.ToString)
            ' Failures are logged and return an empty string, which looks the same as decrypting
            ' an empty plaintext.
            Return ""
        End Try

    End Function


End Module
