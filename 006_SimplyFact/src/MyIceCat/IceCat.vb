' Maps the ICECAT-interface XML document onto objects and back through XmlSerializer, with helpers
' that turn each object into a string or file and parse a string or file into it. ICECATinterface
' is the root, and its Item holds either a Product or a Response, chosen by the child element's
' name. Product carries its collections and nested objects as child elements in a fixed order, and
' its scalar data as attributes, all kept as strings. Both classes share one pattern: a lazily
' created shared XmlSerializer, Serialize and SaveToFile for output, and Deserialize and
' LoadFromFile for input. LoadFromFile reads the whole file and then delegates to Deserialize, and
' the Boolean overloads wrap the throwing ones so failure comes back as a return value.
Namespace MyIceCat

''' <summary>
''' The root element name ICECAT-interface contains a hyphen and cannot be a VB identifier, so
''' XmlRoot supplies it. The empty namespace means the root is matched with no XML namespace, and
''' AnonymousType keeps the class from appearing as a named schema type of its own.
''' </summary>
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlRootAttribute("ICECAT-interface", [Namespace]:="", IsNullable:=False), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Class ICECATinterface

    ''' <summary>
    ''' Holds whatever child element was read or assigned; on output, its runtime type decides which
    ''' element name is written, following the attributes on Item.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Two XmlElement choices on one Object property. On reading, a Product element yields a
    ''' Product and a Response element yields a Response. On writing, the value's runtime type picks
    ''' the element name, so a value of any other type cannot be serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Product", GetType(Product), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0), _
     System.Xml.Serialization.XmlElementAttribute("Response", GetType(Response), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set(ByVal value As Object)
            Me.itemField = value
        End Set
    End Property

#Region " XML Serialization Helper Methods and Properties "

    ''' <summary>
    ''' Cached per class: ICECATinterface and Product each keep their own instance, built for their
    ''' own root type.
    ''' </summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Built on first access and reused after that, so the cost of constructing an
            ' XmlSerializer for this type is paid once rather than on every call.
            If sSerializer Is Nothing Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ICECATinterface))
            Return sSerializer
        End Get
    End Property

    ''' <summary>
    ''' Writes the object into an in-memory buffer and then reads those bytes back as text, so the
    ''' returned string is the complete XML document with ICECAT-interface as its root element.
    ''' </summary>
    Public Overridable Function Serialize() As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim streamReader As System.IO.StreamReader = Nothing
        Try
            memoryStream = New System.IO.MemoryStream
            Serializer.Serialize(memoryStream, Me)
            ' Serializing leaves the stream position at the end of the buffer; without rewinding,
            ' ReadToEnd would return an empty string.
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
            streamReader = New System.IO.StreamReader(memoryStream)
            Return streamReader.ReadToEnd
        Finally
            ' Disposing the reader also closes the memory stream it wraps, so the second Dispose
            ' acts on a stream that is already closed, which streams allow.
            If (Not (streamReader) Is Nothing) Then streamReader.Dispose()
            If (Not (memoryStream) Is Nothing) Then memoryStream.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Both ByRef parameters are reset to Nothing first. On failure, obj is therefore Nothing
    ''' rather than a stale value, and exception holds whatever Deserialize(xml) threw, such as for
    ''' malformed XML, a wrong root element or a Nothing string. The caller gets False instead of an
    ''' exception.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ICECATinterface, ByRef exception As System.Exception) As Boolean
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
    ''' Same as the three-argument form, but the exception is discarded, so the caller learns only
    ''' whether parsing succeeded and gets obj.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ICECATinterface) As Boolean
        Dim ex As System.Exception = Nothing
        Return Deserialize(xml, obj, ex)
    End Function

    ''' <summary>
    ''' Parses a complete XML string into an ICECATinterface and throws on any failure. The reader
    ''' settings allow an inline DTD but provide no resolver.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As ICECATinterface
        Dim stringReader As System.IO.StringReader = Nothing
        Dim settings As System.Xml.XmlReaderSettings = Nothing
        Try
            settings = New System.Xml.XmlReaderSettings
            ' ProhibitDtd defaults to True, which makes the reader throw on any DOCTYPE. Setting
            ' it to False lets documents that declare a DTD be read.
            settings.ProhibitDtd = False
            ' With no resolver, nothing outside the given string is opened while the DTD is
            ' processed, so external DTD files and external entities are not loaded.
            settings.XmlResolver = Nothing
            stringReader = New System.IO.StringReader(xml)
            ' Text produced by expanding entities may not exceed the length of the input itself.
            settings.MaxCharactersFromEntities = xml.Length
            ' All settings are assigned before XmlReader.Create uses them. For example, with a
            ' 2,000-character input, entity expansion may produce at most 2,000 characters before
            ' the reader throws. The cast matches because the shared serializer was built for
            ' ICECATinterface.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader, settings)), ICECATinterface)
        Finally
            If (Not (stringReader) Is Nothing) Then stringReader.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' A non-throwing wrapper: returns True once the file is written, or False with the exception,
    ''' for example for an unwritable path or a serialization error. Because the inner call is
    ''' virtual, a subclass override of the one-argument overload also changes what this one does.
    ''' </summary>
    Public Overridable Overloads Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
    ''' Serializes before touching the disk, so a serialization error leaves any existing file
    ''' unchanged. Only after that is the file created or truncated and the XML written, followed by
    ''' a line break.
    ''' </summary>
    Public Overridable Overloads Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            Dim xmlString As String = Serialize
            Dim fileInfo As New System.IO.FileInfo(fileName)
            ' FileInfo.CreateText overwrites an existing file of that name and writes UTF-8 text.
            streamWriter = fileInfo.CreateText
            streamWriter.WriteLine(xmlString)
            ' Close flushes the buffered text on the normal path; the Dispose in Finally covers
            ' the case where WriteLine threw and Close was never reached.
            streamWriter.Close()
        Finally
            If (Not (streamWriter) Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same contract as the Boolean Deserialize. obj and exception start as Nothing, and a missing
    ''' or unreadable file or bad XML gives False with the exception.
    ''' </summary>
    Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As ICECATinterface, ByRef exception As System.Exception) As Boolean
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

    ''' <summary>
    ''' Discards the exception and reports only success or failure, with obj set only when loading
    ''' worked.
    ''' </summary>
    Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As ICECATinterface) As Boolean
        Dim ex As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, ex)
    End Function

    ''' <summary>
    ''' Reads the whole file as text and releases it, then hands the string to Deserialize. Files
    ''' therefore get the same reader settings and entity limit as strings, with the limit based on
    ''' the file's character count.
    ''' </summary>
    Public Shared Overloads Function LoadFromFile(ByVal fileName As String) As ICECATinterface
        Dim file As System.IO.FileStream = Nothing
        Dim streamReader As System.IO.StreamReader = Nothing
        Try
            ' FileMode.Open throws if the file does not exist, and Read access means the file is
            ' never modified here.
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' StreamReader decodes the bytes as UTF-8 unless a byte order mark at the start of the
            ' file names another encoding.
            streamReader = New System.IO.StreamReader(file)
            Dim xmlString As String = streamReader.ReadToEnd
            streamReader.Close()
            ' Closing before Deserialize releases the file handle before parsing starts. The
            ' Dispose calls in Finally then repeat the close, which streams allow, and matter only
            ' when reading threw.
            file.Close()
            Return ICECATinterface.Deserialize(xmlString)
        Finally
            If (Not (file) Is Nothing) Then file.Dispose()
            If (Not (streamReader) Is Nothing) Then streamReader.Dispose()
        End Try
    End Function

#End Region

End Class

''' <summary>
''' Maps one Product element. List and object properties become child elements in the given Order,
''' and every scalar property becomes an attribute on the Product element. When serialized on its
''' own, Product is the root element with no namespace. Inside ICECATinterface, the Item attribute
''' names the element instead.
''' </summary>
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
Public Class Product

    ''' <summary>
    ''' Collections backing the child elements. The constructor gives each one an empty list, so
    ''' callers can add items without checking for Nothing.
    ''' </summary>
    Private categoryField As List(Of Category)

    Private categoryFeatureGroupField As List(Of CategoryFeatureGroup)

    Private eANCodeField As List(Of EANCode)

    Private featureLogoField As List(Of FeatureLogo)

    Private productBulletsField As List(Of ProductBulletGroup)

    Private productBullets_HTMLsField As List(Of ProductBullets_HTML)

    Private reasonsToBuyField As List(Of ProductBullet)

    Private productBundledField As List(Of ProductBundled)

    Private productDescriptionField As List(Of ProductDescription)

    ''' <summary>
    ''' ProductFamily and Supplier are the only single-object children; all other child data is held
    ''' in lists.
    ''' </summary>
    Private productFamilyField As ProductFamily

    Private productFeatureField As List(Of ProductFeature)

    Private productGalleryField As List(Of ProductGalleryProductPicture)

    Private productMultimediaObjectField As List(Of ProductMultimediaObjectMultimediaObject)

    Private productRelatedField As List(Of ProductRelated)

    Private summaryDescriptionField As List(Of SummaryDescription)

    Private supplierField As Supplier

    ''' <summary>
    ''' Every scalar field is a String, even those declared as integer or anyURI in XML, so each
    ''' value is carried exactly as the text found in the document.
    ''' </summary>
    Private idField As String

    Private nameField As String

    Private prod_idField As String

    Private thumbPicField As String

    Private qualityField As String

    Private codeField As String

    Private eANCode1Field As String

    Private highPicField As String

    Private lowPicField As String

    Private scoreField As String

    Private productsDescriptionField As String

    Private relevanceField As String

    Private lowPicSizeField As String

    Private lowPicWidthField As String

    Private lowPicHeightField As String

    Private highPicSizeField As String

    Private highPicWidthField As String

    Private highPicHeightField As String

    Private thumbPicSizeField As String

    Private errorMessageField As String

    Private map_product_idField As String

    Private releaseDateField As String

    Private brandStartOfSaleDateField As String

    Private brandEndOfSaleDateField As String

    Private titleField As String

    Private pic500x500Field As String

    Private pic500x500SizeField As String

    Private pic500x500WidthField As String

    Private pic500x500HeightField As String

    ''' <summary>
    ''' Creates every list and the Supplier and ProductFamily objects up front. Because
    ''' XmlSerializer runs this constructor before reading, a Product whose XML lacks those elements
    ''' still exposes empty lists and default objects instead of Nothing. On writing, the non-null
    ''' Supplier and ProductFamily each produce an element even when empty. So do the wrapper
    ''' elements of the five XmlArray properties, even when their lists are empty.
    ''' </summary>
    Public Sub New()
        Me.supplierField = New Supplier
        Me.summaryDescriptionField = New List(Of SummaryDescription)
        Me.productRelatedField = New List(Of ProductRelated)
        Me.productMultimediaObjectField = New List(Of ProductMultimediaObjectMultimediaObject)
        Me.productGalleryField = New List(Of ProductGalleryProductPicture)
        Me.productFeatureField = New List(Of ProductFeature)
        Me.productFamilyField = New ProductFamily
        Me.productDescriptionField = New List(Of ProductDescription)
        Me.productBundledField = New List(Of ProductBundled)
        Me.reasonsToBuyField = New List(Of ProductBullet)
        Me.productBullets_HTMLsField = New List(Of ProductBullets_HTML)
        Me.productBulletsField = New List(Of ProductBulletGroup)
        Me.featureLogoField = New List(Of FeatureLogo)
        Me.eANCodeField = New List(Of EANCode)
        Me.categoryFeatureGroupField = New List(Of CategoryFeatureGroup)
        Me.categoryField = New List(Of Category)
    End Sub

    ''' <summary>
    ''' With XmlElement on a List, each Category becomes a sibling Category element directly under
    ''' Product, with no wrapper. Order values 0 to 15 fix the output sequence of child elements.
    ''' XmlSerializer refuses a type where some element members have an Order and others do not, so
    ''' any new element property needs its own Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Category", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Category() As List(Of Category)
        Get
            Return Me.categoryField
        End Get
        Set(ByVal value As List(Of Category))
            Me.categoryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("CategoryFeatureGroup", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property CategoryFeatureGroup() As List(Of CategoryFeatureGroup)
        Get
            Return Me.categoryFeatureGroupField
        End Get
        Set(ByVal value As List(Of CategoryFeatureGroup))
            Me.categoryFeatureGroupField = value
        End Set
    End Property

    ''' <summary>
    ''' These child elements share the name EANCode with the EANCode attribute on Product. One is an
    ''' element and the other an attribute, so the two map to different properties without clashing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EANCode", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property EANCode() As List(Of EANCode)
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As List(Of EANCode))
            Me.eANCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("FeatureLogo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property FeatureLogo() As List(Of FeatureLogo)
        Get
            Return Me.featureLogoField
        End Get
        Set(ByVal value As List(Of FeatureLogo))
            Me.featureLogoField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlArray writes a ProductBullets wrapper element. With no item name given, each item element
    ''' is named after its type, ProductBulletGroup. IsNullable False means item elements are never
    ''' written with xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property ProductBullets() As List(Of ProductBulletGroup)
        Get
            Return Me.productBulletsField
        End Get
        Set(ByVal value As List(Of ProductBulletGroup))
            Me.productBulletsField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a ProductBullets_HTMLs wrapper holding ProductBullets_HTML item elements, named
    ''' after the item type.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
    <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property ProductBullets_HTMLs() As List(Of ProductBullets_HTML)
        Get
            Return Me.productBullets_HTMLsField
        End Get
        Set(ByVal value As List(Of ProductBullets_HTML))
            Me.productBullets_HTMLsField = value
        End Set
    End Property

    ''' <summary>
    ''' Items are named ReasonToBuy inside a ReasonsToBuy wrapper while the list holds ProductBullet
    ''' objects, so the XML name and the class name differ here.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6), _
     System.Xml.Serialization.XmlArrayItemAttribute("ReasonToBuy", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property ReasonsToBuy() As List(Of ProductBullet)
        Get
            Return Me.reasonsToBuyField
        End Get
        Set(ByVal value As List(Of ProductBullet))
            Me.reasonsToBuyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ProductBundled", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
    Public Property ProductBundled() As List(Of ProductBundled)
        Get
            Return Me.productBundledField
        End Get
        Set(ByVal value As List(Of ProductBundled))
            Me.productBundledField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ProductDescription", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
    Public Property ProductDescription() As List(Of ProductDescription)
        Get
            Return Me.productDescriptionField
        End Get
        Set(ByVal value As List(Of ProductDescription))
            Me.productDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' A single element rather than a list. Without a name argument, the element is called
    ''' ProductFamily, after the property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
    Public Property ProductFamily() As ProductFamily
        Get
            Return Me.productFamilyField
        End Get
        Set(ByVal value As ProductFamily)
            Me.productFamilyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ProductFeature", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)> _
    Public Property ProductFeature() As List(Of ProductFeature)
        Get
            Return Me.productFeatureField
        End Get
        Set(ByVal value As List(Of ProductFeature))
            Me.productFeatureField = value
        End Set
    End Property

    ''' <summary>
    ''' Produces a ProductGallery wrapper containing ProductPicture elements, each read into a
    ''' ProductGalleryProductPicture.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11), _
     System.Xml.Serialization.XmlArrayItemAttribute("ProductPicture", GetType(ProductGalleryProductPicture), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property ProductGallery() As List(Of ProductGalleryProductPicture)
        Get
            Return Me.productGalleryField
        End Get
        Set(ByVal value As List(Of ProductGalleryProductPicture))
            Me.productGalleryField = value
        End Set
    End Property

    ''' <summary>
    ''' Produces a ProductMultimediaObject wrapper containing MultimediaObject elements, each read
    ''' into a ProductMultimediaObjectMultimediaObject.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12), _
     System.Xml.Serialization.XmlArrayItemAttribute("MultimediaObject", GetType(ProductMultimediaObjectMultimediaObject), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property ProductMultimediaObject() As List(Of ProductMultimediaObjectMultimediaObject)
        Get
            Return Me.productMultimediaObjectField
        End Get
        Set(ByVal value As List(Of ProductMultimediaObjectMultimediaObject))
            Me.productMultimediaObjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ProductRelated", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)> _
    Public Property ProductRelated() As List(Of ProductRelated)
        Get
            Return Me.productRelatedField
        End Get
        Set(ByVal value As List(Of ProductRelated))
            Me.productRelatedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("SummaryDescription", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)> _
    Public Property SummaryDescription() As List(Of SummaryDescription)
        Get
            Return Me.summaryDescriptionField
        End Get
        Set(ByVal value As List(Of SummaryDescription))
            Me.summaryDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' The last ordered child, Order 15. Supplier always follows SummaryDescription in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)> _
    Public Property Supplier() As Supplier
        Get
            Return Me.supplierField
        End Get
        Set(ByVal value As Supplier)
            Me.supplierField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType integer declares xs:integer in the schema while the CLR type stays String. The text
    ''' is never converted to Int32 or Int64, so a long run of digits keeps every digit.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set(ByVal value As String)
            Me.idField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Prod_id() As String
        Get
            Return Me.prod_idField
        End Get
        Set(ByVal value As String)
            Me.prod_idField = value
        End Set
    End Property

    ''' <summary>
    ''' anyURI only sets the schema type; the value stays the plain string from the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
    Public Property ThumbPic() As String
        Get
            Return Me.thumbPicField
        End Get
        Set(ByVal value As String)
            Me.thumbPicField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Quality() As String
        Get
            Return Me.qualityField
        End Get
        Set(ByVal value As String)
            Me.qualityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(ByVal value As String)
            Me.codeField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as an EANCode attribute on the Product element, separate from the EANCode child
    ''' elements of the list property. The property needs a different CLR name because this class
    ''' already has a member called EANCode.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("EANCode")> _
    Public Property EANCode1() As String
        Get
            Return Me.eANCode1Field
        End Get
        Set(ByVal value As String)
            Me.eANCode1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
    Public Property HighPic() As String
        Get
            Return Me.highPicField
        End Get
        Set(ByVal value As String)
            Me.highPicField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
    Public Property LowPic() As String
        Get
            Return Me.lowPicField
        End Get
        Set(ByVal value As String)
            Me.lowPicField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Score() As String
        Get
            Return Me.scoreField
        End Get
        Set(ByVal value As String)
            Me.scoreField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ProductsDescription() As String
        Get
            Return Me.productsDescriptionField
        End Get
        Set(ByVal value As String)
            Me.productsDescriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Relevance() As String
        Get
            Return Me.relevanceField
        End Get
        Set(ByVal value As String)
            Me.relevanceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property LowPicSize() As String
        Get
            Return Me.lowPicSizeField
        End Get
        Set(ByVal value As String)
            Me.lowPicSizeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property LowPicWidth() As String
        Get
            Return Me.lowPicWidthField
        End Get
        Set(ByVal value As String)
            Me.lowPicWidthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property LowPicHeight() As String
        Get
            Return Me.lowPicHeightField
        End Get
        Set(ByVal value As String)
            Me.lowPicHeightField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property HighPicSize() As String
        Get
            Return Me.highPicSizeField
        End Get
        Set(ByVal value As String)
            Me.highPicSizeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property HighPicWidth() As String
        Get
            Return Me.highPicWidthField
        End Get
        Set(ByVal value As String)
            Me.highPicWidthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property HighPicHeight() As String
        Get
            Return Me.highPicHeightField
        End Get
        Set(ByVal value As String)
            Me.highPicHeightField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property ThumbPicSize() As String
        Get
            Return Me.thumbPicSizeField
        End Get
        Set(ByVal value As String)
            Me.thumbPicSizeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Map_product_id() As String
        Get
            Return Me.map_product_idField
        End Get
        Set(ByVal value As String)
            Me.map_product_idField = value
        End Set
    End Property

    ''' <summary>
    ''' Dates have no DataType, so they remain whatever text the XML holds, with no date parsing or
    ''' format check on reading or writing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ReleaseDate() As String
        Get
            Return Me.releaseDateField
        End Get
        Set(ByVal value As String)
            Me.releaseDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property BrandStartOfSaleDate() As String
        Get
            Return Me.brandStartOfSaleDateField
        End Get
        Set(ByVal value As String)
            Me.brandStartOfSaleDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property BrandEndOfSaleDate() As String
        Get
            Return Me.brandEndOfSaleDateField
        End Get
        Set(ByVal value As String)
            Me.brandEndOfSaleDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' The 500x500 picture attributes follow the same pattern as the other picture sets: an anyURI
    ''' string plus integer-typed size, width and height strings.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
    Public Property Pic500x500() As String
        Get
            Return Me.pic500x500Field
        End Get
        Set(ByVal value As String)
            Me.pic500x500Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Pic500x500Size() As String
        Get
            Return Me.pic500x500SizeField
        End Get
        Set(ByVal value As String)
            Me.pic500x500SizeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Pic500x500Width() As String
        Get
            Return Me.pic500x500WidthField
        End Get
        Set(ByVal value As String)
            Me.pic500x500WidthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property Pic500x500Height() As String
        Get
            Return Me.pic500x500HeightField
        End Get
        Set(ByVal value As String)
            Me.pic500x500HeightField = value
        End Set
    End Property

#Region " XML Serialization Helper Methods and Properties "

    ''' <summary>
    ''' Kept apart from ICECATinterface's cached serializer because this one is built for Product as
    ''' the root type.
    ''' </summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Product))
            Return sSerializer
        End Get
    End Property

    ''' <summary>
    ''' Same buffer-and-rewind approach as ICECATinterface.Serialize, but the resulting document has
    ''' Product as its root element rather than ICECAT-interface.
    ''' </summary>
    Public Overridable Function Serialize() As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim streamReader As System.IO.StreamReader = Nothing
        Try
            memoryStream = New System.IO.MemoryStream
            Serializer.Serialize(memoryStream, Me)
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
            streamReader = New System.IO.StreamReader(memoryStream)
            Return streamReader.ReadToEnd
        Finally
            If (Not (streamReader) Is Nothing) Then streamReader.Dispose()
            If (Not (memoryStream) Is Nothing) Then memoryStream.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Resets obj and exception to Nothing, then reports a parsing failure as False with the
    ''' exception rather than throwing.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Product, ByRef exception As System.Exception) As Boolean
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

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Product) As Boolean
        Dim ex As System.Exception = Nothing
        Return Deserialize(xml, obj, ex)
    End Function

    ''' <summary>
    ''' Unlike ICECATinterface.Deserialize, the reader here gets default XmlReaderSettings, so a
    ''' DOCTYPE in the input makes the reader throw. The root element must be the one this
    ''' serializer maps to Product, or deserializing throws.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As Product
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Product)
        Finally
            If (Not (stringReader) Is Nothing) Then stringReader.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' A non-throwing wrapper around the virtual SaveToFile(fileName): True once written, otherwise
    ''' False with the exception.
    ''' </summary>
    Public Overridable Overloads Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
    ''' Serializes before the file is created or truncated, so a serialization failure leaves an
    ''' existing file as it was.
    ''' </summary>
    Public Overridable Overloads Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            Dim xmlString As String = Serialize
            Dim fileInfo As New System.IO.FileInfo(fileName)
            streamWriter = fileInfo.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If (Not (streamWriter) Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' obj and exception start as Nothing, and a missing file or bad XML gives False with the
    ''' exception.
    ''' </summary>
    Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As Product, ByRef exception As System.Exception) As Boolean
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

    Public Shared Overloads Function LoadFromFile(ByVal fileName As String, ByRef obj As Product) As Boolean
        Dim ex As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, ex)
    End Function

    ''' <summary>
    ''' Reads the whole file, closes it, then delegates to Product.Deserialize. A file containing a
    ''' DOCTYPE therefore fails here, even though the ICECATinterface loader would accept it.
    ''' </summary>
    Public Shared Overloads Function LoadFromFile(ByVal fileName As String) As Product
        Dim file As System.IO.FileStream = Nothing
        Dim streamReader As System.IO.StreamReader = Nothing
        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            streamReader = New System.IO.StreamReader(file)
            Dim xmlString As String = streamReader.ReadToEnd
            streamReader.Close()
            file.Close()
            Return Product.Deserialize(xmlString)
        Finally
            If (Not (file) Is Nothing) Then file.Dispose()
            If (Not (streamReader) Is Nothing) Then streamReader.Dispose()
        End Try
    End Function

#End Region

End Class

End Namespace
