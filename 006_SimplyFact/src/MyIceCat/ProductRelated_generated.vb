Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.IO

Namespace MyIceCat

''' <summary>
''' One related product as read from or written to catalogue XML. Every attribute is optional text,
''' and one left as Nothing is omitted on output. Serialized on its own the root element is
''' &lt;Product_related&gt;, while inside ProductRelated the same data appears as &lt;Product&gt;.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
Public Class Product_related
    
    Private supplierField As Supplier
    
    Private idField As String
    
    Private nameField As String
    
    Private prod_idField As String
    
    Private thumbPicField As String
    
    Private qualityField As String
    
    Private codeField As String
    
    Private highPicField As String
    
    Private lowPicField As String
    
    Private scoreField As String
    
    Private productsDescriptionField As String
    
    Private relevanceField As String
    
    Private lowPicSizeField As String
    
    Private highPicSizeField As String
    
    Private thumbPicSizeField As String
    
    Private errorMessageField As String
    
    Private releaseDateField As String
    
    ''' <summary>
    ''' Written as a child element rather than an attribute, because Supplier carries attributes of
    ''' its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property Supplier() As Supplier
        Get
            Return Me.supplierField
        End Get
        Set
            Me.supplierField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as String because the schema integer type has no fixed size, so the text is kept
    ''' exactly as read. Parsing it into a numeric type is left to the caller and can fail or
    ''' overflow on long or non-numeric values. The same holds for every other integer attribute in
    ''' these classes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Prod_id() As String
        Get
            Return Me.prod_idField
        End Get
        Set
            Me.prod_idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as plain text and not converted to a Uri, so an address is returned exactly as it
    ''' appeared in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property ThumbPic() As String
        Get
            Return Me.thumbPicField
        End Get
        Set
            Me.thumbPicField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Quality() As String
        Get
            Return Me.qualityField
        End Get
        Set
            Me.qualityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property HighPic() As String
        Get
            Return Me.highPicField
        End Get
        Set
            Me.highPicField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property LowPic() As String
        Get
            Return Me.lowPicField
        End Get
        Set
            Me.lowPicField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Score() As String
        Get
            Return Me.scoreField
        End Get
        Set
            Me.scoreField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ProductsDescription() As String
        Get
            Return Me.productsDescriptionField
        End Get
        Set
            Me.productsDescriptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Relevance() As String
        Get
            Return Me.relevanceField
        End Get
        Set
            Me.relevanceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property LowPicSize() As String
        Get
            Return Me.lowPicSizeField
        End Get
        Set
            Me.lowPicSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property HighPicSize() As String
        Get
            Return Me.highPicSizeField
        End Get
        Set
            Me.highPicSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ThumbPicSize() As String
        Get
            Return Me.thumbPicSizeField
        End Get
        Set
            Me.thumbPicSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReleaseDate() As String
        Get
            Return Me.releaseDateField
        End Get
        Set
            Me.releaseDateField = value
        End Set
    End Property


    Sub New()
        MyBase.New()
        ' Supplier is never Nothing on a new object, so callers can set its fields directly. The
        ' serializer builds the object through this constructor when loading, so XML without a
        ' Supplier element leaves this empty one in place, and it is then written back out as an
        ' empty Supplier element.
        Me.supplierField = New Supplier()
    End Sub




    #Region "Serialize/Deserialize"

    '''<summary>
    ''' Serializes current Product_related object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        ' String variable to hold the object
        Dim xml As String
        Dim memoryStream As MemoryStream = Nothing

        ' We'll use a MemoryStream as our backing stream
        memoryStream = New MemoryStream()

        ' The serializer writes UTF-8 bytes that begin with an encoding="utf-8" declaration, and
        ' the reader decodes them, so the returned string includes that declaration line.
        Try
            ' Get serializer
            Dim serializer As XmlSerializer = Product_related.Serializer

            ' Serialize object to the stream
            serializer.Serialize(memoryStream, Me)

            ' Position at the beginning before we read out the data
            memoryStream.Seek(0, SeekOrigin.Begin)

            ' Create a stream reader
            Using streamReader As StreamReader = New StreamReader(memoryStream)

                ' Read the entire serialized object out of the backing store into the string
                xml = streamReader.ReadToEnd()

            End Using

        Finally

            ' Cleanup our memory stream
            If Not memoryStream Is Nothing Then
                ' The Using block has already closed the stream through the reader; calling
                ' Dispose again on a MemoryStream has no further effect.
                memoryStream.Dispose()
            End If

        End Try

        ' Return XML value
        Return xml

    End Function

    '''<summary>
    ''' Deserializes a Product_related object from a string value
    '''</summary>
    '''<returns>Product_related object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Product_related, ByRef exception As Exception) As Boolean

        ' Both outputs are reset first, so after False obj is Nothing and exception holds the
        ' cause, and after True exception is Nothing. Every exception is caught, including the one
        ' raised for a Nothing xml string.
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


    '''<summary>
    ''' Deserializes a Product_related object from a string value
    '''</summary>
    '''<returns>Product_related object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Product_related) As Boolean
        ' Passing Nothing for the ByRef exception discards the cause; only the Boolean reports
        ' failure.
        Return Deserialize(xml, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes a Product_related object from a string value
    '''</summary>
    '''<returns>Product_related object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As Product_related

        Dim stringReader As StringReader = Nothing

        ' Throws instead of returning False. A Nothing xml gives ArgumentNullException. Malformed
        ' or empty text, or a root element other than <Product_related>, gives
        ' InvalidOperationException with the parse error as its inner exception.
        Try

            ' Create the string reader
            stringReader = New StringReader(xml)

            ' Get the serializer
            Dim serializer As XmlSerializer = Product_related.Serializer

            ' Deserialize the object from the stream
            Deserialize = CType(serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Product_related)

        Finally

            ' Cleanup
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    ''' Serializes the current Product_related object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    ''' <returns>True if wrote to file successfully, false otherwise</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean

        ' Reset first so a True return always comes with exception set to Nothing; every exception
        ' raised while saving is caught and handed back.
        exception = Nothing

        Try
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try

    End Function

    '''<summary>
    ''' Serializes the current Product_related object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        ' Serialization runs before the file is opened, so if it throws, an existing file is left
        ' untouched. CreateText then truncates or creates the file and writes UTF-8, which matches
        ' the declaration inside the string. The folder must already exist. WriteLine adds a line
        ' break after the XML.
        Try
            ' Get the serialized object
            Dim xmlString As String = Serialize()

            Dim fileInfo As FileInfo = New FileInfo(fileName)

            ' Create stream writer
            streamWriter = fileInfo.CreateText()

            ' Write the object
            streamWriter.WriteLine(xmlString)

            ' Flush to disk
            streamWriter.Close()

        Finally

            ' Cleanup
            If streamWriter IsNot Nothing Then
                ' Already closed above on success. This call covers the path where serializing or
                ' writing throws, and a repeat call has no effect.
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    ''' Deserializes a Product_related object from an XML file
    '''</summary>
    '''<returns>Product_related object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Product_related, ByRef exception As Exception) As Boolean

        ' Both outputs are reset first, so a False return leaves obj Nothing with the cause in
        ' exception, including a missing file or bad XML.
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


    '''<summary>
    ''' Deserializes a Product_related object from an XML file
    '''</summary>
    '''<returns>Product_related object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Product_related) As Boolean
        ' The cause of a failure is discarded here; only the Boolean reports it.
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes an Product_related object from an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to load from</param>
    ''' <returns>Product_related object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Product_related

        Dim fileStream As FileStream = Nothing
        Dim streamReader As StreamReader = Nothing

        ' FileMode.Open requires the file to exist and throws FileNotFoundException otherwise. The
        ' whole file is read into memory and both streams closed before parsing, so the file is
        ' not held open while Deserialize runs and a parse error cannot leave it locked.
        Try
            Dim xml As String

            ' Create a stream with the selected file and a reader from that stream
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            streamReader = New StreamReader(fileStream)

            ' Read the entire file into the string
            xml = streamReader.ReadToEnd()

            ' Cleanup
            streamReader.Close()
            fileStream.Close()

            ' Deserialize the Product_related object
            Return Deserialize(xml)

        Finally

            ' Cleanup
            If fileStream IsNot Nothing Then
                fileStream.Dispose()
            End If

            ' On success both are already closed; on failure these calls close whatever is still
            ' open, and repeat calls have no effect.
            If streamReader IsNot Nothing Then
                streamReader.Dispose()
            End If

        End Try

    End Function

    ''' <summary>
    ''' Built on first use and reused for every later call, since building an XmlSerializer is
    ''' costly. It is built for this exact type, so serializing an instance of a derived class
    ''' through Serialize fails unless that type is made known to the serializer. There is no lock,
    ''' so concurrent first calls may each build one, and either is kept.
    ''' </summary>
    Private Shared ReadOnly Property Serializer As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(Product_related))
            End If
            Return Product_related.sSerializer
        End Get
    End Property
    Private Shared sSerializer As XmlSerializer

    #End Region


End Class

''' <summary>
''' Supplier of a product, held as attributes only. Serialized on its own its root element is
''' &lt;Supplier&gt;; under Product_related it is the Supplier child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
Public Class Supplier
    
    Private idField As String
    
    Private nameField As String
    
    Private nameField1 As String
    
    Private logoPicField As String
    
    Private sponsorField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as an attribute named name1, separate from Name. XML names are case-sensitive, so
    ''' the two attributes never collide.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property name1() As String
        Get
            Return Me.nameField1
        End Get
        Set
            Me.nameField1 = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property LogoPic() As String
        Get
            Return Me.logoPicField
        End Get
        Set
            Me.logoPicField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sponsor() As String
        Get
            Return Me.sponsorField
        End Get
        Set
            Me.sponsorField = value
        End Set
    End Property


    #Region "Serialize/Deserialize"

    '''<summary>
    ''' Serializes current Supplier object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        ' String variable to hold the object
        Dim xml As String
        Dim memoryStream As MemoryStream = Nothing

        ' We'll use a MemoryStream as our backing stream
        memoryStream = New MemoryStream()

        Try
            ' Get serializer
            Dim serializer As XmlSerializer = Supplier.Serializer

            ' Serialize object to the stream
            serializer.Serialize(memoryStream, Me)

            ' Position at the beginning before we read out the data
            memoryStream.Seek(0, SeekOrigin.Begin)

            ' Create a stream reader
            Using streamReader As StreamReader = New StreamReader(memoryStream)

                ' Read the entire serialized object out of the backing store into the string
                xml = streamReader.ReadToEnd()

            End Using

        Finally

            ' Cleanup our memory stream
            If Not memoryStream Is Nothing Then
                memoryStream.Dispose()
            End If

        End Try

        ' Return XML value
        Return xml

    End Function

    '''<summary>
    ''' Deserializes a Supplier object from a string value
    '''</summary>
    '''<returns>Supplier object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Supplier, ByRef exception As Exception) As Boolean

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


    '''<summary>
    ''' Deserializes a Supplier object from a string value
    '''</summary>
    '''<returns>Supplier object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Supplier) As Boolean
        Return Deserialize(xml, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes a Supplier object from a string value
    '''</summary>
    '''<returns>Supplier object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As Supplier

        Dim stringReader As StringReader = Nothing

        Try

            ' Create the string reader
            stringReader = New StringReader(xml)

            ' Get the serializer
            Dim serializer As XmlSerializer = Supplier.Serializer

            ' Deserialize the object from the stream
            Deserialize = CType(serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Supplier)

        Finally

            ' Cleanup
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    ''' Serializes the current Supplier object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    ''' <returns>True if wrote to file successfully, false otherwise</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean

        exception = Nothing

        Try
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try

    End Function

    '''<summary>
    ''' Serializes the current Supplier object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        Try
            ' Get the serialized object
            Dim xmlString As String = Serialize()

            Dim fileInfo As FileInfo = New FileInfo(fileName)

            ' Create stream writer
            streamWriter = fileInfo.CreateText()

            ' Write the object
            streamWriter.WriteLine(xmlString)

            ' Flush to disk
            streamWriter.Close()

        Finally

            ' Cleanup
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    ''' Deserializes a Supplier object from an XML file
    '''</summary>
    '''<returns>Supplier object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Supplier, ByRef exception As Exception) As Boolean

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


    '''<summary>
    ''' Deserializes a Supplier object from an XML file
    '''</summary>
    '''<returns>Supplier object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Supplier) As Boolean
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes an Supplier object from an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to load from</param>
    ''' <returns>Supplier object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Supplier

        Dim fileStream As FileStream = Nothing
        Dim streamReader As StreamReader = Nothing

        Try
            Dim xml As String

            ' Create a stream with the selected file and a reader from that stream
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            streamReader = New StreamReader(fileStream)

            ' Read the entire file into the string
            xml = streamReader.ReadToEnd()

            ' Cleanup
            streamReader.Close()
            fileStream.Close()

            ' Deserialize the Supplier object
            Return Deserialize(xml)

        Finally

            ' Cleanup
            If fileStream IsNot Nothing Then
                fileStream.Dispose()
            End If

            If streamReader IsNot Nothing Then
                streamReader.Dispose()
            End If

        End Try

    End Function

    Private Shared ReadOnly Property Serializer As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(Supplier))
            End If
            Return Supplier.sSerializer
        End Get
    End Property
    Private Shared sSerializer As XmlSerializer

    #End Region

End Class

''' <summary>
''' Root of a related-products document: attributes of the list plus the Product entries. Its root
''' element is &lt;ProductRelated&gt; with no namespace.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
Public Class ProductRelated

    Public Sub New()
        MyBase.New()
        ' Product starts as an empty list so loops and Add calls need no Nothing check, and XML
        ' with no Product elements leaves it empty rather than Nothing. Assigning Nothing through
        ' the setter undoes this, and the serializer then writes no Product elements at all.
        Me.productField = New System.Collections.Generic.List(Of Product_related)()
    End Sub

    Private productField As System.Collections.Generic.List(Of Product_related)

    Private idField As String

    Private category_IDField As String

    Private reversedField As String

    Private preferredField As String

    Private orderField As String

    ''' <summary>
    ''' Without an XmlArray wrapper the list is written flat: each item becomes its own Product
    ''' element directly under the root, for example &lt;ProductRelated ID="5"&gt;&lt;Product
    ''' .../&gt;&lt;Product .../&gt;&lt;/ProductRelated&gt;. The name Product here replaces the
    ''' &lt;Product_related&gt; root name that the item class uses when serialized on its own.
    ''' Because Order is set, any further element member added to this class needs an Order too, or
    ''' building the serializer fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Product", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Product() As System.Collections.Generic.List(Of Product_related)
        Get
            Return Me.productField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Product_related))
            Me.productField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set(ByVal value As String)
            Me.idField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Category_ID() As String
        Get
            Return Me.category_IDField
        End Get
        Set(ByVal value As String)
            Me.category_IDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Reversed() As String
        Get
            Return Me.reversedField
        End Get
        Set(ByVal value As String)
            Me.reversedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Preferred() As String
        Get
            Return Me.preferredField
        End Get
        Set(ByVal value As String)
            Me.preferredField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Order() As String
        Get
            Return Me.orderField
        End Get
        Set(ByVal value As String)
            Me.orderField = value
        End Set
    End Property


#Region "Serialize/Deserialize"

    '''<summary>
    ''' Serializes current ProductRelated object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        ' String variable to hold the object
        Dim xml As String
        Dim memoryStream As MemoryStream = Nothing

        ' We'll use a MemoryStream as our backing stream
        memoryStream = New MemoryStream()

        Try
            ' Get serializer
            Dim serializer As XmlSerializer = ProductRelated.Serializer

            ' Serialize object to the stream
            serializer.Serialize(memoryStream, Me)

            ' Position at the beginning before we read out the data
            memoryStream.Seek(0, SeekOrigin.Begin)

            ' Create a stream reader
            Using streamReader As StreamReader = New StreamReader(memoryStream)

                ' Read the entire serialized object out of the backing store into the string
                xml = streamReader.ReadToEnd()

            End Using

        Finally

            ' Cleanup our memory stream
            If Not memoryStream Is Nothing Then
                memoryStream.Dispose()
            End If

        End Try

        ' Return XML value
        Return xml

    End Function

    '''<summary>
    ''' Deserializes a ProductRelated object from a string value
    '''</summary>
    '''<returns>ProductRelated object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductRelated, ByRef exception As Exception) As Boolean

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


    '''<summary>
    ''' Deserializes a ProductRelated object from a string value
    '''</summary>
    '''<returns>ProductRelated object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductRelated) As Boolean
        Return Deserialize(xml, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes a ProductRelated object from a string value
    '''</summary>
    '''<returns>ProductRelated object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As ProductRelated

        Dim stringReader As StringReader = Nothing

        Try

            ' Create the string reader
            stringReader = New StringReader(xml)

            ' Get the serializer
            Dim serializer As XmlSerializer = ProductRelated.Serializer

            ' Deserialize the object from the stream
            Deserialize = CType(serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), ProductRelated)

        Finally

            ' Cleanup
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    ''' Serializes the current ProductRelated object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    ''' <returns>True if wrote to file successfully, false otherwise</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean

        exception = Nothing

        Try
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try

    End Function

    '''<summary>
    ''' Serializes the current ProductRelated object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        Try
            ' Get the serialized object
            Dim xmlString As String = Serialize()

            Dim fileInfo As FileInfo = New FileInfo(fileName)

            ' Create stream writer
            streamWriter = fileInfo.CreateText()

            ' Write the object
            streamWriter.WriteLine(xmlString)

            ' Flush to disk
            streamWriter.Close()

        Finally

            ' Cleanup
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    ''' Deserializes a ProductRelated object from an XML file
    '''</summary>
    '''<returns>ProductRelated object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductRelated, ByRef exception As Exception) As Boolean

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


    '''<summary>
    ''' Deserializes a ProductRelated object from an XML file
    '''</summary>
    '''<returns>ProductRelated object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductRelated) As Boolean
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes an ProductRelated object from an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to load from</param>
    ''' <returns>ProductRelated object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As ProductRelated

        Dim fileStream As FileStream = Nothing
        Dim streamReader As StreamReader = Nothing

        Try
            Dim xml As String

            ' Create a stream with the selected file and a reader from that stream
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            streamReader = New StreamReader(fileStream)

            ' Read the entire file into the string
            xml = streamReader.ReadToEnd()

            ' Cleanup
            streamReader.Close()
            fileStream.Close()

            ' Deserialize the ProductRelated object
            Return Deserialize(xml)

        Finally

            ' Cleanup
            If fileStream IsNot Nothing Then
                fileStream.Dispose()
            End If

            If streamReader IsNot Nothing Then
                streamReader.Dispose()
            End If

        End Try

    End Function

    Private Shared ReadOnly Property Serializer As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(ProductRelated))
            End If
            Return ProductRelated.sSerializer
        End Get
    End Property
    Private Shared sSerializer As XmlSerializer

#End Region

End Class

End Namespace
