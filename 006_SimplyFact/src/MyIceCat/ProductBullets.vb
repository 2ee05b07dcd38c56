' Holds a list of ProductBulletGroup items as the root of an XML document, and converts it to and
' from XML text and files. Every path runs through one shared XmlSerializer. Serialize writes the
' object to memory and reads it back as a string. SaveToFile writes that string to disk, and
' LoadFromFile reads a file's text and hands it to the string Deserialize. The Boolean overloads
' wrap the throwing ones and report failure through their return value and an exception argument
' instead of throwing.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel


Namespace MyIceCat
''' <summary>
'''Serializable class
'''</summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProductBullets
    
    ''' <summary>
    ''' The constructor sets this to an empty list, so callers can Add groups at once, but the
    ''' setter can still replace it with Nothing.
    ''' </summary>
    Private productBulletGroupField As List(Of ProductBulletGroup)

    Public Sub New()
        Me.productBulletGroupField = New List(Of ProductBulletGroup)()
    End Sub
    
    ''' <summary>
    ''' XmlElement with no XmlArray wrapper writes each list item as a repeated ProductBulletGroup
    ''' element directly under the root, and reading collects every such element back into the list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ProductBulletGroup", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property ProductBulletGroup() As List(Of ProductBulletGroup)
        Get
            Return Me.productBulletGroupField
        End Get
        Set
            Me.productBulletGroupField = value
        End Set
    End Property
    

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public Overridable Function Serialize() As String
        Dim xmlString As String = Nothing
        Dim memoryStream As MemoryStream = Nothing
        Dim xmlReader As StreamReader = Nothing

        Try
            memoryStream = New MemoryStream()

            Serializer.Serialize(memoryStream, Me)

            ' The serializer leaves the position at the end of what it wrote, so without this
            ' rewind ReadToEnd would return an empty string.
            memoryStream.Seek(0, SeekOrigin.Begin)

            ' StreamReader takes the encoding from a byte order mark if one is present, otherwise
            ' it reads UTF-8.
            xmlReader = New StreamReader(memoryStream)

            xmlString = xmlReader.ReadToEnd()
        Finally
            If Not (xmlReader Is Nothing) Then
                xmlReader.Dispose()
            End If
            If Not (memoryStream Is Nothing) Then
                memoryStream.Dispose()
            End If
        End Try
        Return xmlString
    End Function

    ''' <summary>
    ''' Deserializes workflow markup into an ProductBullets object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output ProductBullets object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductBullets, ByRef exception As Exception) As Boolean
        ' Both outputs are cleared first, so a failed call leaves obj as Nothing and a successful
        ' one leaves exception as Nothing.
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like the three-argument form but discards the exception, so the caller learns only
    ''' True or False.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductBullets) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ProductBullets
        Dim stringReader As StringReader = Nothing
        Try
            ' A Nothing xml throws here before stringReader is assigned, so the Finally block
            ' skips Dispose.
            stringReader = New StringReader(xml)
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), ProductBullets)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
        exception = Nothing
        Try
            ' This calls the Overridable single-argument SaveToFile, so a subclass override also
            ' changes this path.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As StreamWriter = Nothing
        Try
            Dim xmlString As String = Serialize()
            ' CreateText creates the file or overwrites an existing one.
            Dim fileInfo As New FileInfo(fileName)
            streamWriter = fileInfo.CreateText()
            ' WriteLine puts a line break after the XML, so the file ends one newline longer than
            ' the string from Serialize.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductBullets, ByRef exception As Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductBullets) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As ProductBullets
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            ' FileMode.Open requires the file to exist and throws otherwise, and the file is
            ' opened for reading only.
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            ' The whole text is read and both handles are closed before parsing, so the file is
            ' released even if the XML turns out to be invalid.
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If Not (file Is Nothing) Then
                file.Dispose()
            End If
            If Not (sr Is Nothing) Then
                sr.Dispose()
            End If

        End Try
    End Function

#Region "XmlSerializer"
    ''' <summary>
    ''' This is the cached serializer for this type, shared by every instance and every method of
    ''' the class.
    ''' </summary>
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            ' The serializer is built on first use and then reused, because building an
            ' XmlSerializer for a type is costly.
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(ProductBullets))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

    
End Class
End Namespace
