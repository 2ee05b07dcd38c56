' Maps product feature XML to objects with XmlSerializer and back: ProductFeature holds LocalValue
' and Feature lists, Feature holds descriptions, a measure, names and restricted values, and
' RestrictedValue carries one text value. Each of the three classes keeps its own shared
' serializer, built on first use, and the same chain of helpers. Serialize turns the object into
' an XML string and Deserialize parses one back. SaveToFile writes Serialize's output to disk, and
' LoadFromFile reads a file and hands its text to Deserialize. The overloads with ByRef arguments
' wrap the throwing ones and report failure through a Boolean result plus the caught exception.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO

Namespace MyIceCat

    ''' <summary>
    ''' Root element is &lt;ProductFeature&gt; in no namespace. Attribute properties carry
    ''' identifiers, ordering and flags. The two list properties become child elements, written
    ''' LocalValue first and then Feature because of their Order values.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ProductFeature

        ''' <summary>
        ''' Backing store for the LocalValue elements; the constructor sets it to an empty list.
        ''' </summary>
        Private localValueField As List(Of LocalValue)

        Private featureField As List(Of Feature)

        Private categoryFeatureGroup_IDField As String

        Private categoryFeature_IDField As String

        Private valueField As String

        Private local_ValueField As String

        Private presentation_ValueField As String

        Private noField As String

        Private idField As String

        Private local_IDField As String

        ''' <summary>
        ''' Localized has no companion Specified flag, so Serialize always writes the Localized
        ''' attribute, as "false" when it was never set.
        ''' </summary>
        Private localizedField As Boolean

        Private translatedField As Boolean

        ''' <summary>
        ''' XmlSerializer finds this companion flag for Translated by its name. When it is False the
        ''' Translated attribute is left out of the output, and reading XML that contains the
        ''' attribute sets it to True. The mandatory and searchable pairs below work the same way.
        ''' Example: Translated = True with TranslatedSpecified = False serializes with no
        ''' Translated attribute at all, so callers must set both.
        ''' </summary>
        Private translatedFieldSpecified As Boolean

        Private mandatoryField As Boolean

        Private mandatoryFieldSpecified As Boolean

        Private searchableField As Boolean

        Private searchableFieldSpecified As Boolean

        ''' <summary>
        ''' Starts both lists empty so callers can Add without a null check. XmlSerializer also runs
        ''' this constructor when reading, so a document with no LocalValue or Feature elements
        ''' still yields empty lists rather than Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.featureField = New List(Of Feature)()
            Me.localValueField = New List(Of LocalValue)()
        End Sub

        ''' <summary>
        ''' XmlElement on a list with no XmlArray writes each item as a separate &lt;LocalValue&gt;
        ''' element directly inside &lt;ProductFeature&gt;, with no wrapping element; two items give
        ''' two sibling elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("LocalValue", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property LocalValue() As List(Of LocalValue)
            Get
                Return Me.localValueField
            End Get
            Set(ByVal value As List(Of LocalValue))
                Me.localValueField = value
            End Set
        End Property

        ''' <summary>
        ''' DEFINES THE CATEGORY FEATURE DETAILS.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Feature", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property Feature() As List(Of Feature)
            Get
                Return Me.featureField
            End Get
            Set(ByVal value As List(Of Feature))
                Me.featureField = value
            End Set
        End Property

        ''' <summary>
        ''' Declared as xs:integer in XML but held as String, so the class never converts it to a
        ''' .NET number. A value such as "12345678901234" stays as text and cannot overflow. The
        ''' other integer-typed attributes in these classes work the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property CategoryFeatureGroup_ID() As String
            Get
                Return Me.categoryFeatureGroup_IDField
            End Get
            Set(ByVal value As String)
                Me.categoryFeatureGroup_IDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property CategoryFeature_ID() As String
            Get
                Return Me.categoryFeature_IDField
            End Get
            Set(ByVal value As String)
                Me.categoryFeature_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' DEFINES THE VALUE
        ''' </summary>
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
        ''' DEFINES THE VALUE OF THE LANGUAGE DEFINED BY LOCAL_ID.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Local_Value() As String
            Get
                Return Me.local_ValueField
            End Get
            Set(ByVal value As String)
                Me.local_ValueField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Presentation_Value() As String
            Get
                Return Me.presentation_ValueField
            End Get
            Set(ByVal value As String)
                Me.presentation_ValueField = value
            End Set
        End Property

        ''' <summary>
        ''' ORDER NO
        ''' </summary>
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

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Local_ID() As String
            Get
                Return Me.local_IDField
            End Get
            Set(ByVal value As String)
                Me.local_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' INDICATES IF THE VALUE HAS BEEN SUCCESSFULLY LANGUAGE PARSED.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Localized() As Boolean
            Get
                Return Me.localizedField
            End Get
            Set(ByVal value As Boolean)
                Me.localizedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Translated() As Boolean
            Get
                Return Me.translatedField
            End Get
            Set(ByVal value As Boolean)
                Me.translatedField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it only steers whether Translated is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TranslatedSpecified() As Boolean
            Get
                Return Me.translatedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.translatedFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Mandatory() As Boolean
            Get
                Return Me.mandatoryField
            End Get
            Set(ByVal value As Boolean)
                Me.mandatoryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MandatorySpecified() As Boolean
            Get
                Return Me.mandatoryFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.mandatoryFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Defines if the feature should be used as a refinement for search results.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Searchable() As Boolean
            Get
                Return Me.searchableField
            End Get
            Set(ByVal value As Boolean)
                Me.searchableField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SearchableSpecified() As Boolean
            Get
                Return Me.searchableFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchableFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' One serializer per class. The Serializer property creates it on first use, and every
        ''' later Serialize and Deserialize call reuses it, because building an XmlSerializer is
        ''' costly.
        ''' </summary>
        Private Shared sSerializer As XmlSerializer
        Private Shared ReadOnly Property Serializer() As XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New XmlSerializer(GetType(ProductFeature))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Serializes Me with the shared serializer into a memory buffer, then reads the buffer
        ''' back as text. The result begins with an XML declaration followed by the
        ''' &lt;ProductFeature&gt; root element.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim ms As MemoryStream = Nothing
            Dim reader As StreamReader = Nothing
            Try
                ms = New MemoryStream
                Serializer.Serialize(ms, Me)
                ' Writing leaves the position at the end of the buffer. Without rewinding to 0,
                ' ReadToEnd would start there and return an empty string.
                ms.Seek(0, System.IO.SeekOrigin.Begin)
                reader = New StreamReader(ms)
                Return reader.ReadToEnd
            Finally
                ' Disposing the reader also closes the memory stream, so the second Dispose has
                ' nothing left to release.
                If (reader IsNot Nothing) Then reader.Dispose()
                If (ms IsNot Nothing) Then ms.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Non-throwing form. obj and exception are cleared first, so a failure gives the caller
        ''' False, obj = Nothing and the caught exception, and success gives True with exception =
        ''' Nothing. Malformed XML, a different root element or Nothing as xml all end up here as a
        ''' caught exception.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductFeature, ByRef exception As System.Exception) As Boolean
            Deserialize = False
            exception = Nothing
            obj = Nothing
            Try
                obj = Deserialize(xml)
                Deserialize = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        ''' <summary>
        ''' Same as the three-argument form but discards the exception, leaving only the Boolean
        ''' result and obj.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductFeature) As Boolean
            Dim exception As System.Exception = Nothing
            Deserialize = Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Throwing form, used by the other overloads and by LoadFromFile. XmlSerializer raises
        ''' InvalidOperationException when the text is not well-formed or its root is not
        ''' &lt;ProductFeature&gt;.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As ProductFeature
            Dim reader As StringReader = Nothing
            Try
                reader = New StringReader(xml)
                ' The XmlReader reads from the StringReader; the CType is needed because
                ' XmlSerializer.Deserialize returns Object.
                Return CType(Serializer.Deserialize(XmlReader.Create(reader)), ProductFeature)
            Finally
                If (reader IsNot Nothing) Then reader.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Non-throwing save: returns True after a complete write, otherwise False with the
        ''' exception. It calls the Overridable Sub, so an override of that Sub in a derived class
        ''' is what runs.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            SaveToFile = False
            exception = Nothing
            Try
                SaveToFile(fileName)
                ' Reached only if serializing, writing and closing all completed without an
                ' exception.
                SaveToFile = True
            Catch e As Exception
                exception = e
            End Try
        End Function

        ''' <summary>
        ''' Creates the file or overwrites an existing one, writing the XML text followed by a line
        ''' break.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim stream As StreamWriter = Nothing
            Try
                ' Serializing before the file is opened means a serialization failure throws
                ' before anything on disk is touched, so an existing file survives intact.
                Dim xmlString As String = Serialize()
                Dim info As FileInfo = New FileInfo(fileName)
                stream = info.CreateText
                stream.WriteLine(xmlString)
                stream.Close()
            Finally
                If (stream IsNot Nothing) Then stream.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Non-throwing load with the same contract as the three-argument Deserialize: False, obj =
        ''' Nothing and the exception on any failure, including a missing file.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductFeature, ByRef exception As System.Exception) As Boolean
            LoadFromFile = False
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                LoadFromFile = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductFeature) As Boolean
            Dim exception As System.Exception = Nothing
            LoadFromFile = LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the whole file into a string, releases the file, then parses the string with
        ''' Deserialize, so read errors and parse errors both surface as exceptions here.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As ProductFeature
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                ' FileMode.Open requires the file to exist; a missing path throws
                ' FileNotFoundException instead of creating an empty file.
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                ' Both readers are closed before parsing, so the file is not held open while
                ' Deserialize runs. The Finally block covers the case where reading throws first.
                sr.Close()
                file.Close()
                Return Deserialize(xmlString)
            Finally
                If (file IsNot Nothing) Then file.Dispose()
                If (sr IsNot Nothing) Then sr.Dispose()
            End Try
        End Function
    End Class

    ''' <summary>
    ''' DEFINES THE CATEGORY FEATURE.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Feature

        ''' <summary>
        ''' Descriptions and Names are written with wrapper elements, while Name and RestrictedValue
        ''' are written as bare repeated elements. The Order values 0 to 5 fix the output sequence:
        ''' Descriptions, Measure, Name, Names, RestrictedValue, RestrictedValues.
        ''' </summary>
        Private descriptionsField As List(Of Description)

        Private measureField As Measure

        Private nameField As List(Of Name)

        Private namesField As List(Of Name)

        Private restrictedValueField As List(Of RestrictedValue)

        Private restrictedValuesField As RestrictedValues

        Private idField As String

        Private limitDirectionField As String

        Private searchableField As Boolean

        Private searchableFieldSpecified As Boolean

        Private categoryFeatureGroup_IDField As String

        Private noField As String

        Private classField As Boolean

        Private classFieldSpecified As Boolean

        Private categoryFeature_IDField As String

        Private typeField As String

        ''' <summary>
        ''' Unlike ProductFeature.Mandatory, which is a Boolean, this Mandatory is integer text with
        ''' no Specified flag, so it is left out only when the field is Nothing.
        ''' </summary>
        Private mandatoryField As String

        Private use_Dropdown_InputField As String

        Private valueSortingField As String

        ''' <summary>
        ''' Pre-creates every list and both single child objects. A non-Nothing object is always
        ''' serialized, so a freshly built Feature writes empty &lt;Measure&gt; and
        ''' &lt;RestrictedValues&gt; elements unless a caller sets those properties to Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.restrictedValuesField = New RestrictedValues()
            Me.restrictedValueField = New List(Of RestrictedValue)()
            Me.namesField = New List(Of Name)()
            Me.nameField = New List(Of Name)()
            Me.measureField = New Measure()
            Me.descriptionsField = New List(Of Description)()
        End Sub

        ''' <summary>
        ''' XmlArray wraps the items in a &lt;Descriptions&gt; element holding one
        ''' &lt;Description&gt; child per item. IsNullable:=False means a Nothing entry in the list
        ''' is skipped rather than written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False), _
         System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property Descriptions() As List(Of Description)
            Get
                Return Me.descriptionsField
            End Get
            Set(ByVal value As List(Of Description))
                Me.descriptionsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property Measure() As Measure
            Get
                Return Me.measureField
            End Get
            Set(ByVal value As Measure)
                Me.measureField = value
            End Set
        End Property

        ''' <summary>
        ''' Shares the Name item type with Names but is written flat: each item is a &lt;Name&gt;
        ''' element directly under &lt;Feature&gt;. Names instead nests its items inside a
        ''' &lt;Names&gt; element, so the two lists read and write different XML shapes for the same
        ''' item type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property Name() As List(Of Name)
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As List(Of Name))
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False), _
         System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property Names() As List(Of Name)
            Get
                Return Me.namesField
            End Get
            Set(ByVal value As List(Of Name))
                Me.namesField = value
            End Set
        End Property

        ''' <summary>
        ''' Each item becomes its own &lt;RestrictedValue&gt; element directly under
        ''' &lt;Feature&gt;, with its text as the element content.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RestrictedValue", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property RestrictedValue() As List(Of RestrictedValue)
            Get
                Return Me.restrictedValueField
            End Get
            Set(ByVal value As List(Of RestrictedValue))
                Me.restrictedValueField = value
            End Set
        End Property

        ''' <summary>
        ''' A single &lt;RestrictedValues&gt; element, separate from the repeated
        ''' &lt;RestrictedValue&gt; elements of the previous property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property RestrictedValues() As RestrictedValues
            Get
                Return Me.restrictedValuesField
            End Get
            Set(ByVal value As RestrictedValues)
                Me.restrictedValuesField = value
            End Set
        End Property

        ''' <summary>
        ''' DEFINES THE ID OF THE CATEGORY FEATURE.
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

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property LimitDirection() As String
            Get
                Return Me.limitDirectionField
            End Get
            Set(ByVal value As String)
                Me.limitDirectionField = value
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

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SearchableSpecified() As Boolean
            Get
                Return Me.searchableFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchableFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property CategoryFeatureGroup_ID() As String
            Get
                Return Me.categoryFeatureGroup_IDField
            End Get
            Set(ByVal value As String)
                Me.categoryFeatureGroup_IDField = value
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

        ''' <summary>
        ''' Brackets escape the Visual Basic keyword Class; the XML attribute is still named Class.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property [Class]() As Boolean
            Get
                Return Me.classField
            End Get
            Set(ByVal value As Boolean)
                Me.classField = value
            End Set
        End Property

        ''' <summary>
        ''' Companion flag for [Class] with the same rule as the Specified flags of ProductFeature:
        ''' no Class attribute is written while this is False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClassSpecified() As Boolean
            Get
                Return Me.classFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.classFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property CategoryFeature_ID() As String
            Get
                Return Me.categoryFeature_IDField
            End Get
            Set(ByVal value As String)
                Me.categoryFeature_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' FEATURE VALUE TYPE. POSSIBLE VALUES ARE:
        ''' <list type="bullet">
        ''' <item>Dropdown: VALUE SHOULD BE MATCHED WITH KEY ATTRIBUTE OF RESTRICTED VALUE</item>
        ''' <item>Text: VALUE DOES NOT CONTAINS A RESTRICTED VALUE</item>
        ''' </list>
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' Indicates if the feature is mandatory.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property Mandatory() As String
            Get
                Return Me.mandatoryField
            End Get
            Set(ByVal value As String)
                Me.mandatoryField = value
            End Set
        End Property

        ''' <summary>
        ''' Depicting that the value is a restricted value or an input value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Use_Dropdown_Input() As String
            Get
                Return Me.use_Dropdown_InputField
            End Get
            Set(ByVal value As String)
                Me.use_Dropdown_InputField = value
            End Set
        End Property

        ''' <summary>
        ''' DEFINES HOW THE VALUE CAN BE SORTED.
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
        ''' A separate serializer from ProductFeature's, built with Feature as the root type, so a
        ''' Feature serialized alone gets a &lt;Feature&gt; root element.
        ''' </summary>
        Private Shared sSerializer As XmlSerializer
        Private Shared ReadOnly Property Serializer() As XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New XmlSerializer(GetType(Feature))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Produces a standalone &lt;Feature&gt; document including its nested descriptions,
        ''' measure, names and restricted values. It uses the same buffer-and-rewind steps as
        ''' ProductFeature.Serialize.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim ms As MemoryStream = Nothing
            Dim reader As StreamReader = Nothing
            Try
                ms = New MemoryStream
                Serializer.Serialize(ms, Me)
                ms.Seek(0, System.IO.SeekOrigin.Begin)
                reader = New StreamReader(ms)
                Return reader.ReadToEnd
            Finally
                If (reader IsNot Nothing) Then reader.Dispose()
                If (ms IsNot Nothing) Then ms.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Same contract as ProductFeature's three-argument Deserialize: False, obj = Nothing and
        ''' the caught exception on failure.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Feature, ByRef exception As System.Exception) As Boolean
            Deserialize = False
            exception = Nothing
            obj = Nothing
            Try
                obj = Deserialize(xml)
                Deserialize = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        ''' <summary>
        ''' Drops the exception and keeps only the Boolean result and obj.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Feature) As Boolean
            Dim exception As System.Exception = Nothing
            Deserialize = Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Expects &lt;Feature&gt; as the root element. A &lt;ProductFeature&gt; document throws
        ''' InvalidOperationException here even though it may contain Feature elements.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As Feature
            Dim reader As StringReader = Nothing
            Try
                reader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(reader)), Feature)
            Finally
                If (reader IsNot Nothing) Then reader.Dispose()
            End Try
        End Function

        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            SaveToFile = False
            exception = Nothing
            Try
                SaveToFile(fileName)
                SaveToFile = True
            Catch e As Exception
                exception = e
            End Try
        End Function

        ''' <summary>
        ''' Serializes first, then creates or overwrites the file, so a serialization failure leaves
        ''' any existing file untouched.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim stream As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As FileInfo = New FileInfo(fileName)
                stream = info.CreateText
                stream.WriteLine(xmlString)
                stream.Close()
            Finally
                If (stream IsNot Nothing) Then stream.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Returns False with obj = Nothing for a missing file, an unreadable one or text that is
        ''' not a &lt;Feature&gt; document.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Feature, ByRef exception As System.Exception) As Boolean
            LoadFromFile = False
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                LoadFromFile = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Feature) As Boolean
            Dim exception As System.Exception = Nothing
            LoadFromFile = LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' Reads the whole file, closes it, then parses the text as a &lt;Feature&gt; document; a
        ''' missing file throws FileNotFoundException.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As Feature
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xmlString)
            Finally
                If (file IsNot Nothing) Then file.Dispose()
                If (sr IsNot Nothing) Then sr.Dispose()
            End Try
        End Function
    End Class

    ''' <summary>
    ''' DEFINES THE RESTRICTED VALUE.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
    Public Class RestrictedValue

        ''' <summary>
        ''' The only data of the class. XmlText makes it the element's text content, so a
        ''' RestrictedValue holding "Black" serializes as
        ''' &lt;RestrictedValue&gt;Black&lt;/RestrictedValue&gt; with no attributes.
        ''' </summary>
        Private valueField As String

        ''' <summary>
        ''' Restricted Value.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As String)
                Me.valueField = value
            End Set
        End Property

        ''' <summary>
        ''' Per-class cache as in the other classes, rooted at &lt;RestrictedValue&gt;.
        ''' </summary>
        Private Shared sSerializer As XmlSerializer
        Private Shared ReadOnly Property Serializer() As XmlSerializer
            Get
                If (sSerializer Is Nothing) Then
                    sSerializer = New XmlSerializer(GetType(RestrictedValue))
                End If
                Return sSerializer
            End Get
        End Property

        ''' <summary>
        ''' Rewinds the buffer after writing so ReadToEnd returns the whole document.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim ms As MemoryStream = Nothing
            Dim reader As StreamReader = Nothing
            Try
                ms = New MemoryStream
                Serializer.Serialize(ms, Me)
                ms.Seek(0, System.IO.SeekOrigin.Begin)
                reader = New StreamReader(ms)
                Return reader.ReadToEnd
            Finally
                If (reader IsNot Nothing) Then reader.Dispose()
                If (ms IsNot Nothing) Then ms.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Clears obj and exception first, so a failed parse reports False with obj = Nothing.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As RestrictedValue, ByRef exception As System.Exception) As Boolean
            Deserialize = False
            exception = Nothing
            obj = Nothing
            Try
                obj = Deserialize(xml)
                Deserialize = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        Public Shared Function Deserialize(ByVal xml As String, ByRef obj As RestrictedValue) As Boolean
            Dim exception As System.Exception = Nothing
            Deserialize = Deserialize(xml, obj, exception)
        End Function

        ''' <summary>
        ''' Throws when the root element is not &lt;RestrictedValue&gt; or the text is not
        ''' well-formed.
        ''' </summary>
        Public Shared Function Deserialize(ByVal xml As String) As RestrictedValue
            Dim reader As StringReader = Nothing
            Try
                reader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(reader)), RestrictedValue)
            Finally
                If (reader IsNot Nothing) Then reader.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Non-throwing wrapper over the Overridable Sub, returning the caught exception on
        ''' failure.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
            SaveToFile = False
            exception = Nothing
            Try
                SaveToFile(fileName)
                SaveToFile = True
            Catch e As Exception
                exception = e
            End Try
        End Function

        ''' <summary>
        ''' Overwrites any existing file, but only after Serialize succeeded; the text ends with a
        ''' line break added by WriteLine.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim stream As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As FileInfo = New FileInfo(fileName)
                stream = info.CreateText
                stream.WriteLine(xmlString)
                stream.Close()
            Finally
                If (stream IsNot Nothing) Then stream.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Reports a missing or unreadable file, as well as a parse failure, through False and the
        ''' exception.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As RestrictedValue, ByRef exception As System.Exception) As Boolean
            LoadFromFile = False
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                LoadFromFile = True
            Catch ex As Exception
                exception = ex
            End Try
        End Function

        Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As RestrictedValue) As Boolean
            Dim exception As System.Exception = Nothing
            LoadFromFile = LoadFromFile(fileName, obj, exception)
        End Function

        ''' <summary>
        ''' FileMode.Open fails on a missing file. The text is read fully and the file closed before
        ''' Deserialize parses it.
        ''' </summary>
        Public Shared Function LoadFromFile(ByVal fileName As String) As RestrictedValue
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return Deserialize(xmlString)
            Finally
                If (file IsNot Nothing) Then file.Dispose()
                If (sr IsNot Nothing) Then sr.Dispose()
            End Try
        End Function
    End Class

End Namespace
