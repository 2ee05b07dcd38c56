Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The updater's side of SimplyFact's cEncrypt: the same registration hash, MD5 of the text followed
''' by the processor id, in lower-case hex. (cEncrypt itself reports its errors to SimplyFact's main
''' window, which the updater does not have, so only this member is built here.)
''' </summary>
Public Class EncryptClass
    Public Shared Function GenerateRegisterMD5Hash(ByVal SourceText As String) As String
        SourceText &= hwInfo.GetProcessorId
        Dim Md5 As New MD5CryptoServiceProvider()
        Dim ByteHash() As Byte = Md5.ComputeHash(Encoding.UTF8.GetBytes(SourceText))
        Return Replace(BitConverter.ToString(ByteHash), "-", "").ToLower()
    End Function
End Class
