Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

''' <summary>
''' Turns a string into a Base64 DES ciphertext with a built-in key and a fixed IV, decrypts such
''' text back, and builds a machine-bound MD5 registration hash.
''' </summary>
Public Class cEncrypt
    Private m_toConvertString As String
    Private m_ExitPass As String
    Sub New()

    End Sub
    Sub New(ByVal StringToEncrypt As String)
        m_toConvertString = StringToEncrypt
    End Sub

#Region "Properties"
    ''' <summary>
    ''' An empty input returns "" without encrypting. Otherwise the value is encrypted again on
    ''' every read and also stored in m_ExitPass.
    ''' </summary>
    Public ReadOnly Property ExitPass As String
        Get
            If m_toConvertString.Length >= 1 Then
                m_ExitPass = Encrypt(m_toConvertString, "CHANGE_ME_KEY")
                Return m_ExitPass
            Else
                Return ""
            End If
        End Get
    End Property
#End Region

    ''' <summary>
    ''' This is the inverse of ExitPass, since both use the same key text and the same fixed IV.
    ''' Malformed Base64 or a wrong padding ends in the catch, which returns "".
    ''' </summary>
    Public Shared Function DecryptText(ByVal strText As String) As String
        Return Decrypt(strText, "CHANGE_ME_KEY")
    End Function

    Private Shared Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            ' Left keeps the first 8 characters of the key, and DES needs exactly 8 key bytes. A
            ' key that does not encode to 8 bytes makes CreateEncryptor throw, which lands in the
            ' catch.
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(strEncrKey, 8))
            Dim des As New DESCryptoServiceProvider
            Dim inputByteArray() As Byte = Encoding.UTF8.GetBytes(strText)
            Dim ms As New MemoryStream
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            ' With the default PKCS7 padding, a 5-byte input pads to one 8-byte block, which
            ' becomes 12 Base64 characters.
            Return Convert.ToBase64String(ms.ToArray)
        Catch ex As Exception
            main.err.appendError(ex, "Error while encrypting")
            Return ex.Message
        End Try
    End Function
    Private Shared Function Decrypt(ByVal strText As String, ByVal sDecrKey As String) As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(strText.Length) As Byte

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(sDecrKey, 8))
            Dim des As New DESCryptoServiceProvider
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch ex As Exception
            main.err.appendError(ex, "Error while decrypting")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The processor id is appended before hashing, so the same text produces different hashes on
    ''' machines with different processors.
    ''' </summary>
    Public Shared Function GenerateRegisterMD5Hash(ByVal SourceText As String) As String
        Dim myProcessorId As String = hwInfo.GetProcessorId
        SourceText &= myProcessorId
        Dim ue As New UnicodeEncoding()
        Dim ByteSourceText() As Byte = Encoding.UTF8.GetBytes(SourceText)
        Dim Md5 As New MD5CryptoServiceProvider()
        Dim ByteHash() As Byte = Md5.ComputeHash(ByteSourceText)
        ' BitConverter gives text like "9E-10-..." for the 16 hash bytes. Removing the dashes and
        ' lowercasing leaves 32 lowercase hex characters.
        Dim strReturn As String = Replace(BitConverter.ToString(ByteHash), "-", "").ToLower()
        Return strReturn
    End Function
End Class
