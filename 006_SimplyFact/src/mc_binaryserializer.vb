Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary

Public Class mc_binaryserializer
    Private m_title As String
    Private m_userAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"

    Public Sub New(title As String)
        m_title = title
    End Sub

    Public Function SerializeMe(whichObject As Object) As Boolean
        Try
            'write it to a file
            Dim aStream As Stream = File.Create(m_userAppFolder & "\" & m_title & ".xml")
            Dim binfor As New BinaryFormatter
            binfor.Serialize(aStream, whichObject)
            aStream.Close()

        Catch ex As Exception

        End Try
    End Function

    Public Function SerializeMeToFile(whichObject As Object, whichDestFileName As String) As Boolean
        Try
            'write it to a file
            Dim aStream As Stream = File.Create(whichDestFileName)
            Dim binfor As New BinaryFormatter
            binfor.Serialize(aStream, whichObject)
            aStream.Close()

        Catch ex As Exception

        End Try
    End Function

    Public Function deSerializeToType(whichXmlFile As String, whichType As System.Type) As Object
        Dim [myClass] As Object = Activator.CreateInstance(whichType)

        If File.Exists(whichXmlFile) Then
            Try
                'retrieve the class and read it
                Dim readStream As Stream = File.OpenRead(whichXmlFile)
                Dim binfor As New BinaryFormatter
                [myClass] = binfor.Deserialize(readStream)
                readStream.Close()

                'return the filled class
                Return [myClass]

            Catch ex As Exception

            End Try
        End If

        'return an empty class
        Return Nothing

    End Function
End Class
