' Holds a list of VirtualCategory items under one XML root element and converts that list to and
' from XML text and files. Serialize, Deserialize, SaveToFile and LoadFromFile all rely on a
' single XmlSerializer built on first use. Saving goes through Serialize and then a text file, and
' loading reads a file into a string and then calls the string Deserialize. The Boolean overloads
' catch all exceptions, returning False with the exception in a ByRef parameter, and they reset
' their outputs before trying.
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
Public Class VirtualCategories
    
    ''' <summary>
    ''' This is initialized in the constructor, so it starts empty, not Nothing, unless the setter
    ''' later assigns Nothing.
    ''' </summary>
    Private virtualCategoryField As List(Of VirtualCategory)

    Public Sub New()
        Me.virtualCategoryField = New List(Of VirtualCategory)()
    End Sub
    
    ''' <summary>
    ''' Every VirtualCategory in the list is written as a sibling VirtualCategory element directly
    ''' under the root, with no enclosing array element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("VirtualCategory", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property VirtualCategory() As List(Of VirtualCategory)
        Get
            Return Me.virtualCategoryField
        End Get
        Set
            Me.virtualCategoryField = value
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

            ' Writing leaves the memory stream positioned after the last byte.
            Serializer.Serialize(memoryStream, Me)

            ' This rewinds to the start, and without it ReadToEnd would read nothing and return an
            ' empty string.
            memoryStream.Seek(0, SeekOrigin.Begin)

            xmlReader = New StreamReader(memoryStream)

            ' The bytes are decoded using a byte order mark if one is present, otherwise as UTF-8.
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
    ''' Deserializes workflow markup into an VirtualCategories object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output VirtualCategories object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As VirtualCategories, ByRef exception As Exception) As Boolean
        ' Setting both outputs to Nothing first means their values match the returned Boolean in
        ' every case.
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            ' Any exception is kept for the caller, for example from malformed XML, a root element
            ' of another type, or a Nothing string.
            exception = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This overload reports only True or False and drops the exception.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As VirtualCategories) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As VirtualCategories
        Dim stringReader As StringReader = Nothing
        Try
            ' If xml is Nothing, this constructor throws, and the Finally block sees stringReader
            ' still unassigned.
            stringReader = New StringReader(xml)
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), VirtualCategories)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
        exception = Nothing
        Try
            ' This calls the Overridable SaveToFile, so a derived class that overrides it changes
            ' this overload too.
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
            Dim fileInfo As New FileInfo(fileName)
            ' CreateText makes a new file or truncates an existing one before writing.
            streamWriter = fileInfo.CreateText()
            ' The file ends with a line break after the XML that Serialize returned.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As VirtualCategories, ByRef exception As Exception) As Boolean
        exception = Nothing
        ' This follows the same try pattern: a missing or unreadable file and invalid XML all
        ' return False with the exception.
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As VirtualCategories) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As VirtualCategories
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            ' FileMode.Open requires an existing file, and access is read-only.
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            ' The text is parsed only after both handles have been closed, so the file is released
            ' before parsing.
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
    ''' This single serializer instance is shared across all VirtualCategories objects and all of
    ''' their methods.
    ''' </summary>
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            ' The serializer is created lazily on first use and then reused, because constructing
            ' an XmlSerializer for a type is costly.
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(VirtualCategories))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

End Class
End Namespace
