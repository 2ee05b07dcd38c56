' Models a list of Supplier entries as the root element of an XML document and reads or writes it
' as a string or a file. All conversions share one XmlSerializer built on first use. Serialize
' produces the XML string, and SaveToFile writes that string to disk. LoadFromFile reads the file
' into a string and passes it to Deserialize. Each throwing method has a Boolean twin that catches
' the exception and returns it through a ByRef parameter.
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
Public Class SuppliersList
    
    ''' <summary>
    ''' The constructor gives this an empty list, so callers can Add suppliers without a null check,
    ''' but the setter accepts Nothing as well.
    ''' </summary>
    Private supplierField As List(Of Supplier)

    Public Sub New()
        Me.supplierField = New List(Of Supplier)()
    End Sub
    
    ''' <summary>
    ''' XmlElement without an array wrapper writes every Supplier in the list as its own Supplier
    ''' element directly under the root.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Supplier", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property Supplier() As List(Of Supplier)
        Get
            Return Me.supplierField
        End Get
        Set
            Me.supplierField = value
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

            ' The serializer writes into the memory stream and leaves the position at the end of
            ' the data.
            Serializer.Serialize(memoryStream, Me)

            ' This rewinds to the start so ReadToEnd sees the whole document, and without it the
            ' result would be an empty string.
            memoryStream.Seek(0, SeekOrigin.Begin)

            xmlReader = New StreamReader(memoryStream)

            xmlString = xmlReader.ReadToEnd()
        Finally
            ' Disposing the reader closes the memory stream under it as well, before the second
            ' Dispose runs.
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
    ''' Deserializes workflow markup into an SuppliersList object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output SuppliersList object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SuppliersList, ByRef exception As Exception) As Boolean
        ' Clearing the outputs first means a caller that ignores the result still gets obj as
        ' Nothing after a failure.
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            ' Bad markup, a root element that does not match and a Nothing string all end here as
            ' a False result.
            exception = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This overload is for callers that only need to know whether parsing worked.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SuppliersList) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As SuppliersList
        Dim stringReader As StringReader = Nothing
        Try
            stringReader = New StringReader(xml)
            ' The string is wrapped in an XmlReader for the shared serializer, and the Object it
            ' returns is cast to SuppliersList.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), SuppliersList)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
        exception = Nothing
        Try
            ' This dispatches to the Overridable single-argument SaveToFile, so a subclass can
            ' change how both forms save.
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
            ' This creates the file, or replaces the contents of an existing one.
            streamWriter = fileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            ' Close flushes the text on success, and the Finally Dispose still runs if an
            ' exception is thrown earlier.
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SuppliersList, ByRef exception As Exception) As Boolean
        exception = Nothing
        ' This works like the Deserialize wrapper: I/O and parse errors become False plus the
        ' caught exception.
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SuppliersList) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As SuppliersList
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            ' FileMode.Open throws when no file exists at the path, and the stream is opened for
            ' reading only.
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            ' The whole file becomes one string, and both handles are closed before any XML is
            ' parsed.
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            ' Parsing is delegated to the string Deserialize, so a file and a string behave the
            ' same.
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
                ' The first access creates the serializer and later accesses reuse it, which
                ' avoids rebuilding a costly XmlSerializer on every call.
                sSerializer = New XmlSerializer(GetType(SuppliersList))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

End Class
End Namespace
