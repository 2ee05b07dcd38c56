' Two XML-mapped root types are defined here: a full-text product search response holding a list
' of Product entries, and a vocabulary list holding
' FeatureValuesVocabularyListFeatureValuesVocabulary entries. Each class caches one shared
' XmlSerializer and offers the same round trip. SaveToFile calls Serialize and writes the text to
' disk. LoadFromFile reads the whole file into a string and passes it to Deserialize(String). The
' Boolean overloads wrap the throwing versions, catch any exception and return it through a ByRef
' parameter. VB names are case-insensitive, so Memorystream and memoryStream refer to the same
' local.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace MyIceCat
'<xs:element name="FulltextProductsSearchResponse">
'    <xs:complexType>
'      <xs:sequence>
'        <xs:element name="ProductsList">
'          <xs:complexType mixed="true">
'            <xs:sequence minOccurs="0" maxOccurs="unbounded">
'              <xs:element name="Product" type="Product" />
'            </xs:sequence>
'          </xs:complexType>
'        </xs:element>
'      </xs:sequence>
'    </xs:complexType>
'  </xs:element>
'</xs:schema>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
 System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
Public Class FulltextProductsSearchResponse
    Inherits Object
    ''' <summary>
    ''' Starts as an empty list, so new instances can have products added without a null check. The
    ''' setter can still replace it with another list or with Nothing.
    ''' </summary>
    Private productsListField As New System.Collections.Generic.List(Of Product)

    ''' <summary>
    ''' XmlArray wraps all products in one ProductsList element, with each entry written as a
    ''' Product child. Order 0 fixes its position within the root's sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0),
     System.Xml.Serialization.XmlArrayItemAttribute(GetType(Product), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)>
    Public Property ProductsList() As System.Collections.Generic.List(Of Product)
        Get
            Return Me.productsListField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Product))
            Me.productsListField = value
        End Set
    End Property

    ''' <summary>
    ''' This is shared by every instance of this class and created on first access through
    ''' Serializer, so the cost of building the serializer is paid once per type rather than per
    ''' call.
    ''' </summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FulltextProductsSearchResponse))
            End If
            Return sSerializer
        End Get
    End Property

    ''' <summary>
    ''' Serializes into a memory stream and reads it back as text. The result carries the XML
    ''' declaration the serializer writes.
    ''' </summary>
    Public Overridable Function Serialize() As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim reader As System.IO.StreamReader = Nothing
        memoryStream = Nothing

        Try
            memoryStream = New System.IO.MemoryStream
            Serializer.Serialize(Memorystream, Me)
            ' Serialize leaves the stream position at the end, so without rewinding to 0 ReadToEnd
            ' would return an empty string.
            Memorystream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(Memorystream)
            Return reader.ReadToEnd

        Finally
            ' Disposing the reader also disposes the memory stream it wraps. The following Dispose
            ' call on the already-disposed stream has no effect.
            If Not reader Is Nothing Then reader.Dispose()
            If Not memoryStream Is Nothing Then memoryStream.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Does not throw for bad input. obj and exception are cleared first, so on failure obj is
    ''' Nothing and exception holds the cause, and on success exception is Nothing.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As System.String, ByRef obj As FulltextProductsSearchResponse, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing

        Try
            obj = Deserialize(xml)
            Return True

        Catch ex As System.Exception
            exception = ex
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Same as the three-argument overload, but the exception is discarded, so callers learn only
    ''' whether parsing succeeded.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As System.String, ByRef obj As FulltextProductsSearchResponse) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    ''' <summary>
    ''' Throws if the text is not well-formed XML or its root does not match this type. A Nothing
    ''' argument fails when the StringReader is built.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As System.String) As FulltextProductsSearchResponse

        Dim reader As System.IO.StringReader = Nothing

        Try
            reader = New System.IO.StringReader(xml)
            Return CType(FulltextProductsSearchResponse.Serializer.Deserialize(System.Xml.XmlReader.Create(reader)), FulltextProductsSearchResponse)
        Finally
            If Not reader Is Nothing Then reader.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reports failure through the Boolean return value and the exception parameter instead of
    ''' throwing.
    ''' </summary>
    Public Overridable Function SaveToFile(ByVal fileName As System.String, ByRef exception As System.Exception) As Boolean
        exception = Nothing

        Try
            SaveToFile(fileName)
            Return True
        Catch ex As System.Exception
            exception = ex
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The text is produced before the file is touched, so a serialization error leaves any
    ''' existing file unchanged. CreateText creates the file or overwrites an existing one.
    ''' </summary>
    Public Overridable Sub SaveToFile(ByVal fileName As System.String)
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            Dim Xmlstring As System.String = Serialize()
            Dim file As System.IO.FileInfo = New System.IO.FileInfo(fileName)

            writer = file.CreateText()
            ' WriteLine appends a line break after the XML. The Close call here and the Dispose in
            ' Finally release the same writer, so the second call has no effect.
            writer.WriteLine(Xmlstring)
            writer.Close()
        Finally
            If Not writer Is Nothing Then writer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same contract as the Boolean Deserialize overload: obj is Nothing and exception
    ''' is set whenever the file cannot be read or parsed.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As System.String, ByRef obj As FulltextProductsSearchResponse, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As System.Exception
            exception = ex
        End Try

        Return False
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As System.String, ByRef obj As FulltextProductsSearchResponse) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    ''' <summary>
    ''' FileMode.Open requires the file to exist; otherwise the constructor throws before any reader
    ''' is created.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As System.String) As FulltextProductsSearchResponse
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing

        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlstring As System.String = sr.ReadToEnd()
            sr.Close()
            ' Both handles are closed before parsing, so the file is already released if
            ' Deserialize throws. The Finally block only cleans up when reading itself fails.
            file.Close()
            Return Deserialize(xmlstring)
        Finally
            If Not file Is Nothing Then file.Dispose()
            If Not sr Is Nothing Then sr.Dispose()
        End Try
    End Function
End Class
'<xs:element name="FeatureValuesVocabularyList">
'    <xs:complexType mixed="true">
'      <xs:sequence maxOccurs="unbounded" minOccurs="0">
'        <xs:element name="FeatureValuesVocabulary" type="FeatureValuesVocabularyListFeatureValuesVocabulary" />
'      </xs:sequence>
'    </xs:complexType>
'  </xs:element>
'</xs:schema>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
 System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
Public Class FeatureValuesVocabularyList
    Inherits Object
    ''' <summary>
    ''' Starts empty, so an instance can have entries added right after construction. It is assigned
    ''' with Set like the product list.
    ''' </summary>
    Private featureValuesVocabularyField As New System.Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary)

    ''' <summary>
    ''' XmlElement, unlike the XmlArray on the product list, writes each entry as a repeated
    ''' FeatureValuesVocabulary element directly under the root, with no wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FeatureValuesVocabulary", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property FeatureValuesVocabulary() As System.Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary)
        Get
            Return Me.featureValuesVocabularyField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of FeatureValuesVocabularyListFeatureValuesVocabulary))
            Me.featureValuesVocabularyField = value
        End Set
    End Property

    ''' <summary>
    ''' This shared field belongs only to this class, so it caches a separate serializer built for
    ''' FeatureValuesVocabularyList.
    ''' </summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureValuesVocabularyList))
            End If
            Return sSerializer
        End Get
    End Property

    Public Overridable Function Serialize() As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim reader As System.IO.StreamReader = Nothing
        memoryStream = Nothing

        Try
            memoryStream = New System.IO.MemoryStream
            Serializer.Serialize(Memorystream, Me)
            ' Rewinding is required for the same reason as in the product response: without it,
            ' reading would start at the end of the stream.
            Memorystream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(Memorystream)
            Return reader.ReadToEnd

        Finally
            If Not reader Is Nothing Then reader.Dispose()
            If Not memoryStream Is Nothing Then memoryStream.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' On failure obj is Nothing and exception holds the cause, and no exception escapes.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As System.String, ByRef obj As FeatureValuesVocabularyList, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing

        Try
            obj = Deserialize(xml)
            Return True

        Catch ex As System.Exception
            exception = ex
        End Try

        Return False
    End Function

    Public Shared Function Deserialize(ByVal xml As System.String, ByRef obj As FeatureValuesVocabularyList) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As System.String) As FeatureValuesVocabularyList

        Dim reader As System.IO.StringReader = Nothing

        Try
            reader = New System.IO.StringReader(xml)
            ' The cast succeeds because the serializer was built for this exact type. A root
            ' element that does not match makes the serializer throw instead.
            Return CType(FeatureValuesVocabularyList.Serializer.Deserialize(System.Xml.XmlReader.Create(reader)), FeatureValuesVocabularyList)
        Finally
            If Not reader Is Nothing Then reader.Dispose()
        End Try
    End Function

    Public Overridable Function SaveToFile(ByVal fileName As System.String, ByRef exception As System.Exception) As Boolean
        exception = Nothing

        Try
            SaveToFile(fileName)
            Return True
        Catch ex As System.Exception
            exception = ex
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Serializing first means a failure does not truncate an existing file. An existing file at
    ''' fileName is replaced.
    ''' </summary>
    Public Overridable Sub SaveToFile(ByVal fileName As System.String)
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            Dim Xmlstring As System.String = Serialize()
            Dim file As System.IO.FileInfo = New System.IO.FileInfo(fileName)

            writer = file.CreateText()
            writer.WriteLine(Xmlstring)
            writer.Close()
        Finally
            If Not writer Is Nothing Then writer.Dispose()
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As System.String, ByRef obj As FeatureValuesVocabularyList, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As System.Exception
            exception = ex
        End Try

        Return False
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As System.String, ByRef obj As FeatureValuesVocabularyList) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    ''' <summary>
    ''' Reads the entire file as text with encoding detected by StreamReader, closes it, and only
    ''' then parses the text.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As System.String) As FeatureValuesVocabularyList
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing

        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlstring As System.String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            Return Deserialize(xmlstring)
        Finally
            If Not file Is Nothing Then file.Dispose()
            If Not sr Is Nothing Then sr.Dispose()
        End Try
    End Function
End Class
End Namespace
