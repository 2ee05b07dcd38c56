' Wraps a list of Product items as an XML document root and moves it between object form, XML
' strings and files. Serialize renders the object through a shared XmlSerializer. SaveToFile
' writes that text out, and LoadFromFile reads a file whole and passes its text to the string
' Deserialize. Each throwing method has a Boolean companion that resets its ByRef outputs and
' turns any exception into a False result plus the caught exception.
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
Public Class ProductsList
    
    ''' <summary>
    ''' This starts empty rather than Nothing, so a freshly built list serializes with no Product
    ''' elements and accepts Add straight away.
    ''' </summary>
    Private productField As List(Of Product)

    Public Sub New()
        Me.productField = New List(Of Product)()
    End Sub
    
    ''' <summary>
    ''' Without an array wrapper, each Product in the list becomes its own Product element directly
    ''' under the root, in list order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Product", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property Product() As List(Of Product)
        Get
            Return Me.productField
        End Get
        Set
            Me.productField = value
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

            ' After writing, the stream position sits at the end of the XML.
            Serializer.Serialize(memoryStream, Me)

            ' Rewinding to the start is required, or ReadToEnd would find nothing left to read and
            ' return an empty string.
            memoryStream.Seek(0, SeekOrigin.Begin)

            xmlReader = New StreamReader(memoryStream)

            xmlString = xmlReader.ReadToEnd()
        Finally
            ' Disposing the reader also closes the memory stream, so the second Dispose below has
            ' nothing left to release.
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
    ''' Deserializes workflow markup into an ProductsList object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output ProductsList object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsList, ByRef exception As Exception) As Boolean
        ' Both outputs are set to Nothing before trying, so the caller never sees a value left
        ' over from an earlier call.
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
    ''' Convenience form that drops the exception and reports only success or failure.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsList) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ProductsList
        Dim stringReader As StringReader = Nothing
        Try
            stringReader = New StringReader(xml)
            ' The serializer reads from an XmlReader over the string, and its Object result is
            ' cast to ProductsList.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), ProductsList)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
        exception = Nothing
        Try
            ' This goes through the Overridable single-argument SaveToFile, so a derived class's
            ' version runs here too.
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
            ' An existing file at this path is truncated and rewritten.
            streamWriter = fileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            ' Close flushes the text on the normal path, and the Dispose in Finally covers an
            ' exception thrown before it.
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsList, ByRef exception As Exception) As Boolean
        exception = Nothing
        ' This uses the same pattern as Deserialize: a missing file, a locked file or bad XML all
        ' come back as False with the exception.
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsList) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As ProductsList
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            ' The file is read completely before parsing, so parsing works on an in-memory string.
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            ' This reuses the string Deserialize, so XML from a file and XML from a string are
            ' parsed the same way.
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
            ' The serializer is created on the first call and reused, because building an
            ' XmlSerializer for a type is costly.
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(ProductsList))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

End Class
End Namespace
