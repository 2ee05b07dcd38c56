Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary

Public Class mc_binaryserializer
    Private m_title As String
    ''' <summary>
    ''' Files live under the ApplicationData folder in SimplyFact. File.Create does not create this
    ''' folder, so a missing folder makes the serialize calls return False.
    ''' </summary>
    Private m_userAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"

    Public Sub New(title As String)
        m_title = title
    End Sub

    ''' <summary>
    ''' Writes BinaryFormatter output, not XML text, to the title plus ".xml". The object graph must
    ''' be serializable, and any exception gives False.
    ''' </summary>
    Public Function SerializeMe(whichObject As Object) As Boolean
        Try
            'write it to a file
            Using aStream As Stream = File.Create(m_userAppFolder & "\" & m_title & ".xml")
                Dim binfor As New BinaryFormatter
                binfor.Serialize(aStream, whichObject)
            End Using
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SerializeMeToFile(whichObject As Object, whichDestFileName As String) As Boolean
        Try
            'write it to a file
            Dim aStream As Stream = File.Create(whichDestFileName)
            Dim binfor As New BinaryFormatter
            binfor.Serialize(aStream, whichObject)
            aStream.Close()
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Activator.CreateInstance runs before the Try, so a type without a public parameterless
    ''' constructor throws to the caller. A missing file or a failed read gives Nothing, and a
    ''' successful read returns the deserialized object whatever its type.
    ''' </summary>
    Public Function deSerializeToType(whichXmlFile As String, whichType As System.Type) As Object
        Dim [myClass] As Object = Activator.CreateInstance(whichType)

        If File.Exists(whichXmlFile) Then
            Try
                'retrieve the class and read it
                Using readStream As Stream = File.OpenRead(whichXmlFile)
                    Dim binfor As New BinaryFormatter
                    [myClass] = binfor.Deserialize(readStream)
                End Using

                'return the filled class
                Return [myClass]

            Catch ex As Exception

            End Try
        End If

        'return an empty class
        Return Nothing

    End Function
End Class
