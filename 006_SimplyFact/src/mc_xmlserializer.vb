Imports System.IO
Imports System.Xml.Serialization

Public Class mc_xmlserializer

#Region "Constructors"
    Public Sub New(ByVal title As String)
        m_title = title
    End Sub

#End Region

#Region "Private Members"
    Private m_title As String
    Private m_userAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SimplyFact"
#End Region

#Region "Methods"

    ''' <summary>
    ''' The XmlSerializer is built for whichType, so whichObject must be of that type. Any failure,
    ''' including a bad destination path, returns False.
    ''' </summary>
    Public Function SerializeMeToFile(ByVal whichObject As Object, ByVal whichType As Type, ByVal whichDestFileName As String) As Boolean
        Try
            Using fileStream As Stream = File.Create(whichDestFileName)
                Dim objectExporter As New XmlSerializer(whichType)
                objectExporter.Serialize(fileStream, whichObject)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function deSerializeToType(ByVal whichXmlFile As String, ByVal whichType As Type) As Object
        ' This runs before the file check and outside the Try, so whichType needs a public
        ' parameterless constructor or the call throws. The instance made here is never returned
        ' when the file is missing.
        Dim result As Object = Activator.CreateInstance(whichType)
        If File.Exists(whichXmlFile) Then
            Try
                Using fileStream As Stream = File.OpenRead(whichXmlFile)
                    Dim objectImporter As New XmlSerializer(whichType)
                    result = objectImporter.Deserialize(fileStream)
                End Using
                ' A missing file, a read error or a format error all end at the final Return
                ' Nothing.
                Return result
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

#End Region
End Class
