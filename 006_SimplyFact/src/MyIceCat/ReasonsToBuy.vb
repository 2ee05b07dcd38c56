' Represents a list of ProductBullet items written as ReasonToBuy elements, and turns it into XML
' text or a file and back. One lazily built XmlSerializer serves every conversion. Serialize goes
' object to memory stream to string, SaveToFile writes that string, and LoadFromFile reads a file
' into a string and parses it with Deserialize. The overloads that return Boolean catch every
' exception from the throwing versions and hand it back through a ByRef argument.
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
Public Class ReasonsToBuy
    
    ''' <summary>
    ''' The element type is ProductBullet, while the XML element name comes from the attribute on
    ''' the property below, not from the type.
    ''' </summary>
    Private reasonToBuyField As List(Of ProductBullet)

    Public Sub New()
        ' An empty list is created here, so a new object serializes as a root with no ReasonToBuy
        ' children.
        Me.reasonToBuyField = New List(Of ProductBullet)()
    End Sub
    
    ''' <summary>
    ''' Each item is written as a ReasonToBuy element directly under the root, with no wrapper
    ''' element, and reading gathers all of them back in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ReasonToBuy", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property ReasonToBuy() As List(Of ProductBullet)
        Get
            Return Me.reasonToBuyField
        End Get
        Set
            Me.reasonToBuyField = value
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

            ' The serializer writes the bytes and leaves the position at their end.
            Serializer.Serialize(memoryStream, Me)

            ' Without moving back to offset zero, ReadToEnd would start at the end and return an
            ' empty string.
            memoryStream.Seek(0, SeekOrigin.Begin)

            xmlReader = New StreamReader(memoryStream)

            ' The reader detects a byte order mark if one was written and otherwise decodes UTF-8.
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
    ''' Deserializes workflow markup into an ReasonsToBuy object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output ReasonsToBuy object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ReasonsToBuy, ByRef exception As Exception) As Boolean
        ' The outputs are reset first, so on failure obj is Nothing and on success exception is
        ' Nothing.
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            ' Any exception is kept for the caller instead of being rethrown, for example
            ' malformed XML or a root element of another type.
            exception = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This form keeps only the True or False result and discards the exception.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ReasonsToBuy) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ReasonsToBuy
        Dim stringReader As StringReader = Nothing
        Try
            ' A Nothing xml throws in the StringReader constructor, and the Finally block then
            ' finds stringReader still Nothing.
            stringReader = New StringReader(xml)
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), ReasonsToBuy)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
        exception = Nothing
        Try
            ' This calls the Overridable SaveToFile, so an override in a subclass also applies to
            ' this form.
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
            ' This creates the file or truncates an existing one.
            streamWriter = fileInfo.CreateText()
            ' WriteLine adds a trailing line break after the serialized XML.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ReasonsToBuy, ByRef exception As Exception) As Boolean
        exception = Nothing
        ' The ByRef outputs are cleared first, and errors from the file or the parser are returned
        ' instead of thrown.
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ReasonsToBuy) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As ReasonsToBuy
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            ' FileMode.Open fails if the file is missing, and the file is opened for reading only.
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            ' Both handles are closed above before the text is parsed here.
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
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                ' The serializer is built on the first request and kept for later calls, so its
                ' cost is paid only once.
                sSerializer = New XmlSerializer(GetType(ReasonsToBuy))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

End Class
End Namespace
