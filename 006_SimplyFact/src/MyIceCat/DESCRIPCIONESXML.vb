' Maps product description, product family, parent family, series and restricted-value XML onto
' plain objects through XmlSerializer, and gives every class the same set of persistence helpers.
' Each class keeps one serializer in a shared field, built on first use, and sends all work
' through it. Serialize writes the object to a memory buffer and returns the text. Deserialize
' parses a string, SaveToFile serializes before writing to disk, and LoadFromFile reads a file
' whole and hands the text to Deserialize. The Boolean overloads wrap the throwing ones, reset
' their ByRef outputs and turn any exception into False, while classes with child elements create
' their lists in the constructor.
Imports System.Xml
Imports System.Xml.Serialization

Namespace MyIceCat
#Region "Resolver"


    ''' <summary>
    ''' The root element name defaults to the class name, ProductDescription, with no namespace, so
    ''' Deserialize accepts only documents whose root element matches it. Every data member here is
    ''' an XML attribute; the class has no child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class ProductDescription


        ''' <summary>
        ''' Backing fields hold attribute text exactly as the serializer reads it; nothing in this
        ''' class parses or checks it.
        ''' </summary>
        Private uRLField As String

        Private warrantyInfoField As String

        Private idField As String

        Private pDFURLField As String

        Private pDFSizeField As String

        Private manualPDFURLField As String

        Private manualPDFSizeField As String

        Private langidField As String

        Private longDescField As String

        Private shortDescField As String

        ''' <summary>
        ''' Shared by all ProductDescription instances and left Nothing until the Serializer
        ''' property first reads it, so the serializer is built once per type rather than once per
        ''' call.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' DataType anyURI only sets the attribute's schema type; the value stays a String and this
        ''' code does no URL check.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set(ByVal value As String)
                Me.uRLField = value
            End Set
        End Property


        ''' <summary>
        ''' With no name given in the attribute, the property name becomes the XML attribute name,
        ''' so renaming a property here changes the XML it reads and writes.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property WarrantyInfo() As String
            Get
                Return Me.warrantyInfoField
            End Get
            Set(ByVal value As String)
                Me.warrantyInfoField = value
            End Set
        End Property


        ''' <summary>
        ''' Declared with the schema type integer but held as String; no numeric conversion happens
        ''' in this class, so callers that parse it must handle non-numeric or out-of-range text
        ''' themselves.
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


        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
        Public Property PDFURL() As String
            Get
                Return Me.pDFURLField
            End Get
            Set(ByVal value As String)
                Me.pDFURLField = value
            End Set
        End Property


        ''' <summary>
        ''' Size values follow the same rule as ID: integer in the schema, plain text here.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property PDFSize() As String
            Get
                Return Me.pDFSizeField
            End Get
            Set(ByVal value As String)
                Me.pDFSizeField = value
            End Set
        End Property


        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
        Public Property ManualPDFURL() As String
            Get
                Return Me.manualPDFURLField
            End Get
            Set(ByVal value As String)
                Me.manualPDFURLField = value
            End Set
        End Property


        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property ManualPDFSize() As String
            Get
                Return Me.manualPDFSizeField
            End Get
            Set(ByVal value As String)
                Me.manualPDFSizeField = value
            End Set
        End Property


        ''' <summary>
        ''' The lower-case property name is also the attribute name, langid, for the reason given
        ''' above.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property langid() As String
            Get
                Return Me.langidField
            End Get
            Set(ByVal value As String)
                Me.langidField = value
            End Set
        End Property


        ''' <summary>
        ''' Long text travels as an attribute value, so the serializer escapes markup characters
        ''' such as &lt; and &amp; instead of placing the text in a child element.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property LongDesc() As String
            Get
                Return Me.longDescField
            End Get
            Set(ByVal value As String)
                Me.longDescField = value
            End Set
        End Property


        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ShortDesc() As String
            Get
                Return Me.shortDescField
            End Get
            Set(ByVal value As String)
                Me.shortDescField = value
            End Set
        End Property


        ''' <summary>
        ''' The first read creates the serializer for ProductDescription and stores it in
        ''' sSerializer. Later reads return that same instance, so every Serialize and Deserialize
        ''' call in the class shares it.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductDescription))
                End If
                Return sSerializer
            End Get
        End Property


        ''' <summary>
        ''' Builds the XML text in memory. The serializer writes bytes into a MemoryStream, the
        ''' stream is rewound, and a StreamReader decodes it back into a String. Serializer
        ''' exceptions reach the caller, and SaveToFile depends on that to stop before it opens the
        ''' file.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim memoryStream As System.IO.MemoryStream = Nothing
            ' Despite its name, this local is a reader over the buffer, not a writer.
            Dim xmlTextWriter As System.IO.StreamReader = Nothing
            memoryStream = Nothing
            Try
                memoryStream = New System.IO.MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' The rewind is required. After Serialize the position sits at the end of the
                ' data, and ReadToEnd from there would return an empty string.
                memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
                xmlTextWriter = New System.IO.StreamReader(memoryStream)
                Return xmlTextWriter.ReadToEnd()
            Finally
                ' Disposing the reader also closes the MemoryStream it wraps. The second Dispose
                ' on memoryStream has no further effect then, but it covers the case where the
                ' reader was never created.
                If (Not (xmlTextWriter) Is Nothing) Then
                    xmlTextWriter.Dispose()
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' Non-throwing form. obj and exception are cleared before parsing. On failure the caller
        ''' gets False, obj = Nothing and the caught exception; on success it gets True with
        ''' exception left Nothing.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductDescription, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                ' Any exception type from the string overload is caught here, including one raised
                ' for a null or malformed xml argument.
                obj = Deserialize(xml)
                Return True
            Catch ex As Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Passing the literal Nothing to the ByRef exception parameter sends a temporary. The
        ''' caught exception is dropped there, and the caller sees only False.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductDescription) As Boolean
            Return Deserialize(xml, obj, Nothing)
        End Function


        ''' <summary>
        ''' Throwing form, used by every other load path. A null xml makes the StringReader
        ''' constructor throw ArgumentNullException. Text that does not parse, or whose root element
        ''' is not ProductDescription, makes the serializer throw InvalidOperationException.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As ProductDescription
            Dim xmlTextReader As System.IO.StringReader = Nothing
            Try
                xmlTextReader = New System.IO.StringReader(xml)
                ' The serializer was built for ProductDescription, so the CType matches the type
                ' of object it returns.
                Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), ProductDescription)
            Finally
                If (Not (xmlTextReader) Is Nothing) Then
                    xmlTextReader.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' Same wrapping pattern as the Deserialize wrapper, but exception is the only output. Any
        ''' failure while serializing or writing the file becomes False.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Serializes first and opens the file second, so if serialization throws, an existing file
        ''' at fileName has not yet been truncated. CreateText creates the file or overwrites it and
        ''' writes UTF-8 text.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xml As String = Serialize()

                Dim xmlFile As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                ' WriteLine adds a line terminator after the XML, so the file is one newline
                ' longer than the Serialize result. Whitespace after the root element is valid
                ' XML, so LoadFromFile parses it without trouble.
                streamWriter.WriteLine(xml)
                ' Close flushes the text while still inside Try. The Dispose in Finally releases
                ' the writer when an exception skipped the Close.
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub


        ''' <summary>
        ''' obj is reset first, so a missing file, a read error or bad XML leaves it Nothing
        ''' alongside the False result.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductDescription, ByRef exception As System.Exception) As Boolean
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


        ''' <summary>
        ''' The exception detail is discarded here, as in the two-argument Deserialize.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductDescription) As Boolean
            Return LoadFromFile(fileName, obj, Nothing)
        End Function


        ''' <summary>
        ''' Reads the whole file into a string and passes it to Deserialize. FileMode.Open with read
        ''' access throws FileNotFoundException when the file is absent rather than creating it.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As ProductDescription
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xml As String = sr.ReadToEnd()
                ' Both streams are closed before parsing, so the file handle is already released
                ' while Deserialize runs. The Finally disposals matter only when opening or
                ' reading throws.
                sr.Close()
                file.Close()
                Return Deserialize(xml)
            Finally
                ' Each Nothing check covers a failure before that object existed. For example, a
                ' FileStream that throws on a missing file leaves both file and sr unset.
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function

    End Class


    ''' <summary>
    ''' The root element is ProductFamily with no namespace. Its data is split between repeated
    ''' child elements, held in lists, and scalar XML attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class ProductFamily

        Private descriptionField As List(Of Description)

        Private nameField As List(Of Name)

        Private parentProductFamilyField As List(Of ParentProductFamily)

        Private supplierField As List(Of Supplier)

        Private seriesField As List(Of Series)


        Private idField As String

        Private thumbPicField As String

        Private lowPicField As String

        Private category_IDField As String

        ''' <summary>
        ''' Holds the value of the Name attribute. The property name Name is already taken by the
        ''' list of Name child elements.
        ''' </summary>
        Private name1Field As String

        ''' <summary>
        ''' One serializer per class: this field is separate from ProductDescription's and is filled
        ''' only by the Serializer property below.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' Creates every list up front, so a new or deserialized ProductFamily exposes empty lists
        ''' rather than Nothing for child elements that are absent. Code can call Add or loop over
        ''' them without a null check, though a setter can still replace a list with Nothing.
        ''' </summary>
        Sub New()
            seriesField = New List(Of Series)
            supplierField = New List(Of Supplier)
            parentProductFamilyField = New List(Of ParentProductFamily)
            nameField = New List(Of Name)
            descriptionField = New List(Of Description)
        End Sub

        ''' <summary>
        ''' XmlElementAttribute on a list, with no XmlArray wrapper, writes each entry as a sibling
        ''' Description element directly under ProductFamily. Order fixes the output sequence:
        ''' Description 0, Name 1, ParentProductFamily 2, Supplier 3, Series 4. Once one element
        ''' member has an Order, XmlSerializer requires it on all of them, so any new element
        ''' property needs one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Description", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property Description() As List(Of Description)
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As List(Of Description))
                Me.descriptionField = value
            End Set
        End Property


        ''' <summary>
        ''' The Name elements and the Name attribute carried by Name1 do not clash, because one is a
        ''' child element and the other an attribute of ProductFamily.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property Name() As List(Of Name)
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As List(Of Name))
                Me.nameField = value
            End Set
        End Property


        ''' <summary>
        ''' Entries are the ParentProductFamily class defined below; each carries only an ID
        ''' attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ParentProductFamily", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property ParentProductFamily() As List(Of ParentProductFamily)
            Get
                Return Me.parentProductFamilyField
            End Get
            Set(ByVal value As List(Of ParentProductFamily))
                Me.parentProductFamilyField = value
            End Set
        End Property


        <System.Xml.Serialization.XmlElementAttribute("Supplier", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property Supplier() As List(Of Supplier)
            Get
                Return Me.supplierField
            End Get
            Set(ByVal value As List(Of Supplier))
                Me.supplierField = value
            End Set
        End Property


        ''' <summary>
        ''' Entries are the Series class defined below, and each holds its own list of Name
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Series", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property Series() As List(Of Series)
            Get
                Return Me.seriesField
            End Get
            Set(ByVal value As List(Of Series))
                Me.seriesField = value
            End Set
        End Property


        ''' <summary>
        ''' As with the other integer attributes in this namespace, the value is kept as text and
        ''' never converted here.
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


        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
        Public Property ThumbPic() As String
            Get
                Return Me.thumbPicField
            End Get
            Set(ByVal value As String)
                Me.thumbPicField = value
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


        ''' <summary>
        ''' The property name is used as is, so the XML attribute is called Category_ID, underscore
        ''' included.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Category_ID() As String
            Get
                Return Me.category_IDField
            End Get
            Set(ByVal value As String)
                Me.category_IDField = value
            End Set
        End Property


        ''' <summary>
        ''' The explicit name makes this property read and write the attribute Name. Without it, the
        ''' XML attribute would be called Name1.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute("Name")> _
        Public Property Name1() As String
            Get
                Return Me.name1Field
            End Get
            Set(ByVal value As String)
                Me.name1Field = value
            End Set
        End Property


        ''' <summary>
        ''' Built for ProductFamily, this serializer also handles the element types in its lists. A
        ''' single instance therefore covers the whole nested structure.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductFamily))
                End If
                Return sSerializer
            End Get
        End Property


        ''' <summary>
        ''' Follows the same buffer-and-rewind route as ProductDescription.Serialize. Each list
        ''' entry becomes a child element, and an empty list produces no elements at all.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim memoryStream As System.IO.MemoryStream = Nothing
            Dim xmlTextWriter As System.IO.StreamReader = Nothing
            memoryStream = Nothing
            Try
                memoryStream = New System.IO.MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
                xmlTextWriter = New System.IO.StreamReader(memoryStream)
                Return xmlTextWriter.ReadToEnd()
            Finally
                If (Not (xmlTextWriter) Is Nothing) Then
                    xmlTextWriter.Dispose()
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' obj is assigned only after Deserialize returns, so a failure never hands back a partly
        ''' filled ProductFamily: obj stays Nothing and exception is set.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductFamily, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductFamily) As Boolean
            Return Deserialize(xml, obj, Nothing)
        End Function


        ''' <summary>
        ''' The serializer creates the object through the constructor, so the lists already exist
        ''' and are filled with child elements in document order.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As ProductFamily
            Dim xmlTextReader As System.IO.StringReader = Nothing
            Try
                xmlTextReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), ProductFamily)
            Finally
                If (Not (xmlTextReader) Is Nothing) Then
                    xmlTextReader.Dispose()
                End If
            End Try
        End Function


        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Overwrites fileName with the full ProductFamily, child lists included. The file is
        ''' opened only after Serialize has succeeded.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xml As String = Serialize()

                Dim xmlFile As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                streamWriter.WriteLine(xml)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub


        ''' <summary>
        ''' Same contract as Deserialize's three-argument form, with file errors such as a missing
        ''' path or denied access also reported through exception.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductFamily, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductFamily) As Boolean
            Return LoadFromFile(fileName, obj, Nothing)
        End Function


        ''' <summary>
        ''' Each load starts from a fresh instance with empty lists, so the result contains only the
        ''' entries found in the file.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As ProductFamily
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xml As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xml)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function

    End Class


    ''' <summary>
    ''' Serialized alone, the root element is ParentProductFamily. Inside a ProductFamily, the same
    ''' type appears as ParentProductFamily child elements with only an ID attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class ParentProductFamily

        Private idField As String

        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' The only data member; when it is Nothing, the serializer omits the ID attribute
        ''' entirely.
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


        ''' <summary>
        ''' Created on first use for ParentProductFamily and kept for every later call in this
        ''' class.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ParentProductFamily))
                End If
                Return sSerializer
            End Get
        End Property


        ''' <summary>
        ''' Produces a single empty element whose only content is the ID attribute, or a bare
        ''' element when ID is Nothing.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim memoryStream As System.IO.MemoryStream = Nothing
            Dim xmlTextWriter As System.IO.StreamReader = Nothing
            memoryStream = Nothing
            Try
                memoryStream = New System.IO.MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
                xmlTextWriter = New System.IO.StreamReader(memoryStream)
                Return xmlTextWriter.ReadToEnd()
            Finally
                If (Not (xmlTextWriter) Is Nothing) Then
                    xmlTextWriter.Dispose()
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' Clears obj and exception, then reports any parse failure as False with the exception
        ''' captured.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ParentProductFamily, ByRef exception As System.Exception) As Boolean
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
        ''' Drops the exception detail; a False result is the only sign of failure.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ParentProductFamily) As Boolean
            Return Deserialize(xml, obj, Nothing)
        End Function


        ''' <summary>
        ''' Accepts only text whose root element is ParentProductFamily; any other root, bad markup
        ''' or a null string throws.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As ParentProductFamily
            Dim xmlTextReader As System.IO.StringReader = Nothing
            Try
                xmlTextReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), ParentProductFamily)
            Finally
                If (Not (xmlTextReader) Is Nothing) Then
                    xmlTextReader.Dispose()
                End If
            End Try
        End Function


        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Writes the XML to fileName only after serialization succeeds, replacing any existing
        ''' content.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xml As String = Serialize()

                Dim xmlFile As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                streamWriter.WriteLine(xml)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ParentProductFamily, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ParentProductFamily) As Boolean
            Return LoadFromFile(fileName, obj, Nothing)
        End Function


        ''' <summary>
        ''' Reads the file fully and closes it before Deserialize parses the text.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As ParentProductFamily
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xml As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xml)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function

    End Class

    ''' <summary>
    ''' Groups a list of Name child elements under a single ID attribute. The root element is Series
    ''' when the type is serialized alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class Series

        Private nameField As List(Of Name)

        Private idField As String

        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' The Name list is created here, so a Series with no Name elements still returns an empty
        ''' list rather than Nothing.
        ''' </summary>
        Sub New()
            nameField = New List(Of Name)
        End Sub

        ''' <summary>
        ''' The only element member, at Order 0; any element property added later needs an Order
        ''' value as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property Name() As List(Of Name)
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As List(Of Name))
                Me.nameField = value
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

        ''' <summary>
        ''' Built on the first read and reused, covering Series together with the element type in
        ''' its list.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Series))
                End If
                Return sSerializer
            End Get
        End Property


        ''' <summary>
        ''' The output holds the ID attribute plus one Name element per list entry, in list order.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim memoryStream As System.IO.MemoryStream = Nothing
            Dim xmlTextWriter As System.IO.StreamReader = Nothing
            memoryStream = Nothing
            Try
                memoryStream = New System.IO.MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
                xmlTextWriter = New System.IO.StreamReader(memoryStream)
                Return xmlTextWriter.ReadToEnd()
            Finally
                If (Not (xmlTextWriter) Is Nothing) Then
                    xmlTextWriter.Dispose()
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' obj stays Nothing unless the whole parse succeeds, and exception holds the reason when
        ''' it does not.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Series, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Series) As Boolean
            Return Deserialize(xml, obj, Nothing)
        End Function


        ''' <summary>
        ''' The serializer fills the Name list created by the constructor with each Name element it
        ''' meets.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As Series
            Dim xmlTextReader As System.IO.StringReader = Nothing
            Try
                xmlTextReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), Series)
            Finally
                If (Not (xmlTextReader) Is Nothing) Then
                    xmlTextReader.Dispose()
                End If
            End Try
        End Function


        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Serializes before opening the file, so a serialization error leaves an existing file
        ''' untouched.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xml As String = Serialize()

                Dim xmlFile As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                streamWriter.WriteLine(xml)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Series, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Series) As Boolean
            Return LoadFromFile(fileName, obj, Nothing)
        End Function


        ''' <summary>
        ''' A missing file throws from the FileStream constructor before any reader exists.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As Series
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xml As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xml)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function

    End Class

    ''' <summary>
    ''' Wraps a list of RestrictedValue elements with a single ValueSorting attribute. The root
    ''' element is RestrictedValues when the type is serialized alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
    Public Class RestrictedValues

        Private restrictedValueField As List(Of RestrictedValue)

        Private valueSortingField As String

        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

        ''' <summary>
        ''' The list is created here, so an element with no RestrictedValue children deserializes to
        ''' an empty list, not Nothing.
        ''' </summary>
        Sub New()
            restrictedValueField = New List(Of RestrictedValue)
        End Sub

        ''' <summary>
        ''' Each RestrictedValue object is written as its own RestrictedValue element directly under
        ''' RestrictedValues. List order is output order, and on read, document order becomes list
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RestrictedValue", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property RestrictedValue() As List(Of RestrictedValue)
            Get
                Return Me.restrictedValueField
            End Get
            Set(ByVal value As List(Of RestrictedValue))
                Me.restrictedValueField = value
            End Set
        End Property


        ''' <summary>
        ''' Integer in the schema but held as text. This class never converts it, so any numeric
        ''' meaning is up to the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property ValueSorting() As String
            Get
                Return Me.valueSortingField
            End Get
            Set(ByVal value As String)
                Me.valueSortingField = value
            End Set
        End Property


        ''' <summary>
        ''' Created on first use for RestrictedValues and shared by every call in this class.
        ''' </summary>
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(RestrictedValues))
                End If
                Return sSerializer
            End Get
        End Property


        ''' <summary>
        ''' Same buffer-and-rewind route as the other classes. An empty list yields only the
        ''' RestrictedValues element with its attribute.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim memoryStream As System.IO.MemoryStream = Nothing
            Dim xmlTextWriter As System.IO.StreamReader = Nothing
            memoryStream = Nothing
            Try
                memoryStream = New System.IO.MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                memoryStream.Seek(0, System.IO.SeekOrigin.Begin)
                xmlTextWriter = New System.IO.StreamReader(memoryStream)
                Return xmlTextWriter.ReadToEnd()
            Finally
                If (Not (xmlTextWriter) Is Nothing) Then
                    xmlTextWriter.Dispose()
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose()
                End If
            End Try
        End Function


        ''' <summary>
        ''' Returns False with exception set on any failure; obj is never left holding a partial
        ''' result.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As RestrictedValues, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As RestrictedValues) As Boolean
            Return Deserialize(xml, obj, Nothing)
        End Function


        ''' <summary>
        ''' The serializer fills the list created by the constructor in document order; any other
        ''' root element throws.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As RestrictedValues
            Dim xmlTextReader As System.IO.StringReader = Nothing
            Try
                xmlTextReader = New System.IO.StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), RestrictedValues)
            Finally
                If (Not (xmlTextReader) Is Nothing) Then
                    xmlTextReader.Dispose()
                End If
            End Try
        End Function


        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            Try
                SaveToFile(fileName)
                Return True
            Catch ex As System.Exception
                exception = ex
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Writes the serialized text plus a trailing line terminator, replacing anything already
        ''' at fileName.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As System.IO.StreamWriter = Nothing
            Try
                Dim xml As String = Serialize()

                Dim xmlFile As System.IO.FileInfo = New System.IO.FileInfo(fileName)
                streamWriter = xmlFile.CreateText()
                streamWriter.WriteLine(xml)
                streamWriter.Close()
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose()
                End If
            End Try
        End Sub


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As RestrictedValues, ByRef exception As System.Exception) As Boolean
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


        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As RestrictedValues) As Boolean
            Return LoadFromFile(fileName, obj, Nothing)
        End Function


        ''' <summary>
        ''' Reads the whole file and closes both streams before parsing. Errors from opening,
        ''' reading or parsing reach the caller unchanged.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As RestrictedValues
            Dim file As System.IO.FileStream = Nothing
            Dim sr As System.IO.StreamReader = Nothing
            Try
                file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                sr = New System.IO.StreamReader(file)
                Dim xml As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xml)
            Finally
                If (Not (file) Is Nothing) Then
                    file.Dispose()
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose()
                End If
            End Try
        End Function

    End Class


#End Region

End Namespace
