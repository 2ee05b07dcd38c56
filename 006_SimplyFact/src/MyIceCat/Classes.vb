' Maps six XML shapes to classes and gives each the same round trip. XmlSerializer attributes
' decide which properties become XML attributes and which become repeated child elements;
' Serialize turns an instance into an XML string, and the Shared Deserialize overloads turn such a
' string back into an instance. SaveToFile runs Serialize and writes the text to disk, while
' LoadFromFile reads the whole file into a string and hands it to Deserialize, so both file paths
' share the string conversion. Each class keeps one XmlSerializer for its own type in a Shared
' field, built on first use by its private Serializer property. The overloads with ByRef arguments
' wrap the throwing ones and turn any exception into a False result. Integer attributes paired
' with a ...Specified flag are written only when that flag is True.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization


Namespace MyIceCat

''' <summary>
''' Root element ProductBundled in no namespace, holding an ID attribute and any number of Product
''' child elements; the element name comes from the class name because XmlRootAttribute gives none.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
Public  Class ProductBundled 
    
    ''' <summary>
    ''' Starts as an empty list from the constructor, so callers can Add products at once; the
    ''' public setter can still replace it, including with Nothing.
    ''' </summary>
    Private productField As  List(Of Product)
    
    ''' <summary>
    ''' Kept as a String although the attribute is typed as XML integer, so the digits are stored as
    ''' text and not converted to a .NET number.
    ''' </summary>
    Private idField As  String

    ''' <summary>
    ''' Cache for the one XmlSerializer this class uses; being Shared, every instance reuses it, and
    ''' only the Serializer property fills it.
    ''' </summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Public  Sub New()
        MyBase.New
        ' Giving the list a value here means a fresh instance has a list to append to before any
        ' Product is set.
        Me.productField = New  List(Of Product)()
    End Sub
    
    ''' <summary>
    ''' No wrapping element is used, so each list item appears as its own &lt;Product&gt; child
    ''' directly under the root; three items give three sibling &lt;Product&gt; elements and an
    ''' empty list gives none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Product", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public  Property Product() As  List(Of Product)
        Get
            Return Me.productField
        End Get
        Set
            Me.productField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType integer makes the serializer treat the text as an XML integer while the property
    ''' itself holds a String.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public  Property ID() As  String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public  Overridable Function Serialize() As String
        ' Writes the object into an in-memory byte stream, rewinds it and reads it back as text,
        ' so the result is the same XML the file methods write; serializer exceptions propagate
        ' after Finally disposes both streams.
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' Serialize leaves the stream position at the end of the written bytes, which is why
            ' the Seek below must come before reading; without it ReadToEnd would return an empty
            ' string.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            ' StreamReader takes the encoding from a byte order mark if one is present and
            ' otherwise reads the bytes as UTF-8.
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            ' Disposing the reader above already closed this stream; a second Dispose on a
            ' MemoryStream does nothing more, so this line matters only when the reader was never
            ' created.
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try 
        ' Holds the full XML text on success; on failure the exception leaves the method before
        ' this line runs.
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">ProductBundled object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBundled,  _
                ByRef exception As Exception) As  Boolean

        ' Both ByRef outputs are cleared first, so on failure the caller sees obj as Nothing with
        ' the error in exception, and on success exception stays Nothing.
        exception = Nothing
        obj = Nothing
        Try
            ' Delegates to the single-argument overload, which throws on a null string, malformed
            ' XML or a root element other than <ProductBundled>.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            ' Every exception type is caught, so the Boolean result is the only signal; obj must
            ' not be used when it is False.
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBundled) As  Boolean
        ' Passing Nothing to the ByRef exception parameter gives it a temporary that is thrown
        ' away, so this overload reports failure only through its False result and a Nothing obj.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String) As  ProductBundled
        Dim xmlTextReader As StringReader = Nothing

        Try
            ' A null xml string makes the StringReader constructor throw ArgumentNullException,
            ' leaving xmlTextReader as Nothing, which is why Finally checks it.
            xmlTextReader = New StringReader(xml)
            ' XmlReader.Create wraps the string reader for the serializer; CType narrows the
            ' returned Object, which is a ProductBundled because the serializer is built for that
            ' type.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)),  _
                ProductBundled)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public  Overridable Function SaveToFile(ByVal fileName As  String,  _
                                            ByRef exception As  Exception) As  Boolean

        ' Cleared before the attempt so a stale error from an earlier call never survives a
        ' successful save.
        exception = Nothing

        Try
            ' SaveToFile(fileName) is Overridable, so a subclass override is what this wrapper
            ' actually runs.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            ' Any failure, from serialization to file access, ends as False with the error placed
            ' in exception.
            exception = ex
            Return False
        End Try
    End Function

    Public  Overridable Sub SaveToFile(ByVal fileName As  String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing before the file is opened means a serializer exception leaves an
            ' existing file untouched.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' FileInfo.CreateText creates the file or truncates an existing one, so old contents
            ' are replaced, not appended to; a missing directory makes it throw.
            streamWriter = xmlFileInfo.CreateText()
            ' WriteLine adds a line terminator after the XML, so the file is one newline longer
            ' than the Serialize result.
            streamWriter.WriteLine(xmlString)
            ' Close flushes the text to disk; the Dispose in Finally has no further effect then
            ' and only matters when WriteLine threw.
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">ProductBundled object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBundled,  _
                                         ByRef exception As Exception) As  Boolean

        ' Reset first so that on failure obj is Nothing and not an object left from a previous
        ' call.
        exception = Nothing
        obj = Nothing
        Try
            ' Opening, reading and parsing all happen inside this call, so an error from any of
            ' them lands in the Catch below.
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBundled) As  Boolean

        ' The exception slot is a discarded temporary, so callers of this overload see only True
        ' or False.
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String) As  ProductBundled
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' FileMode.Open requires the file to exist, so a missing file throws
            ' FileNotFoundException before anything is read.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            ' The whole file is read into memory first, so the document is parsed from a string
            ' rather than from the open file.
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' Both are closed before parsing so the file is released while Deserialize runs; the
            ' Dispose calls in Finally matter only when an exception skipped these lines.
            xmlTextReader.Close()
            fileStream.Close()

            ' Goes through the same Deserialize(String) path as in-memory XML, so the file must
            ' contain a single <ProductBundled> root element.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private  Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Built on first access and kept in sSerializer, because constructing an XmlSerializer
            ' for a type is costly and one instance serves every later call.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductBundled))
            Return sSerializer
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Root element ProductBullets_HTML carrying only the Class and langid attributes and no child
''' elements.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
Public  Class ProductBullets_HTML 
    
    ''' <summary>
    ''' Left as Nothing, the Class attribute is omitted from the output instead of being written
    ''' empty.
    ''' </summary>
    Private classField As String
    
    ''' <summary>
    ''' Written only when langidFieldSpecified is True; a 0 stored here without the flag is dropped
    ''' on output.
    ''' </summary>
    Private langidField As Integer
    
    ''' <summary>
    ''' Backs langidSpecified, which XmlSerializer finds by naming convention: it decides whether
    ''' langid is emitted and is set to True when the attribute is present on input.
    ''' </summary>
    Private langidFieldSpecified As Boolean

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' The brackets escape the VB keyword so the property, and with it the XML attribute, can be
    ''' named Class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property [Class]() As String
        Get
            Return Me.classField
        End Get
        Set
            Me.classField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting langid to 1 while langidSpecified is still False produces no langid attribute at
    ''' all.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property langid() As Integer
        Get
            Return Me.langidField
        End Get
        Set
            Me.langidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML; it only steers whether the langid attribute
    ''' appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property langidSpecified() As Boolean
        Get
            Return Me.langidFieldSpecified
        End Get
        Set
            Me.langidFieldSpecified = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public  Overridable Function Serialize() As String
        ' Same memory-stream round trip as the other classes: serialize into bytes, rewind, read
        ' back as a string.
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' Serialization leaves the stream at its end, so the Seek that follows is what makes
            ' the read-back return the XML.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            ' The reader's Dispose has already closed this stream, so this call only has an effect
            ' if creating the reader failed.
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try 
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">ProductBullets_HTML object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBullets_HTML,  _
                ByRef exception As Exception) As  Boolean

        ' Outputs are reset before the attempt so a failed call never leaves an earlier object in
        ' obj.
        exception = Nothing
        obj = Nothing
        Try
            ' Throws for a root other than <ProductBullets_HTML>, for malformed XML or for a null
            ' string; the Catch turns each into False.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBullets_HTML) As  Boolean
        ' The exception slot here is a discarded temporary; failure shows only as False.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String) As  ProductBullets_HTML
        Dim xmlTextReader As StringReader = Nothing

        Try
            ' StringReader rejects a null string with ArgumentNullException before any parsing
            ' starts.
            xmlTextReader = New StringReader(xml)
            ' A document whose root is another element name makes the serializer throw
            ' InvalidOperationException instead of returning an object.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)),  _
                ProductBullets_HTML)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public  Overridable Function SaveToFile(ByVal fileName As  String,  _
                                            ByRef exception As  Exception) As  Boolean

        exception = Nothing

        Try
            ' Runs the Overridable SaveToFile(fileName), so subclass overrides take effect here
            ' too.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public  Overridable Sub SaveToFile(ByVal fileName As  String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serialization runs first, so a failure here never truncates the target file.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' Creates or overwrites the file; the previous contents do not survive.
            streamWriter = xmlFileInfo.CreateText()
            ' The XML is followed by a line terminator.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">ProductBullets_HTML object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBullets_HTML,  _
                                         ByRef exception As Exception) As  Boolean

        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBullets_HTML) As  Boolean

        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String) As  ProductBullets_HTML
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' Missing files throw here, before the reader exists.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            ' The complete text is buffered before the file is closed and parsed.
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' Closing here frees the file before parsing; the Finally disposals then have no
            ' further effect.
            xmlTextReader.Close()
            fileStream.Close()

            ' Parsing reuses Deserialize(String), so file input and string input follow one rule
            ' set.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private  Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Lazily creates the serializer for ProductBullets_HTML once and hands back the cached
            ' instance on later calls.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductBullets_HTML))
            Return sSerializer
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Root element ProductBullet made only of attributes: texts Class, Value, Title and HighPic, and
''' integers ID, No, langid and HighPicSize, each integer paired with its own ...Specified flag.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
Public  Class ProductBullet 
    
    Private classField As String
    
    ''' <summary>
    ''' Emitted only when idFieldSpecified is True.
    ''' </summary>
    Private idField As Integer
    
    Private idFieldSpecified As Boolean
    
    Private valueField As String
    
    ''' <summary>
    ''' Emitted only when noFieldSpecified is True.
    ''' </summary>
    Private noField As Integer
    
    Private noFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' Emitted only when langidFieldSpecified is True.
    ''' </summary>
    Private langidField As Integer
    
    Private langidFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text attribute; Nothing leaves it out of the XML.
    ''' </summary>
    Private highPicField As  String
    
    ''' <summary>
    ''' Emitted only when highPicSizeFieldSpecified is True.
    ''' </summary>
    Private highPicSizeField As Integer
    
    Private highPicSizeFieldSpecified As Boolean

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property [Class]() As String
        Get
            Return Me.classField
        End Get
        Set
            Me.classField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A bullet with ID 7, No 2 and only IDSpecified True serializes ID="7" and leaves the No
    ''' attribute out.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property IDSpecified() As Boolean
        Get
            Return Me.idFieldSpecified
        End Get
        Set
            Me.idFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside the setter, value names the setter's implicit parameter, not this property,
            ' so the incoming text is what gets stored.
            Me.valueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property No() As Integer
        Get
            Return Me.noField
        End Get
        Set
            Me.noField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside No for the No attribute to be written; deserialization sets it
    ''' when No is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property NoSpecified() As Boolean
        Get
            Return Me.noFieldSpecified
        End Get
        Set
            Me.noFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property langid() As Integer
        Get
            Return Me.langidField
        End Get
        Set
            Me.langidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag read by the serializer for langid; excluded from the XML itself by XmlIgnore.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property langidSpecified() As Boolean
        Get
            Return Me.langidFieldSpecified
        End Get
        Set
            Me.langidFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property HighPic() As  String
        Get
            Return Me.highPicField
        End Get
        Set
            Me.highPicField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property HighPicSize() As Integer
        Get
            Return Me.highPicSizeField
        End Get
        Set
            Me.highPicSizeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for HighPicSize: True writes the attribute, False drops it even when HighPicSize holds
    ''' a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property HighPicSizeSpecified() As Boolean
        Get
            Return Me.highPicSizeFieldSpecified
        End Get
        Set
            Me.highPicSizeFieldSpecified = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public  Overridable Function Serialize() As String
        ' Converts this bullet to XML text through a memory stream, rewinding before the
        ' read-back.
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' The stream position sits at the end after this call, which is why the Seek below is
            ' required.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            ' Already closed through the reader's Dispose; this call only matters when the reader
            ' was never created.
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try 
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">ProductBullet object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBullet,  _
                ByRef exception As Exception) As  Boolean

        ' Cleared before the attempt, so failure yields obj as Nothing with the error in
        ' exception.
        exception = Nothing
        obj = Nothing
        Try
            ' Throws for a null string, malformed XML or a root other than <ProductBullet>.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            ' All exception types end up here, turning the result into False.
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBullet) As  Boolean
        ' Any exception is lost in a discarded temporary; only the Boolean tells the caller what
        ' happened.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String) As  ProductBullet
        Dim xmlTextReader As StringReader = Nothing

        Try
            ' A null string throws ArgumentNullException here, leaving xmlTextReader Nothing for
            ' the Finally check.
            xmlTextReader = New StringReader(xml)
            ' The serializer is built for ProductBullet, so the returned Object can be narrowed to
            ' that type.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)),  _
                ProductBullet)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public  Overridable Function SaveToFile(ByVal fileName As  String,  _
                                            ByRef exception As  Exception) As  Boolean

        ' Starts as Nothing so success leaves no error behind.
        exception = Nothing

        Try
            ' Calls the Overridable overload, so subclass behaviour applies.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public  Overridable Sub SaveToFile(ByVal fileName As  String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serialized before the file is touched, so a serializer error keeps the old file.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' Creates the file or truncates an existing one.
            streamWriter = xmlFileInfo.CreateText()
            ' Writes the XML plus one line terminator.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">ProductBullet object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBullet,  _
                                         ByRef exception As Exception) As  Boolean

        ' Reset first so failure never leaves a previous object in obj.
        exception = Nothing
        obj = Nothing
        Try
            ' File and parse errors are both caught below and returned as False.
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBullet) As  Boolean

        ' The error is discarded; failure is visible only as False and a Nothing obj.
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String) As  ProductBullet
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' A missing file throws FileNotFoundException here, before any reader is created.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            ' The file is read completely into a string before parsing.
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' The file is released before parsing begins; the later Dispose calls only matter on
            ' an exception path.
            xmlTextReader.Close()
            fileStream.Close()

            ' The file must hold a single <ProductBullet> root element for this to succeed.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private  Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Created once on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductBullet))
            Return sSerializer
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Root element ProductBulletGroup: Class, ID, Value and langid attributes plus any number of
''' ProductBullet children, each mapped by the ProductBullet class's attribute rules.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
Public  Class ProductBulletGroup 
    
    ''' <summary>
    ''' Filled by the constructor with an empty list, so bullets can be added right away.
    ''' </summary>
    Private productBulletField As  List(Of ProductBullet)
    
    Private classField As String
    
    ''' <summary>
    ''' Text held as a String while the attribute is typed as XML integer.
    ''' </summary>
    Private idField As  String
    
    Private valueField As String
    
    Private langidField As Integer
    
    Private langidFieldSpecified As Boolean

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Public  Sub New()
        MyBase.New
        ' A fresh group therefore has an empty bullet list rather than Nothing.
        Me.productBulletField = New  List(Of ProductBullet)()
    End Sub
    
    ''' <summary>
    ''' Each bullet becomes its own &lt;ProductBullet&gt; child with no wrapper element; two bullets
    ''' give two sibling elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ProductBullet", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public  Property ProductBullet() As  List(Of ProductBullet)
        Get
            Return Me.productBulletField
        End Get
        Set
            Me.productBulletField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property [Class]() As String
        Get
            Return Me.classField
        End Get
        Set
            Me.classField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The XML integer type applies to the attribute text; the property keeps the digits as a
    ''' String.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public  Property ID() As  String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public  Property langid() As Integer
        Get
            Return Me.langidField
        End Get
        Set
            Me.langidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When False, langid is left out of the output even if it holds a value; the serializer sets
    ''' it to True when langid is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public  Property langidSpecified() As Boolean
        Get
            Return Me.langidFieldSpecified
        End Get
        Set
            Me.langidFieldSpecified = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public  Overridable Function Serialize() As String
        ' Same round trip as the other classes: serialize into memory, rewind, read back as text.
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' Serialization ends with the stream at its end, so the Seek below is needed before
            ' reading.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            ' The reader's Dispose already closed this stream; this line matters only when the
            ' reader was never created.
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try 
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">ProductBulletGroup object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBulletGroup,  _
                ByRef exception As Exception) As  Boolean

        ' Outputs are cleared so a failed parse leaves obj as Nothing.
        exception = Nothing
        obj = Nothing
        Try
            ' Fails for a root other than <ProductBulletGroup>, malformed XML or a null string.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String,  _
                ByRef obj As  ProductBulletGroup) As  Boolean
        ' The exception is discarded here; only the Boolean reports failure.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public  Shared Function Deserialize(  _
                ByVal xml As  String) As  ProductBulletGroup
        Dim xmlTextReader As StringReader = Nothing

        Try
            xmlTextReader = New StringReader(xml)
            ' The serializer is built for ProductBulletGroup, so the returned Object can be
            ' narrowed with CType.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)),  _
                ProductBulletGroup)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public  Overridable Function SaveToFile(ByVal fileName As  String,  _
                                            ByRef exception As  Exception) As  Boolean

        exception = Nothing

        Try
            ' Runs the Overridable overload, so a subclass override is honoured.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public  Overridable Sub SaveToFile(ByVal fileName As  String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serialization happens before the file is opened, so a failure leaves the old file as
            ' it was.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' Creates the file or truncates an existing one before writing.
            streamWriter = xmlFileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">ProductBulletGroup object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBulletGroup,  _
                                         ByRef exception As Exception) As  Boolean

        exception = Nothing
        obj = Nothing
        Try
            ' Errors from opening, reading or parsing the file all end up in the Catch below.
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String,  _
                                         ByRef obj As  ProductBulletGroup) As  Boolean

        ' Failure is reported only as False; the exception is thrown away.
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public  Shared Function LoadFromFile(ByVal fileName As  String) As  ProductBulletGroup
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' A missing file throws FileNotFoundException before anything is read.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            ' The file is read fully into a string before it is parsed.
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' The file is closed before parsing; the Finally block then has nothing left to
            ' release.
            xmlTextReader.Close()
            fileStream.Close()

            ' The text must have a single <ProductBulletGroup> root.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private  Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Builds the ProductBulletGroup serializer on first call and caches it in the Shared
            ' field.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductBulletGroup))
            Return sSerializer
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Smallest shape here: a FeatureLogoCategory root whose only content is the catid attribute.
''' </summary>
<System.SerializableAttribute()>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FeatureLogoCategory
    
    ''' <summary>
    ''' The attribute text is held as a String, so the digits are kept as written.
    ''' </summary>
    Private catidField As String

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Typed as XML integer in the mapping while the property holds a String; Nothing leaves the
    ''' attribute out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property catid() As String
        Get
            Return Me.catidField
        End Get
        Set
            Me.catidField = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public Overridable Function Serialize() As String
        ' Serializes through a memory stream and reads the bytes back as a string.
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' The Seek below is needed because serialization leaves the stream at its end.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">FeatureLogoCategory object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public Shared Function Deserialize( _
                    ByVal xml As String, _
                    ByRef obj As FeatureLogoCategory, _
                    ByRef exception As Exception) As Boolean

        ' Both outputs are cleared before the attempt.
        exception = Nothing
        obj = Nothing
        Try
            ' Fails for a root other than <FeatureLogoCategory>, malformed XML or a null string.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public Shared Function Deserialize( _
                    ByVal xml As String, _
                    ByRef obj As FeatureLogoCategory) As Boolean
        ' The ByRef exception is a discarded temporary here.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public Shared Function Deserialize( _
                    ByVal xml As String) As FeatureLogoCategory
        Dim xmlTextReader As StringReader = Nothing

        Try
            xmlTextReader = New StringReader(xml)
            ' The serializer is built for FeatureLogoCategory, so the cast matches what it
            ' returns.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), _
                FeatureLogoCategory)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public Overridable Function SaveToFile(ByVal fileName As String, _
                                           ByRef exception As Exception) As Boolean

        exception = Nothing

        Try
            ' Calls the Overridable overload, so subclass overrides apply.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing first means the file is only touched once the XML is ready.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' Creates or truncates the file.
            streamWriter = xmlFileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">FeatureLogoCategory object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, _
                                        ByRef obj As FeatureLogoCategory, _
                                        ByRef exception As Exception) As Boolean

        exception = Nothing
        obj = Nothing
        Try
            ' Any error from file access or parsing becomes False.
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, _
                                        ByRef obj As FeatureLogoCategory) As Boolean

        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureLogoCategory
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' Throws FileNotFoundException when the file does not exist.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' The file is released before parsing starts.
            xmlTextReader.Close()
            fileStream.Close()

            ' Needs a single <FeatureLogoCategory> root element in the file.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Created once on first use and reused by every instance afterwards.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureLogoCategory))
            Return sSerializer
        End Get
    End Property

#End Region

End Class

''' <summary>
''' A FeatureLogoValue root whose only content is the ID attribute.
''' </summary>
<System.SerializableAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FeatureLogoValue

    ''' <summary>
    ''' The ID is kept as text, not as a .NET number.
    ''' </summary>
    Private idField As String

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' The attribute is typed as XML integer while the property holds a String.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property

#Region "Serialize/Deserialize"

    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public Overridable Function Serialize() As String
        Dim xml As String
        Dim memoryStream As System.IO.MemoryStream = Nothing
        Dim xmlTextWriter As System.IO.StreamReader = Nothing

        ' initialize output value
        xml = Nothing

        Try
            ' serialize current object
            memoryStream = New MemoryStream
            ' Leaves the stream at its end, so the Seek below must run before reading.
            Serializer.Serialize(memoryStream, _
                Me)

            ' reset the stream
            memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' read back serialized value
            xmlTextWriter = New StreamReader(memoryStream)
            xml = xmlTextWriter.ReadToEnd
        Finally
            ' cleanup
            If Not (xmlTextWriter Is Nothing) Then xmlTextWriter.Dispose()
            If Not (memoryStream Is Nothing) Then memoryStream.Dispose()
        End Try
        Return xml
    End Function

    ''' <summary>
    ''' Deserializes an XML document
    ''' </summary>
    ''' <param name="xml">string XML value</param>
    ''' <param name="obj">FeatureLogoValue object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public Shared Function Deserialize( _
                    ByVal xml As String, _
                    ByRef obj As FeatureLogoValue, _
                    ByRef exception As Exception) As Boolean

        ' Outputs are cleared so failure is clearly signalled by a Nothing obj.
        exception = Nothing
        obj = Nothing
        Try
            ' Fails for a root other than <FeatureLogoValue>, malformed XML or a null string.
            obj = Deserialize(xml)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public Shared Function Deserialize( _
                    ByVal xml As String, _
                    ByRef obj As FeatureLogoValue) As Boolean
        ' Any exception is discarded; only the Boolean result remains.
        Return Deserialize(xml, obj, Nothing)
    End Function

    Public Shared Function Deserialize( _
                    ByVal xml As String) As FeatureLogoValue
        Dim xmlTextReader As StringReader = Nothing

        Try
            xmlTextReader = New StringReader(xml)
            ' The serializer targets FeatureLogoValue, so narrowing the Object with CType matches
            ' its output.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlTextReader)), _
                FeatureLogoValue)
        Finally
            ' cleanup
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Save/Load"

    Public Overridable Function SaveToFile(ByVal fileName As String, _
                                           ByRef exception As Exception) As Boolean

        exception = Nothing

        Try
            ' Calls the Overridable overload, so subclass overrides apply.
            SaveToFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
            Return False
        End Try
    End Function

    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serialized before the file is opened.
            Dim xmlString As String = Serialize()
            Dim xmlFileInfo As System.IO.FileInfo = _
                New System.IO.FileInfo(fileName)

            ' Creates the file or overwrites an existing one.
            streamWriter = xmlFileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' cleanup
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads an XML document from file
    ''' </summary>
    ''' <param name="fileName">File name to be loaded</param>
    ''' <param name="obj">FeatureLogoValue object to be used</param>
    ''' <param name="exception">Exception value if an exception occurred</param>
    ''' <returns>bool</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, _
                                        ByRef obj As FeatureLogoValue, _
                                        ByRef exception As Exception) As Boolean

        exception = Nothing
        obj = Nothing
        Try
            ' Errors from opening, reading or parsing all surface as False.
            obj = LoadFromFile(fileName)
            Return True
        Catch ex As Exception
            exception = ex
        End Try
        Return False
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, _
                                        ByRef obj As FeatureLogoValue) As Boolean

        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureLogoValue
        Dim fileStream As System.IO.FileStream = Nothing
        Dim xmlTextReader As System.IO.StreamReader = Nothing

        Try
            ' Throws FileNotFoundException if the file is missing.
            fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            xmlTextReader = New StreamReader(fileStream)
            Dim xmlString As String = xmlTextReader.ReadToEnd

            ' The file is closed before parsing, so it is not held during Deserialize.
            xmlTextReader.Close()
            fileStream.Close()

            ' The file must contain a single <FeatureLogoValue> root element.
            Return Deserialize(xmlString)
        Finally
            If Not (fileStream Is Nothing) Then fileStream.Dispose()
            If Not (xmlTextReader Is Nothing) Then xmlTextReader.Dispose()
        End Try
    End Function

#End Region

#Region "Serializer"

    ''' <summary>
    ''' Serializer
    ''' </summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' Built lazily and cached like the other classes' serializers.
            If (sSerializer Is Nothing) Then sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureLogoValue))
            Return sSerializer
        End Get
    End Property

#End Region

End Class
End Namespace
