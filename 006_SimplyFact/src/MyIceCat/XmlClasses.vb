' Six XML-mapped data classes, each pairing plain properties with the same round-trip layer: an
' object goes through Serialize to a string and SaveToFile writes that string to disk, while
' LoadFromFile reads the whole file and hands the text to Deserialize to rebuild an object. Each
' class keeps one shared XmlSerializer for its own type, created on first use and reused by every
' later call. The core methods throw on failure. The Boolean overloads catch any exception, report
' success as True or False, and set the ByRef object to Nothing before trying. No setup call is
' needed; any method may be called first.
Imports System
Imports System.Xml.Serialization
Imports System.Collections
Imports System.Xml.Schema
Imports System.ComponentModel
Imports System.IO
Imports System.Xml

Namespace MyIceCat

    ''' <summary>
    ''' Maps to a root element named after the class, in no namespace, with scalar values as
    ''' attributes and three lists as wrapped child elements. Because the root is nullable, an input
    ''' root marked xsi:nil="true" deserializes to Nothing rather than to an empty instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
    Public Class FeatureLogo
        
        ''' <summary>
        ''' Backing list for Descriptions. The constructor fills it, but the public setter can still
        ''' replace it with Nothing.
        ''' </summary>
        Private descriptionsField As System.Collections.Generic.List(Of Description)
        
        Private featureLogoValuesField As System.Collections.Generic.List(Of FeatureLogoValue)
        
        Private featureLogoCategoriesField As System.Collections.Generic.List(Of FeatureLogoCategory)
        
        ''' <summary>
        ''' The attribute fields are all Strings, so their text reaches callers unparsed and
        ''' unchecked by this class, whatever schema type the attribute declares.
        ''' </summary>
        Private idField As String
        
        Private feature_IDField As String
        
        Private valueField As String
        
        Private logoPicField As String
        
        Private linkField As String
        
        Private widthField As String
        
        Private heightField As String
        
        Private sizeField As String
        
        ''' <summary>
        ''' Starts all three lists empty so callers can Add items at once without a null check. The
        ''' empty lists also give Serialize something to write for each list when no items were
        ''' added.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.featureLogoCategoriesField = New System.Collections.Generic.List(Of FeatureLogoCategory)
            Me.featureLogoValuesField = New System.Collections.Generic.List(Of FeatureLogoValue)
            Me.descriptionsField = New System.Collections.Generic.List(Of Description)
        End Sub
        
        ''' <summary>
        ''' XmlArray nests items inside a wrapper element named after the property. One description
        ''' serializes as a Descriptions element holding a single item element named from the
        ''' Description type. An empty list still writes an empty wrapper, and a list set to Nothing
        ''' writes no wrapper at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
        Public Property Descriptions() As System.Collections.Generic.List(Of Description)
            Get
                Return Me.descriptionsField
            End Get
            Set
                Me.descriptionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapped layout as Descriptions, with the wrapper named FeatureLogoValues. Because
        ''' IsNullable is false on the items, a Nothing entry in the list is not written as an
        ''' xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
        Public Property FeatureLogoValues() As System.Collections.Generic.List(Of FeatureLogoValue)
            Get
                Return Me.featureLogoValuesField
            End Get
            Set
                Me.featureLogoValuesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapped the same way under a FeatureLogoCategories element. This class sets no Order on
        ''' any member, so the written order of the three wrappers follows the XmlSerializer's own
        ''' member ordering rather than an explicit sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
        Public Property FeatureLogoCategories() As System.Collections.Generic.List(Of FeatureLogoCategory)
            Get
                Return Me.featureLogoCategoriesField
            End Get
            Set
                Me.featureLogoCategoriesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as xsd integer but stored as String, so the text is kept as written. Sorting or
        ''' comparing IDs as strings is ordinal: "10" sorts before "9".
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
        
        ''' <summary>
        ''' Same integer-as-text mapping as ID. A property left as Nothing produces no Feature_ID
        ''' attribute, and a missing attribute leaves it Nothing after loading.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Feature_ID() As String
            Get
                Return Me.feature_IDField
            End Get
            Set
                Me.feature_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No DataType is given, so the attribute text maps as a plain xsd string.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' anyURI keeps the value as its raw string. This code does not build a Uri object from it
        ''' or resolve it.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property LogoPic() As String
            Get
                Return Me.logoPicField
            End Get
            Set
                Me.logoPicField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property Link() As String
            Get
                Return Me.linkField
            End Get
            Set
                Me.linkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Width, Height and Size are integer-typed text. Arithmetic needs an explicit parse by the
        ''' caller; for example "120" * 2 is not formed here.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Width() As String
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Height() As String
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Size() As String
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
            End Set
        End Property


#Region "Serializer"
        
        ''' <summary>
        ''' One cached serializer for FeatureLogo. A Shared field belongs only to its declaring
        ''' class, so each class in this file keeps a separate cache.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                ' Lazy creation defers the cost of building the serializer for the type until
                ' first use. Every later Serialize or Deserialize call reuses the same instance.
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureLogo))
                End If
                Return sSerializer
            End Get
        End Property
        
        ''' <summary>
        ''' Writes the object into an in-memory stream, rewinds it and reads it back as text. The
        ''' returned string is the full XML document, including the declaration the serializer
        ''' emits.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing
            
            Try
                aMemStr = New MemoryStream
                
                ' After this call the stream position sits at the end of the written bytes.
                Serializer.Serialize(aMemStr, Me)
                ' Without rewinding, ReadToEnd would start at the end and return an empty string.
                aMemStr.Seek(0, SeekOrigin.Begin)
                
                ' The reader detects the UTF-8 byte order mark the serializer writes and strips
                ' it, so the returned string starts at the XML declaration.
                aReader = New StreamReader(aMemStr)
                
                Return aReader.ReadToEnd
            Finally
                ' Disposing the reader also closes the memory stream. The second Dispose on the
                ' stream is a harmless repeat, kept for the case where the reader was never
                ' created.
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function
        
        
        ''' <summary>
        ''' Non-throwing wrapper around Deserialize(xml). It returns True with obj set on success,
        ''' and False with the caught exception on malformed XML, a wrong root element or Nothing
        ''' input. A nil root returns True with obj still Nothing.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureLogo, ByRef exception As Exception) As Boolean
            exception = Nothing
            ' Cleared first so that on failure the caller never sees a value left over from before
            ' the call.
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
        ''' Same as the three-argument form, but the exception is discarded, so the caller learns
        ''' only True or False.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureLogo) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' Throwing core of every deserialize and load path. Nothing as xml fails in the
        ''' StringReader constructor. An empty string or text whose root is not FeatureLogo fails
        ''' inside the serializer with an InvalidOperationException.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As FeatureLogo
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                ' The cast always matches, because this serializer was built for FeatureLogo and
                ' yields either that type or Nothing.
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), FeatureLogo)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function
        
        ''' <summary>
        ''' Returns False with the exception instead of throwing. Because the call below is
        ''' Overridable, a subclass override of the one-argument SaveToFile is the one that runs.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing
            
            Try
                SaveToFile(fileName)
                Return true
            Catch e As Exception
                exception = e
                Return false
            End Try
        End Function
        
        ''' <summary>
        ''' Serializes fully before touching the file, so an error during serialization leaves any
        ''' existing file unchanged.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing
            
            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)
                
                ' CreateText creates the file or truncates an existing one, writing UTF-8. A
                ' missing folder raises DirectoryNotFoundException here.
                aStreamWriter = aFileInfo.CreateText
                ' WriteLine adds a line break after the root element. That is allowed whitespace,
                ' so LoadFromFile still parses the file.
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                ' Runs even when WriteLine throws, releasing the file handle. After the earlier
                ' Close it has nothing left to do.
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub
        
        ''' <summary>
        ''' Non-throwing file load: False plus the exception for a missing file, a denied read or
        ''' bad XML, and True with obj otherwise.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureLogo, ByRef exception As Exception) As Boolean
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
        ''' Convenience overload that drops the exception detail.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureLogo) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' Reads the whole file into memory first and only then parses it, so the file is closed
        ''' before deserialization starts.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureLogo
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                ' FileMode.Open never creates a file, so a missing path throws
                ' FileNotFoundException here. Read-only access lets other readers open the same
                ' file at the same time.
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                
                aStreamReader = New StreamReader(aFileStream)
                ' The default StreamReader decoding is UTF-8 with byte order mark detection, which
                ' matches what SaveToFile writes.
                Dim xml As String = aStreamReader.ReadToEnd
                
                aStreamReader.Close()
                aFileStream.Close()
                
                ' Parsing goes through the string Deserialize, so file loads and string loads
                ' follow exactly the same rules.
                Return Deserialize(xml)
            Finally
                ' The handles were already closed on the normal path. These calls only matter when
                ' opening or reading threw partway.
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()
                
                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region
        
    End Class
    
    ''' <summary>
    ''' Smallest class in the file: a root element carrying a single EAN attribute, for example an
    ''' EANCode element with EAN="123". It has no lists and no constructor, so it adds the same
    ''' serializer layer to one value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
    Public Class EANCode

        Private eANField As String

        ''' <summary>
        ''' Kept as String under an xsd integer mapping, so this class never converts it to a number
        ''' and applies no Integer or Long range limit to long codes.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property EAN() As String
            Get
                Return Me.eANField
            End Get
            Set
                Me.eANField = value
            End Set
        End Property
#Region "Serializer"

        ''' <summary>
        ''' Cache used only for EANCode. It is filled the first time any EANCode method needs a
        ''' serializer.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(EANCode))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Same memory-stream round trip as in FeatureLogo. The output holds an EAN attribute only
        ''' when EAN is not Nothing.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing

            Try
                aMemStr = New MemoryStream

                Serializer.Serialize(aMemStr, Me)
                ' Rewinding is required before the read below, or the returned text would be
                ' empty.
                aMemStr.Seek(0, SeekOrigin.Begin)

                aReader = New StreamReader(aMemStr)

                Return aReader.ReadToEnd
            Finally
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Catches every exception from parsing. On False, obj is Nothing and exception holds the
        ''' cause.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As EANCode, ByRef exception As Exception) As Boolean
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

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As EANCode) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Expects a root element named EANCode in no namespace. Any other root name throws rather
        ''' than returning Nothing.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As EANCode
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), EANCode)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Wraps the throwing save and reports failure through the ByRef exception instead.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                SaveToFile(fileName)
                Return True
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Overwrites the target file whole on each call. Text from an earlier longer save does not
        ''' survive, because CreateText truncates.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing

            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)

                aStreamWriter = aFileInfo.CreateText
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Returns False rather than throwing when the path is missing or the content is not an
        ''' EANCode document.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As EANCode, ByRef exception As Exception) As Boolean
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

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As EANCode) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Loads text in full, closes the file and then parses, so parse errors surface after the
        ''' handle is already released.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As EANCode
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

                aStreamReader = New StreamReader(aFileStream)
                Dim xml As String = aStreamReader.ReadToEnd

                aStreamReader.Close()
                aFileStream.Close()

                ' Any error from the string parser travels out through the Finally block
                ' unchanged.
                Return Deserialize(xml)
            Finally
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()

                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region

    End Class
 
    ''' <summary>
    ''' Root element holding repeated Category and then Supplier child elements with no wrapper,
    ''' plus a Code attribute. The element order is fixed, so Category elements must come before
    ''' Supplier elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
    Public Class SupplierCategoriesList
        
        ''' <summary>
        ''' Holds the unwrapped Category elements in document order.
        ''' </summary>
        Private categoryField As System.Collections.Generic.List(Of Category)
        
        Private supplierField As System.Collections.Generic.List(Of Supplier)
        
        Private codeField As String
        
        ''' <summary>
        ''' Both lists start empty. With no items added, Serialize writes only the root element and
        ''' its Code attribute.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.supplierField = New System.Collections.Generic.List(Of Supplier)
            Me.categoryField = New System.Collections.Generic.List(Of Category)
        End Sub
        
        ''' <summary>
        ''' XmlElement on a list writes each item as a direct child with no container. Two
        ''' categories and one supplier give Category, Category, Supplier under the root. Order 0
        ''' puts these first, and since one member sets Order, every element member must also set
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Category", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property Category() As System.Collections.Generic.List(Of Category)
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places every Supplier element after all Category elements on output, whatever
        ''' order the caller added them in.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Supplier", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Supplier() As System.Collections.Generic.List(Of Supplier)
            Get
                Return Me.supplierField
            End Get
            Set
                Me.supplierField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer-typed attribute kept as raw text, like the ID attributes elsewhere in the file.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property


#Region "Serializer"

        ''' <summary>
        ''' Separate lazily built serializer for this list type.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(SupplierCategoriesList))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Produces the unwrapped layout described above as one XML string.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing

            Try
                aMemStr = New MemoryStream

                ' Writes Category items, then Supplier items, then rewinds below.
                Serializer.Serialize(aMemStr, Me)
                aMemStr.Seek(0, SeekOrigin.Begin)

                aReader = New StreamReader(aMemStr)

                Return aReader.ReadToEnd
            Finally
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Reports parse failure as False. This includes XML whose root element is not
        ''' SupplierCategoriesList.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SupplierCategoriesList, ByRef exception As Exception) As Boolean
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

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SupplierCategoriesList) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Builds the object from XML text. Child elements other than Category and Supplier, and
        ''' unknown attributes, do not cause a failure.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As SupplierCategoriesList
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), SupplierCategoriesList)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Boolean form of the save. Any IO error becomes False with the exception set.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                SaveToFile(fileName)
                Return True
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Serializes first, then creates or truncates the file and writes one line of XML.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing

            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)

                aStreamWriter = aFileInfo.CreateText
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Boolean form of the load. obj is reset to Nothing before the attempt.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SupplierCategoriesList, ByRef exception As Exception) As Boolean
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

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SupplierCategoriesList) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Opens read-only, reads everything, closes, then parses.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As SupplierCategoriesList
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

                aStreamReader = New StreamReader(aFileStream)
                Dim xml As String = aStreamReader.ReadToEnd

                aStreamReader.Close()
                aFileStream.Close()

                ' Returns Nothing only when the file root is nil-marked. Every other failure
                ' throws.
                Return Deserialize(xml)
            Finally
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()

                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region
        
    End Class
    
    ''' <summary>
    ''' Root element holding a flat run of Category child elements and a Code attribute. It has the
    ''' same shape as SupplierCategoriesList without the supplier list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
    Public Class CategoryFeaturesList
        
        Private categoryField As System.Collections.Generic.List(Of Category)
        
        Private codeField As String
        
        ''' <summary>
        ''' Starts with an empty Category list, so an unfilled instance serializes to just the root
        ''' and Code.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.categoryField = New System.Collections.Generic.List(Of Category)
        End Sub
        
        ''' <summary>
        ''' Unwrapped repeated Category elements. Order 0 is set even though this is the only
        ''' element member, keeping the explicit sequence consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Category", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property Category() As System.Collections.Generic.List(Of Category)
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Code is integer-typed text, left unparsed.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

#Region "Serializer"

        ''' <summary>
        ''' Cached serializer specific to CategoryFeaturesList, independent of the one in
        ''' SupplierCategoriesList even though both contain Category items.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(CategoryFeaturesList))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Same string round trip: serialize into memory, rewind, read back as text.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing

            Try
                aMemStr = New MemoryStream

                Serializer.Serialize(aMemStr, Me)
                aMemStr.Seek(0, SeekOrigin.Begin)

                aReader = New StreamReader(aMemStr)

                Return aReader.ReadToEnd
            Finally
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Non-throwing deserialize. It returns False and the cause for bad input.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoryFeaturesList, ByRef exception As Exception) As Boolean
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

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoryFeaturesList) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Fails with an InvalidOperationException when the root element is not
        ''' CategoryFeaturesList.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As CategoryFeaturesList
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), CategoryFeaturesList)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Boolean save wrapper. It dispatches to the Overridable one-argument save.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                SaveToFile(fileName)
                Return True
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Replaces the file contents whole. A failure inside WriteLine still disposes the writer
        ''' through Finally.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing

            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)

                aStreamWriter = aFileInfo.CreateText
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Boolean load wrapper. On False, obj stays Nothing.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoryFeaturesList, ByRef exception As Exception) As Boolean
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

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoryFeaturesList) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the file fully before parsing so the handle is held no longer than the read.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As CategoryFeaturesList
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

                aStreamReader = New StreamReader(aFileStream)
                Dim xml As String = aStreamReader.ReadToEnd

                aStreamReader.Close()
                aFileStream.Close()

                ' Reuses the string parser, so file and string input behave the same.
                Return Deserialize(xml)
            Finally
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()

                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region
        
    End Class
    
    ''' <summary>
    ''' Root element with repeated Name children and two attributes, ID and UNCATID. It is
    ''' serialized the same way as the other classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class VirtualCategory
        
        ''' <summary>
        ''' Backing list for the unwrapped Name elements.
        ''' </summary>
        Private nameField As System.Collections.Generic.List(Of Name)
        
        Private idField As String
        
        Private uNCATIDField As String
        
        ''' <summary>
        ''' Starts with an empty Name list so names can be added directly.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.nameField = New System.Collections.Generic.List(Of Name)
        End Sub
        
        ''' <summary>
        ''' The property and the item type share the name Name. The XmlElement name fixes each child
        ''' element as Name, repeated with no wrapper, so three names give three sibling Name
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property Name() As System.Collections.Generic.List(Of Name)
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ID is integer-typed text, so comparisons on it are textual.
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
        
        ''' <summary>
        ''' UNCATID carries no DataType and maps as a plain string attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property UNCATID() As String
            Get
                Return Me.uNCATIDField
            End Get
            Set
                Me.uNCATIDField = value
            End Set
        End Property


#Region "Serializer"

        ''' <summary>
        ''' Lazily created serializer reserved for VirtualCategory.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(VirtualCategory))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Returns the XML string for this object. A Nothing ID or UNCATID is left out of the
        ''' output.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing

            Try
                aMemStr = New MemoryStream

                Serializer.Serialize(aMemStr, Me)
                aMemStr.Seek(0, SeekOrigin.Begin)

                aReader = New StreamReader(aMemStr)

                Return aReader.ReadToEnd
            Finally
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Catch-all wrapper. False means no object was produced.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As VirtualCategory, ByRef exception As Exception) As Boolean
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

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As VirtualCategory) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Throws for Nothing or empty input and for a root other than VirtualCategory.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As VirtualCategory
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), VirtualCategory)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Reports save errors through the ByRef exception.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                SaveToFile(fileName)
                Return True
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Serializes before opening the file, then writes the XML followed by a line break.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing

            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)

                aStreamWriter = aFileInfo.CreateText
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Returns False for a missing file or unreadable XML, with obj left as Nothing.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As VirtualCategory, ByRef exception As Exception) As Boolean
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

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As VirtualCategory) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Read-only open, full read and close, then parse.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As VirtualCategory
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

                aStreamReader = New StreamReader(aFileStream)
                Dim xml As String = aStreamReader.ReadToEnd

                aStreamReader.Close()
                aFileStream.Close()

                Return Deserialize(xml)
            Finally
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()

                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region
        
    End Class
    
    ''' <summary>
    ''' Root element with a wrapped Names list and an ID attribute. It uses the same serializer
    ''' layer as the rest of the file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true)>  _
    Public Class ParentCategory
        
        ''' <summary>
        ''' Backing list for the wrapped Names element.
        ''' </summary>
        Private namesField As System.Collections.Generic.List(Of Name)
        
        Private idField As String
        
        ''' <summary>
        ''' The empty initial list means an unfilled instance still writes an empty Names wrapper.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.namesField = New System.Collections.Generic.List(Of Name)
        End Sub
        
        ''' <summary>
        ''' Unlike VirtualCategory, the names sit inside one Names container, with each item element
        ''' named from the Name type given explicitly. Two names serialize as a Names element
        ''' holding two child elements. Nothing entries are not written as xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(GetType(Name), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false),  _
         System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property Names() As System.Collections.Generic.List(Of Name)
            Get
                Return Me.namesField
            End Get
            Set
                Me.namesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer-typed ID kept as text and omitted from output when Nothing.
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


#Region "Serializer"

        ''' <summary>
        ''' Separate lazily created serializer for ParentCategory.
        ''' </summary>
        Private Shared sSerializer As System.Xml.Serialization.XmlSerializer
        Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ParentCategory))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Memory-stream serialization returning the whole document as a string.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim aMemStr As MemoryStream = Nothing
            Dim aReader As StreamReader = Nothing

            Try
                aMemStr = New MemoryStream

                Serializer.Serialize(aMemStr, Me)
                aMemStr.Seek(0, SeekOrigin.Begin)

                aReader = New StreamReader(aMemStr)

                Return aReader.ReadToEnd
            Finally
                If Not (aReader Is Nothing) Then aReader.Dispose()
                If Not (aMemStr Is Nothing) Then aMemStr.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Wraps the throwing parse. It yields True with obj, or False with the exception.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ParentCategory, ByRef exception As Exception) As Boolean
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

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ParentCategory) As Boolean
            Dim exception As Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Accepts only a ParentCategory root. A bare Name element or another root throws.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As ParentCategory
            Dim aSR As StringReader = Nothing
            Try
                aSR = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(aSR)), ParentCategory)
            Finally
                If Not aSR Is Nothing Then aSR.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Boolean save that routes through the Overridable one-argument form.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean
            exception = Nothing

            Try
                SaveToFile(fileName)
                Return True
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes the serialized text to a created or truncated file with a trailing line break.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim aStreamWriter As StreamWriter = Nothing

            Try
                Dim xml As String = Me.Serialize
                Dim aFileInfo As FileInfo = New FileInfo(fileName)

                aStreamWriter = aFileInfo.CreateText
                aStreamWriter.WriteLine(xml)
                aStreamWriter.Close()
            Finally
                If Not (aStreamWriter Is Nothing) Then aStreamWriter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Boolean load. obj is cleared before the attempt so failure leaves Nothing.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ParentCategory, ByRef exception As Exception) As Boolean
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

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ParentCategory) As Boolean
            Dim exception As Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the whole file, releases it, then parses through Deserialize.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As ParentCategory
            Dim aFileStream As FileStream = Nothing
            Dim aStreamReader As StreamReader = Nothing
            Try
                aFileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

                aStreamReader = New StreamReader(aFileStream)
                Dim xml As String = aStreamReader.ReadToEnd

                aStreamReader.Close()
                aFileStream.Close()

                Return Deserialize(xml)
            Finally
                ' Only matters when the open or the read threw. On success both handles were
                ' already closed.
                If Not (aFileStream Is Nothing) Then aFileStream.Dispose()

                If Not (aStreamReader Is Nothing) Then aStreamReader.Dispose()
            End Try
        End Function
#End Region
        
    End Class
    
End Namespace
