Namespace MyIceCat

''' <summary>
''' A category with its localized names, descriptions, keywords, features and feature groups. Child
''' elements map to the list properties and single values map to XML attributes. The serializing,
''' loading and saving helpers below are repeated in every class of this file.
''' </summary>
<System.SerializableAttribute(), _
System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
Public Class Category

    Private categoryFeatureGroupField As System.Collections.Generic.List(Of CategoryFeatureGroup)

    Private descriptionField As System.Collections.Generic.List(Of Description)

    Private featureField As System.Collections.Generic.List(Of Feature)

    Private keywordsField As System.Collections.Generic.List(Of Keywords)

    Private nameField As System.Collections.Generic.List(Of Name)

    Private namesField As System.Collections.Generic.List(Of Name)

    Private parentCategoryField As ParentCategory

    Private uNCATIDField As System.Collections.Generic.List(Of String)

    Private virtualCategoriesField As System.Collections.Generic.List(Of VirtualCategory)

    Private uNCATID1Field As String

    Private searchableField As Boolean

    Private searchableFieldSpecified As Boolean

    Private visibleField As Boolean

    Private visibleFieldSpecified As Boolean

    Private scoreField As String

    Private thumbPicField As String

    Private idField As String

    Private lowPicField As String

    '''<summary>
    '''Used to serialize Category object to XML data
    '''</summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Every list and ParentCategory are created here, so a new Category never returns Nothing from
    ''' these getters. On read, deserialized items are added to these empty lists. Because
    ''' ParentCategory starts filled, Serialize always writes a ParentCategory element. The empty
    ''' Names and VirtualCategories lists become empty wrapper elements, while empty element lists
    ''' produce no output.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.virtualCategoriesField = New System.Collections.Generic.List(Of VirtualCategory)
        Me.uNCATIDField = New System.Collections.Generic.List(Of String)
        Me.parentCategoryField = New ParentCategory
        Me.namesField = New System.Collections.Generic.List(Of Name)
        Me.nameField = New System.Collections.Generic.List(Of Name)
        Me.keywordsField = New System.Collections.Generic.List(Of Keywords)
        Me.featureField = New System.Collections.Generic.List(Of Feature)
        Me.descriptionField = New System.Collections.Generic.List(Of Description)
        Me.categoryFeatureGroupField = New System.Collections.Generic.List(Of CategoryFeatureGroup)
    End Sub

    ''' <summary>
    ''' Once one member carries Order, XmlSerializer requires Order on every element member of the
    ''' class. A new element property without it makes the serializer constructor throw. Child
    ''' elements are written in Order sequence, 0 through 8.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CategoryFeatureGroup", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property CategoryFeatureGroup() As System.Collections.Generic.List(Of CategoryFeatureGroup)
        Get
            Return Me.categoryFeatureGroupField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of CategoryFeatureGroup))
            Me.categoryFeatureGroupField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Description", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property Description() As System.Collections.Generic.List(Of Description)
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Description))
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Feature", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property Feature() As System.Collections.Generic.List(Of Feature)
        Get
            Return Me.featureField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Feature))
            Me.featureField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Keywords", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property Keywords() As System.Collections.Generic.List(Of Keywords)
        Get
            Return Me.keywordsField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Keywords))
            Me.keywordsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property Name() As System.Collections.Generic.List(Of Name)
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Name))
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' The Name property above writes each item as a bare Name element directly under Category.
    ''' This list is instead wrapped in a single Names element with one Name child per item. Both
    ''' use the Name type, so only the wrapper tells them apart. Items that are Nothing are left out
    ''' rather than written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5), _
     System.Xml.Serialization.XmlArrayItemAttribute(GetType(Name), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property Names() As System.Collections.Generic.List(Of Name)
        Get
            Return Me.namesField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Name))
            Me.namesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
    Public Property ParentCategory() As ParentCategory
        Get
            Return Me.parentCategoryField
        End Get
        Set(ByVal value As ParentCategory)
            Me.parentCategoryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("UNCATID", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
    Public Property UNCATID() As System.Collections.Generic.List(Of String)
        Get
            Return Me.uNCATIDField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of String))
            Me.uNCATIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8), _
     System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False)> _
    Public Property VirtualCategories() As System.Collections.Generic.List(Of VirtualCategory)
        Get
            Return Me.virtualCategoriesField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of VirtualCategory))
            Me.virtualCategoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' XML lets an attribute and an element share the name UNCATID. The child elements map to the
    ''' UNCATID list and this attribute maps to UNCATID1, so renaming either property leaves the XML
    ''' names unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("UNCATID")> _
    Public Property UNCATID1() As String
        Get
            Return Me.uNCATID1Field
        End Get
        Set(ByVal value As String)
            Me.uNCATID1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Searchable() As Boolean
        Get
            Return Me.searchableField
        End Get
        Set(ByVal value As Boolean)
            Me.searchableField = value
        End Set
    End Property

    ''' <summary>
    ''' Searchable is written only while SearchableSpecified is True, and reading sets
    ''' SearchableSpecified to True only when the attribute is present. Setting Searchable = True on
    ''' its own leaves the attribute out, so the saved file reads back as Searchable False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SearchableSpecified() As Boolean
        Get
            Return Me.searchableFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.searchableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Visible() As Boolean
        Get
            Return Me.visibleField
        End Get
        Set(ByVal value As Boolean)
            Me.visibleField = value
        End Set
    End Property

    ''' <summary>
    ''' Visible pairs with VisibleSpecified in the same way. With VisibleSpecified False the
    ''' attribute is omitted whatever Visible holds. A missing attribute reads back as Visible False
    ''' and VisibleSpecified False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property VisibleSpecified() As Boolean
        Get
            Return Me.visibleFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.visibleFieldSpecified = value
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

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")> _
    Public Property ThumbPic() As String
        Get
            Return Me.thumbPicField
        End Get
        Set(ByVal value As String)
            Me.thumbPicField = value
        End Set
    End Property

    ''' <summary>
    ''' ID and the other members typed "integer" are held as String, so the text is kept as given
    ''' and no .NET numeric range applies.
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
    Public Property LowPic() As String
        Get
            Return Me.lowPicField
        End Get
        Set(ByVal value As String)
            Me.lowPicField = value
        End Set
    End Property

    '''<summary>
    '''Provides configured XmlSerializer for <see cref="Category"></see> type.
    '''</summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            ' The serializer is built once on first use and then reused, because constructing an
            ' XmlSerializer for a type is costly. The Shared field serves every Category instance.
            If sSerializer Is Nothing Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Category))
            End If
            Return sSerializer
        End Get
    End Property 'Serializer

    '''<summary>
    '''Serializes the Category object to XML data
    '''</summary>
    '''<returns>string containing XML data</returns>
    Public Overridable Function Serialize() As String
        Dim reader As System.IO.StreamReader = Nothing
        Dim stream As System.IO.MemoryStream = Nothing
        Try
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Serializing leaves the position at the end of the stream; without this rewind,
            ' ReadToEnd would return an empty string.
            stream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(stream)
            Return reader.ReadToEnd
        Finally
            If reader IsNot Nothing Then
                ' Disposing the reader also disposes the stream, so the Dispose below runs on an
                ' already disposed MemoryStream, which is allowed.
                reader.Dispose()
            End If

            If stream IsNot Nothing Then
                stream.Dispose()
            End If
        End Try
    End Function 'Serialize

    '''<summary>
    '''Deserializes a Category object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Category, ByRef exception As System.Exception) As Boolean
        ' Both outputs are cleared first. After a False return, obj is Nothing and never a partly
        ' filled object. After True, exception is Nothing, though obj can still be Nothing for a
        ' nil root.
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return False
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a Category object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Category) As Boolean
        ' Any exception is caught and discarded, so callers see only False.
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a Category object from an XML string
    '''</summary>
    '''<returns>A new Category object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As Category
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            ' The root element must be named Category with no namespace, as set by
            ' XmlRootAttribute. Because IsNullable is True, a root marked xsi:nil yields Nothing
            ' instead of an object. A Nothing xml makes StringReader throw, and an empty or
            ' malformed string makes Deserialize throw.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Category)
        Finally
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Saves the Category object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the file was saved</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
        ' Every exception from saving is caught and returned through exception, including ones
        ' raised while serializing.
        exception = Nothing
        Try
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'SaveToFile

    '''<summary>
    '''Saves the Category object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' The object is serialized before the file is opened, so a serialization failure
            ' leaves an existing file untouched. Serialize is Overridable, so an override changes
            ' what gets saved.
            Dim xmlString As String = Serialize
            Dim xmlFile As New System.IO.FileInfo(fileName)
            ' CreateText creates the file or truncates an existing one. From here on a failure can
            ' leave the file empty or partly written.
            streamWriter = xmlFile.CreateText
            ' WriteLine adds a line break after the XML, which reading back accepts as trailing
            ' whitespace.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If streamWriter IsNot Nothing Then
                ' After a successful Close this second Dispose does nothing. When an exception was
                ' thrown, this is what closes the file.
                streamWriter.Dispose()
            End If
        End Try
    End Sub 'SaveToFile

    '''<summary>
    '''Loads a Category object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the object was loaded</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Category, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        ' obj is cleared first, so after a False return it is Nothing even if it held an object
        ' before the call.
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a Category object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Category) As Boolean
        Dim exception As System.Exception = Nothing
        ' The exception is discarded, so a missing file and malformed XML both show up only as
        ' False.
        Return LoadFromFile(fileName, obj, exception)
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a Category object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<returns>A new Category object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Category
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            ' FileMode.Open throws if the file does not exist, and FileAccess.Read opens it
            ' read-only.
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            ' The whole file is read into memory and both handles are closed before parsing, so
            ' the file is not held open during Deserialize.
            Dim xmlString As String = sr.ReadToEnd
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            ' On success both objects were already closed above and disposing them again is
            ' harmless. On failure this releases the file handle.
            If file IsNot Nothing Then
                file.Dispose()
            End If

            If sr IsNot Nothing Then
                sr.Dispose()
            End If
        End Try
    End Function 'LoadFromFile
End Class

''' <summary>
''' Links a category to its feature groups. Both FeatureGroup child elements and a FeatureGroup
''' attribute may appear; see FeatureGroup1.
''' </summary>
<System.SerializableAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CategoryFeatureGroup

    Private featureGroupField As System.Collections.Generic.List(Of FeatureGroup)

    Private noField As String

    Private idField As String

    Private featureGroup1Field As String

    '''<summary>
    '''Used to serialize CategoryFeatureGroup object to XML data
    '''</summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' The list is created here so FeatureGroup is never Nothing on a new object, and deserialized
    ''' items are added to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.featureGroupField = New System.Collections.Generic.List(Of FeatureGroup)
    End Sub

    ''' <summary>
    ''' Each item is written as a bare FeatureGroup element with no wrapper. If the list is set to
    ''' Nothing, no element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FeatureGroup", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property FeatureGroup() As System.Collections.Generic.List(Of FeatureGroup)
        Get
            Return Me.featureGroupField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of FeatureGroup))
            Me.featureGroupField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property No() As String
        Get
            Return Me.noField
        End Get
        Set(ByVal value As String)
            Me.noField = value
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
    ''' The FeatureGroup attribute maps here, while the FeatureGroup child elements map to the
    ''' FeatureGroup list. This is the same element and attribute split as UNCATID in Category.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("FeatureGroup")> _
    Public Property FeatureGroup1() As String
        Get
            Return Me.featureGroup1Field
        End Get
        Set(ByVal value As String)
            Me.featureGroup1Field = value
        End Set
    End Property

    '''<summary>
    '''Provides configured XmlSerializer for <see cref="CategoryFeatureGroup"></see> type.
    '''</summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                ' Cached in the same way as the Category serializer, one instance per type.
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(CategoryFeatureGroup))
            End If
            Return sSerializer
        End Get
    End Property 'Serializer

    '''<summary>
    '''Serializes the CategoryFeatureGroup object to XML data
    '''</summary>
    '''<returns>string containing XML data</returns>
    Public Overridable Function Serialize() As String
        Dim reader As System.IO.StreamReader = Nothing
        Dim stream As System.IO.MemoryStream = Nothing
        Try
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Rewinding is required here too, or ReadToEnd returns an empty string.
            stream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(stream)
            Return reader.ReadToEnd
        Finally
            If reader IsNot Nothing Then
                reader.Dispose()
            End If

            If stream IsNot Nothing Then
                stream.Dispose()
            End If
        End Try
    End Function 'Serialize

    '''<summary>
    '''Deserializes a CategoryFeatureGroup object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoryFeatureGroup, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return False
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a CategoryFeatureGroup object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoryFeatureGroup) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a CategoryFeatureGroup object from an XML string
    '''</summary>
    '''<returns>A new CategoryFeatureGroup object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As CategoryFeatureGroup
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            ' The root element must be named CategoryFeatureGroup with no namespace. A nil root
            ' yields Nothing.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), CategoryFeatureGroup)
        Finally
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Saves the CategoryFeatureGroup object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the file was saved</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        Try
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'SaveToFile

    '''<summary>
    '''Saves the CategoryFeatureGroup object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing before CreateText keeps an existing file intact when serialization
            ' fails.
            Dim xmlString As String = Serialize
            Dim xmlFile As New System.IO.FileInfo(fileName)
            streamWriter = xmlFile.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub 'SaveToFile

    '''<summary>
    '''Loads a CategoryFeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the object was loaded</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoryFeatureGroup, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a CategoryFeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoryFeatureGroup) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a CategoryFeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<returns>A new CategoryFeatureGroup object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As CategoryFeatureGroup
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If file IsNot Nothing Then
                file.Dispose()
            End If

            If sr IsNot Nothing Then
                sr.Dispose()
            End If
        End Try
    End Function 'LoadFromFile
End Class

''' <summary>
''' A feature group holding one Name entry per localized name, with ID and sid as attributes.
''' </summary>
<System.SerializableAttribute(), _
System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FeatureGroup

    Private nameField As System.Collections.Generic.List(Of Name)

    Private idField As String

    Private sidField As String

    '''<summary>
    '''Used to serialize FeatureGroup object to XML data
    '''</summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Name starts as an empty list, so the getter never returns Nothing on a new object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.nameField = New System.Collections.Generic.List(Of Name)
    End Sub

    ''' <summary>
    ''' Each Name is written as a bare Name element with no wrapper, unlike Category.Names.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Name() As System.Collections.Generic.List(Of Name)
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Name))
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

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property sid() As String
        Get
            Return Me.sidField
        End Get
        Set(ByVal value As String)
            Me.sidField = value
        End Set
    End Property

    '''<summary>
    '''Provides configured XmlSerializer for <see cref="FeatureGroup"></see> type.
    '''</summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                ' Cached once per type and shared by all FeatureGroup instances.
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureGroup))
            End If
            Return sSerializer
        End Get
    End Property 'Serializer

    '''<summary>
    '''Serializes the FeatureGroup object to XML data
    '''</summary>
    '''<returns>string containing XML data</returns>
    Public Overridable Function Serialize() As String
        Dim reader As System.IO.StreamReader = Nothing
        Dim stream As System.IO.MemoryStream = Nothing
        Try
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Rewinding is required, or ReadToEnd returns an empty string.
            stream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(stream)
            Return reader.ReadToEnd
        Finally
            If reader IsNot Nothing Then
                reader.Dispose()
            End If

            If stream IsNot Nothing Then
                stream.Dispose()
            End If
        End Try
    End Function 'Serialize

    '''<summary>
    '''Deserializes a FeatureGroup object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureGroup, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return False
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a FeatureGroup object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureGroup) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a FeatureGroup object from an XML string
    '''</summary>
    '''<returns>A new FeatureGroup object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As FeatureGroup
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            ' The root element must be named FeatureGroup with no namespace. A nil root yields
            ' Nothing.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), FeatureGroup)
        Finally
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Saves the FeatureGroup object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the file was saved</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        Try
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'SaveToFile

    '''<summary>
    '''Saves the FeatureGroup object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing before CreateText keeps an existing file intact when serialization
            ' fails.
            Dim xmlString As String = Serialize
            Dim xmlFile As New System.IO.FileInfo(fileName)
            streamWriter = xmlFile.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub 'SaveToFile

    '''<summary>
    '''Loads a FeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the object was loaded</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureGroup, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a FeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureGroup) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a FeatureGroup object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<returns>A new FeatureGroup object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureGroup
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If file IsNot Nothing Then
                file.Dispose()
            End If

            If sr IsNot Nothing Then
                sr.Dispose()
            End If
        End Try
    End Function 'LoadFromFile
End Class

''' <summary>
''' A piece of localized text. There is no constructor, so every member starts as Nothing and unset
''' attributes are left out when serializing.
''' </summary>
<System.SerializableAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True), _
System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Name

    Private idField As String

    Private langidField As String

    Private valueField As String

    Private value1Field As String

    '''<summary>
    '''Used to serialize Name object to XML data
    '''</summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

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
    ''' Held as String with the "integer" data type, so the text is kept as given.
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set(ByVal value As String)
            Me.valueField = value
        End Set
    End Property

    ''' <summary>
    ''' Text content of a Name element lands here, while a Value attribute goes to Value, and one
    ''' element may carry both. Example: &lt;Name Value="a"&gt;b&lt;/Name&gt; reads as Value "a" and
    ''' Value1 "b".
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value1() As String
        Get
            Return Me.value1Field
        End Get
        Set(ByVal value As String)
            Me.value1Field = value
        End Set
    End Property

    '''<summary>
    '''Provides configured XmlSerializer for <see cref="Name"></see> type.
    '''</summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                ' Cached once per type and shared by all Name instances.
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Name))
            End If
            Return sSerializer
        End Get
    End Property 'Serializer

    '''<summary>
    '''Serializes the Name object to XML data
    '''</summary>
    '''<returns>string containing XML data</returns>
    Public Overridable Function Serialize() As String
        Dim reader As System.IO.StreamReader = Nothing
        Dim stream As System.IO.MemoryStream = Nothing
        Try
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Rewinding is required, or ReadToEnd returns an empty string.
            stream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(stream)
            Return reader.ReadToEnd
        Finally
            If reader IsNot Nothing Then
                reader.Dispose()
            End If

            If stream IsNot Nothing Then
                stream.Dispose()
            End If
        End Try
    End Function 'Serialize

    '''<summary>
    '''Deserializes a Name object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Name, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return False
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a Name object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Name) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a Name object from an XML string
    '''</summary>
    '''<returns>A new Name object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As Name
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            ' The root element must be named Name with no namespace. A nil root yields Nothing.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Name)
        Finally
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Saves the Name object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the file was saved</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        Try
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'SaveToFile

    '''<summary>
    '''Saves the Name object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing before CreateText keeps an existing file intact when serialization
            ' fails.
            Dim xmlString As String = Serialize
            Dim xmlFile As New System.IO.FileInfo(fileName)
            streamWriter = xmlFile.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub 'SaveToFile

    '''<summary>
    '''Loads a Name object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the object was loaded</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Name, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a Name object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Name) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a Name object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<returns>A new Name object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Name
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If file IsNot Nothing Then
                file.Dispose()
            End If

            If sr IsNot Nothing Then
                sr.Dispose()
            End If
        End Try
    End Function 'LoadFromFile
End Class

''' <summary>
''' Only the two attributes map to members. Child elements or text inside a FeatureValue element are
''' ignored on read, so a load followed by a save drops them.
''' </summary>
<System.SerializableAttribute(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=True)> _
Public Class FeatureValue

    Private langidField As String

    Private idField As String

    '''<summary>
    '''Used to serialize FeatureValue object to XML data
    '''</summary>
    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
    Public Property langid() As String
        Get
            Return Me.langidField
        End Get
        Set(ByVal value As String)
            Me.langidField = value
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

    '''<summary>
    '''Provides configured XmlSerializer for <see cref="FeatureValue"></see> type.
    '''</summary>
    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get
            If sSerializer Is Nothing Then
                ' Cached once per type and shared by all FeatureValue instances.
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureValue))
            End If
            Return sSerializer
        End Get
    End Property 'Serializer

    '''<summary>
    '''Serializes the FeatureValue object to XML data
    '''</summary>
    '''<returns>string containing XML data</returns>
    Public Overridable Function Serialize() As String
        Dim reader As System.IO.StreamReader = Nothing
        Dim stream As System.IO.MemoryStream = Nothing
        Try
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Rewinding is required, or ReadToEnd returns an empty string.
            stream.Seek(0, System.IO.SeekOrigin.Begin)
            reader = New System.IO.StreamReader(stream)
            Return reader.ReadToEnd
        Finally
            If reader IsNot Nothing Then
                reader.Dispose()
            End If

            If stream IsNot Nothing Then
                stream.Dispose()
            End If
        End Try
    End Function 'Serialize

    '''<summary>
    '''Deserializes a FeatureValue object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValue, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return False
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a FeatureValue object from an XML string
    '''</summary>
    '''<returns>true if the object was deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValue) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function 'Deserialize

    '''<summary>
    '''Deserializes a FeatureValue object from an XML string
    '''</summary>
    '''<returns>A new FeatureValue object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As FeatureValue
        Dim stringReader As System.IO.StringReader = Nothing
        Try
            stringReader = New System.IO.StringReader(xml)
            ' The root element must be named FeatureValue with no namespace. A nil root yields
            ' Nothing.
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), FeatureValue)
        Finally
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If
        End Try
    End Function 'Deserialize

    '''<summary>
    '''Saves the FeatureValue object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the file was saved</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        Try
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'SaveToFile

    '''<summary>
    '''Saves the FeatureValue object to an XML file
    '''</summary>
    '''<param name="fileName">The file to write the XML document to.</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            ' Serializing before CreateText keeps an existing file intact when serialization
            ' fails.
            Dim xmlString As String = Serialize
            Dim xmlFile As New System.IO.FileInfo(fileName)
            streamWriter = xmlFile.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub 'SaveToFile

    '''<summary>
    '''Loads a FeatureValue object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<param name="exception">Exception value if an exception occurred</param>
    '''<returns>true if the object was loaded</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValue, ByRef exception As System.Exception) As Boolean
        exception = Nothing
        obj = Nothing
        Try
            obj = LoadFromFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return False
        End Try
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a FeatureValue object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValue) As Boolean
        Dim exception As System.Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function 'LoadFromFile

    '''<summary>
    '''Loads a FeatureValue object from an XML file
    '''</summary>
    '''<param name="fileName">The file containing the XML document to load.</param>
    '''<returns>A new FeatureValue object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureValue
        Dim file As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            ' FileMode.Open throws if the file does not exist. The file is read fully and closed
            ' before parsing.
            file = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sr = New System.IO.StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If file IsNot Nothing Then
                file.Dispose()
            End If

            If sr IsNot Nothing Then
                sr.Dispose()
            End If
        End Try
    End Function 'LoadFromFile
End Class

End Namespace
