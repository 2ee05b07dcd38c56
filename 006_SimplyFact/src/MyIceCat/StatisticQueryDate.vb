' Defines five XML-mapped data classes. Each one pairs String-backed properties with the same
' helpers: turn an instance into XML text, parse it back, and write it to or read it from a file.
' Every class keeps one XmlSerializer for its own type in a shared field, which the private
' Serializer property builds on first use and which both Serialize and the string Deserialize
' reuse. SaveToFile calls Serialize and writes the result, while LoadFromFile reads the whole file
' and passes the text to Deserialize. The overloads with ByRef arguments wrap the throwing
' versions and report failure through a Boolean. SummaryDescription nests two
' SummaryDescriptionAttr instances as child elements, and ProductsListLookup holds a list of
' Product items.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml

Namespace MyIceCat
<Serializable(), _
  System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
  System.ComponentModel.DesignerCategory("code"), _
  XmlRoot(Namespace:="", IsNullable:=True)> _
  Partial Public Class StatisticQueryDate
    ''' <summary>
    ''' Backing fields for the four attributes below; all are Nothing on a new instance, and the
    ''' serializer leaves a Nothing attribute out of the XML entirely.
    ''' </summary>
    Private _ID As String

    Private _StatisticQuery_ID As String

    Private _Date As String

    Private _Period As String

    ''' <summary>
    ''' Written as an attribute named ID on the root element; the schema type says integer, but the
    ''' value is stored and returned as text, so nothing in this class parses or range-checks it.
    ''' </summary>
    <XmlAttribute(DataType:="integer")> _
    Public Property ID() As String
      Get
        Return Me._ID
      End Get
      Set(ByVal value As String)
        Me._ID = value
      End Set
    End Property

    ''' <summary>
    ''' Attribute named StatisticQuery_ID, declared with the same integer schema type and text
    ''' storage as ID.
    ''' </summary>
    <XmlAttribute(DataType:="integer")> _
  Public Property StatisticQuery_ID() As String
      Get
        Return Me._StatisticQuery_ID
      End Get
      Set(ByVal value As String)
        Me._StatisticQuery_ID = value
      End Set
    End Property

    ''' <summary>
    ''' The brackets let the property use the keyword Date as its name, and the XML attribute is
    ''' still called Date; since the type is String, no date format is applied in either direction.
    ''' </summary>
    <XmlAttribute()> _
Public Property [Date]() As String
      Get
        Return Me._Date
      End Get
      Set(ByVal value As String)
        Me._Date = value
      End Set
    End Property

    ''' <summary>
    ''' Plain text attribute with no schema type, so any string round-trips unchanged.
    ''' </summary>
    <XmlAttribute()> _
  Public Property Period() As String
      Get
        Return Me._Period
      End Get
      Set(ByVal value As String)
        Me._Period = value
      End Set
    End Property

#Region "Serializer"
    ''' <summary>
    ''' Runs this instance through the shared serializer into an in-memory buffer and returns the
    ''' buffer read back as a string. For example, ID "5" and Period "D" with the other two fields
    ''' Nothing yields a StatisticQueryDate root element carrying only the ID and Period attributes.
    ''' </summary>
    Public Overridable Function Serialize() As String

      ' Create a new memory stream and serialize
      ' the object into it as XML.

      Dim ms As MemoryStream = Nothing
      ' Declared before Try so the Finally block can dispose whichever of the two objects was
      ' created before any failure.
      Dim reader As StreamReader = Nothing

      Try

        ms = New MemoryStream()
        Serializer.Serialize(ms, Me)

        ' Reset the stream and create a new stream
        ' reader to read the contents.

        ms.Seek(0, System.IO.SeekOrigin.Begin)
        ' The seek just above is required: after serializing, the position sits at the end of the
        ' buffer, and reading from there would return an empty string.
        reader = New StreamReader(ms)
        ' The whole string is read before the Finally block runs, so disposing the reader and
        ' stream afterwards cannot affect the returned value.
        Return reader.ReadToEnd()

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

        If Not ms Is Nothing Then
          ' The reader's Dispose has already closed this stream; a second Dispose on the same
          ' stream is permitted and has no further effect.
          ms.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' Both outputs are reset first, so on failure obj is Nothing and exception holds the cause,
    ''' while on success exception stays Nothing. Any error, such as malformed XML or a root element
    ''' with another name, becomes a False return instead of propagating.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQueryDate, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = StatisticQueryDate.Deserialize(xml)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    ''' <summary>
    ''' Same as the three-argument form but discards the exception, so callers see only the Boolean
    ''' and obj.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQueryDate) As Boolean

      Dim ex As Exception = Nothing
      Return StatisticQueryDate.Deserialize(xml, obj, ex)

    End Function

    ''' <summary>
    ''' Parses xml with the shared serializer and casts the result to this class. A Nothing xml
    ''' makes the StringReader constructor throw ArgumentNullException, and XML the serializer
    ''' cannot map raises InvalidOperationException; both reach the caller.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As StatisticQueryDate

      Dim reader As StringReader = Nothing

      Try

        reader = New StringReader(xml)
        Return CType(StatisticQueryDate.Serializer.Deserialize(XmlReader.Create(reader)), StatisticQueryDate)

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' Reports save failures through the return value; the call goes through the overridable
    ''' single-argument SaveToFile, so a subclass override of that overload also takes effect here.
    ''' </summary>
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

    Public Overridable Sub SaveToFile(ByVal fileName As String)
      Dim writer As StreamWriter = Nothing

      Try

        ' Serializing before the file is opened means a serialization error leaves any existing
        ' file untouched.
        Dim xml As String = Serialize()
        Dim file As FileInfo = New FileInfo(fileName)

        ' CreateText creates the file or truncates an existing one and writes UTF-8 text;
        ' WriteLine adds a line break after the XML, which Deserialize tolerates on load.
        writer = file.CreateText
        writer.WriteLine(xml)
        writer.Close()

      Finally

        If Not writer Is Nothing Then
          writer.Dispose()
        End If

      End Try

    End Sub

    ''' <summary>
    ''' Same reset-then-try pattern as the Boolean Deserialize: a missing file, a read error and bad
    ''' XML all end as False with the cause in exception.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQueryDate, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = StatisticQueryDate.LoadFromFile(fileName)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    ''' <summary>
    ''' Discards the error detail and keeps only the success flag and the loaded object.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQueryDate) As Boolean

      Dim ex As Exception = Nothing
      Return StatisticQueryDate.LoadFromFile(fileName, obj, ex)

    End Function

    ''' <summary>
    ''' FileMode.Open requires the file to exist, so a missing file raises FileNotFoundException to
    ''' the caller.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As StatisticQueryDate

      Dim file As FileStream = Nothing
      Dim sr As StreamReader = Nothing

      Try
        file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
        sr = New StreamReader(file)
        Dim xmlString As String = sr.ReadToEnd()
        sr.Close()
        file.Close()

        ' The file is read completely and closed before parsing, so it is no longer held open
        ' while the XML is deserialized.
        Return StatisticQueryDate.Deserialize(xmlString)

      Finally

        If Not file Is Nothing Then
          file.Dispose()
        End If

        If Not sr Is Nothing Then
          sr.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' Builds the XmlSerializer for this type the first time it is asked for and stores it in
    ''' sSerializer, because constructing one is costly; every later Serialize and Deserialize call
    ''' on this class reuses that instance.
    ''' </summary>
    Private Shadows Shared ReadOnly Property Serializer() As XmlSerializer
      Get
        If StatisticQueryDate.sSerializer Is Nothing Then
          StatisticQueryDate.sSerializer = New XmlSerializer(GetType(StatisticQueryDate))
        End If
        Return StatisticQueryDate.sSerializer
      End Get
    End Property

    ''' <summary>
    ''' Cache behind the property above; each class declares its own, so the serializers of
    ''' different classes never mix.
    ''' </summary>
    Private Shared sSerializer As XmlSerializer
#End Region
  End Class

  <Serializable(), _
System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
System.ComponentModel.DesignerCategory("code"), _
  XmlRoot(Namespace:="", IsNullable:=True)> _
  Partial Public Class StatisticQuery

    ''' <summary>
    ''' Three text fields, all Nothing until set; any that stay Nothing are omitted from the
    ''' serialized element.
    ''' </summary>
    Private _ID As String

    Private _Code As String

    Private _Period As String


    <XmlAttribute(DataType:="integer")> _
Public Property ID() As String
      Get
        Return Me._ID
      End Get
      Set(ByVal value As String)
        Me._ID = value
      End Set
    End Property

    ''' <summary>
    ''' Code is stored as text but declared with the integer schema type, exactly like ID.
    ''' </summary>
    <XmlAttribute(DataType:="integer")> _
  Public Property Code() As String
      Get
        Return Me._Code
      End Get
      Set(ByVal value As String)
        Me._Code = value
      End Set
    End Property

    <XmlAttribute()> _
  Public Property Period() As String
      Get
        Return Me._Period
      End Get
      Set(ByVal value As String)
        Me._Period = value
      End Set
    End Property

#Region "Serializer"
    ''' <summary>
    ''' Example: ID "3", Code "10" and Period Nothing give a StatisticQuery root element with ID and
    ''' Code attributes and no Period attribute.
    ''' </summary>
    Public Overridable Function Serialize() As String

      ' Create a new memory stream and serialize
      ' the object into it as XML.

      Dim ms As MemoryStream = Nothing
      Dim reader As StreamReader = Nothing

      Try

        ms = New MemoryStream()
        ' Uses the StatisticQuery serializer from the private property, which is created here if
        ' this is the first call on this class.
        Serializer.Serialize(ms, Me)

        ' Reset the stream and create a new stream
        ' reader to read the contents.

        ms.Seek(0, System.IO.SeekOrigin.Begin)
        reader = New StreamReader(ms)
        Return reader.ReadToEnd()

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

        If Not ms Is Nothing Then
          ms.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' On False, obj is Nothing rather than a partly filled object, because it is reset before the
    ''' attempt and only assigned after a successful parse.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQuery, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = StatisticQuery.Deserialize(xml)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQuery) As Boolean

      Dim ex As Exception = Nothing
      Return StatisticQuery.Deserialize(xml, obj, ex)

    End Function

    ''' <summary>
    ''' The root element of xml must be named StatisticQuery with no namespace, matching the XmlRoot
    ''' settings on this class; otherwise the serializer throws.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As StatisticQuery

      Dim reader As StringReader = Nothing

      Try

        reader = New StringReader(xml)
        Return CType(StatisticQuery.Serializer.Deserialize(XmlReader.Create(reader)), StatisticQuery)

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' Never throws for I/O or serialization errors; callers must check the Boolean.
    ''' </summary>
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

    Public Overridable Sub SaveToFile(ByVal fileName As String)
      Dim writer As StreamWriter = Nothing

      Try

        ' The text is built fully in memory before any file work, which keeps the file operation
        ' to a single write.
        Dim xml As String = Serialize()
        Dim file As FileInfo = New FileInfo(fileName)

        writer = file.CreateText
        writer.WriteLine(xml)
        writer.Close()

      Finally

        If Not writer Is Nothing Then
          writer.Dispose()
        End If

      End Try

    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQuery, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = StatisticQuery.LoadFromFile(fileName)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQuery) As Boolean

      Dim ex As Exception = Nothing
      Return StatisticQuery.LoadFromFile(fileName, obj, ex)

    End Function

    ''' <summary>
    ''' Opened read-only, so a file marked read-only can still be loaded.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As StatisticQuery

      Dim file As FileStream = Nothing
      Dim sr As StreamReader = Nothing

      Try
        file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
        sr = New StreamReader(file)
        Dim xmlString As String = sr.ReadToEnd()
        sr.Close()
        file.Close()

        Return StatisticQuery.Deserialize(xmlString)

      Finally

        If Not file Is Nothing Then
          file.Dispose()
        End If

        If Not sr Is Nothing Then
          sr.Dispose()
        End If

      End Try

    End Function

    ''' <summary>
    ''' Cached serializer for StatisticQuery, built once on first use.
    ''' </summary>
    Private Shadows Shared ReadOnly Property Serializer() As XmlSerializer
      Get
        If StatisticQuery.sSerializer Is Nothing Then
          StatisticQuery.sSerializer = New XmlSerializer(GetType(StatisticQuery))
        End If
        Return StatisticQuery.sSerializer
      End Get
    End Property

    Private Shared sSerializer As XmlSerializer
#End Region
  End Class

  <Serializable(), _
System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
System.ComponentModel.DesignerCategory("code"), _
XmlRoot(Namespace:="", IsNullable:=True)> _
Partial Public Class ProductsListLookup

  ''' <summary>
  ''' Child items of the lookup; the constructor gives it an empty list so a new instance accepts
  ''' Add calls at once.
  ''' </summary>
  Private _Product As List(Of Product)


  Private _CODE As String


  ''' <summary>
  ''' An empty list and a Nothing list both produce no Product elements, but only the empty list
  ''' lets callers add items without a null check.
  ''' </summary>
  Sub New()

    Me._Product = New List(Of Product)()

  End Sub


  ''' <summary>
  ''' Each list entry is written as its own Product element directly under the root, in list order,
  ''' with no wrapping list element; the setter can replace the list, including with Nothing.
  ''' </summary>
  <XmlElement("Product", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
  Public Property Product() As List(Of Product)
    Get
      Return Me._Product
    End Get
    Set(ByVal value As List(Of Product))
      Me._Product = value
    End Set
  End Property


  ''' <summary>
  ''' CODE is an attribute on the root element, held as text despite the integer schema type.
  ''' </summary>
  <XmlAttribute(DataType:="integer")> _
  Public Property CODE() As String
    Get
      Return Me._CODE
    End Get
    Set(ByVal value As String)
      Me._CODE = value
    End Set
  End Property


#Region "Serializer"
  ''' <summary>
  ''' Produces a ProductsListLookup root element with the CODE attribute and one child element per
  ''' list entry, each mapped through the Product type.
  ''' </summary>
  Public Overridable Function Serialize() As String

    ' Create a new memory stream and serialize
    ' the object into it as XML.

    Dim ms As MemoryStream = Nothing
    Dim reader As StreamReader = Nothing

    Try

      ms = New MemoryStream()
      Serializer.Serialize(ms, Me)

      ' Reset the stream and create a new stream
      ' reader to read the contents.

      ms.Seek(0, System.IO.SeekOrigin.Begin)
      reader = New StreamReader(ms)
      Return reader.ReadToEnd()

    Finally

      If Not reader Is Nothing Then
        reader.Dispose()
      End If

      If Not ms Is Nothing Then
        ms.Dispose()
      End If

    End Try

  End Function

  ''' <summary>
  ''' On success obj holds the parsed lookup, including the Product entries read from the child
  ''' elements.
  ''' </summary>
  Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsListLookup, ByRef exception As Exception) As Boolean

    exception = Nothing
    obj = Nothing

    Try
      obj = ProductsListLookup.Deserialize(xml)
      Return True
    Catch ex As Exception
      exception = ex
      Return False
    End Try

  End Function

  Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsListLookup) As Boolean

    Dim ex As Exception = Nothing
    Return ProductsListLookup.Deserialize(xml, obj, ex)

  End Function

  ''' <summary>
  ''' Product elements found under the root are read back into the Product list of the returned
  ''' instance.
  ''' </summary>
  Public Shared Function Deserialize(ByVal xml As String) As ProductsListLookup

    Dim reader As StringReader = Nothing

    Try

      reader = New StringReader(xml)
      Return CType(ProductsListLookup.Serializer.Deserialize(XmlReader.Create(reader)), ProductsListLookup)

    Finally

      If Not reader Is Nothing Then
        reader.Dispose()
      End If

    End Try

  End Function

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

  ''' <summary>
  ''' Overwrites fileName with the serialized lookup and its whole product list.
  ''' </summary>
  Public Overridable Sub SaveToFile(ByVal fileName As String)
    Dim writer As StreamWriter = Nothing

    Try

      Dim xml As String = Serialize()
      Dim file As FileInfo = New FileInfo(fileName)

      writer = file.CreateText
      writer.WriteLine(xml)
      writer.Close()

    Finally

      If Not writer Is Nothing Then
        writer.Dispose()
      End If

    End Try

  End Sub

  Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsListLookup, ByRef exception As Exception) As Boolean

    exception = Nothing
    obj = Nothing

    Try
      obj = ProductsListLookup.LoadFromFile(fileName)
      Return True
    Catch ex As Exception
      exception = ex
      Return False
    End Try

  End Function

  Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsListLookup) As Boolean

    Dim ex As Exception = Nothing
    Return ProductsListLookup.LoadFromFile(fileName, obj, ex)

  End Function

  ''' <summary>
  ''' Reads the complete file, then parses it; an empty file reaches Deserialize as an empty string
  ''' and fails there.
  ''' </summary>
  Public Shared Function LoadFromFile(ByVal fileName As String) As ProductsListLookup

    Dim file As FileStream = Nothing
    Dim sr As StreamReader = Nothing

    Try
      file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
      sr = New StreamReader(file)
      Dim xmlString As String = sr.ReadToEnd()
      sr.Close()
      file.Close()

      Return ProductsListLookup.Deserialize(xmlString)

    Finally

      If Not file Is Nothing Then
        file.Dispose()
      End If

      If Not sr Is Nothing Then
        sr.Dispose()
      End If

    End Try

  End Function

  Private Shadows Shared ReadOnly Property Serializer() As XmlSerializer
    Get
      If ProductsListLookup.sSerializer Is Nothing Then
        ' Constructing this serializer also maps the Product type used by the list; if that type
        ' cannot be mapped, the constructor throws, and so does the first Serialize or Deserialize
        ' call.
        ProductsListLookup.sSerializer = New XmlSerializer(GetType(ProductsListLookup))
      End If
      Return ProductsListLookup.sSerializer
    End Get
  End Property

  Private Shared sSerializer As XmlSerializer
#End Region
End Class

  <Serializable(), _
  System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
  System.ComponentModel.DesignerCategory("code"), _
  XmlRoot(Namespace:="", IsNullable:=True)> _
  Partial Public Class SummaryDescriptionAttr

    ''' <summary>
    ''' Text fields for the language attribute and the element content; both start as Nothing.
    ''' </summary>
    Private _langid As String

    Private _Value As String

    ''' <summary>
    ''' Written as the langid attribute on whatever element holds this object.
    ''' </summary>
    <XmlAttribute(DataType:="integer")> _
    Public Property langid() As String
      Get
        Return Me._langid
      End Get
      Set(ByVal value As String)
        Me._langid = value
      End Set
    End Property

    ''' <summary>
    ''' XmlText places Value between the start and end tags instead of in an attribute. As a root
    ''' the element is named SummaryDescriptionAttr; inside SummaryDescription it takes the name of
    ''' the holding property, for example langid "1" and Value "Hello" give a LongSummaryDescription
    ''' element with that attribute and that text.
    ''' </summary>
    <XmlText()> _
    Public Property Value() As String
      Get
        Return Me._Value
      End Get
      Set(ByVal value As String)
        Me._Value = value
      End Set
    End Property
#Region "Serializer"
    ''' <summary>
    ''' Serializes the object on its own as a SummaryDescriptionAttr root element, with Value as the
    ''' element text.
    ''' </summary>
    Public Overridable Function Serialize() As String

      ' Create a new memory stream and serialize
      ' the object into it as XML.

      Dim ms As MemoryStream = Nothing
      Dim reader As StreamReader = Nothing

      Try

        ms = New MemoryStream()
        Serializer.Serialize(ms, Me)

        ' Reset the stream and create a new stream
        ' reader to read the contents.

        ms.Seek(0, System.IO.SeekOrigin.Begin)
        reader = New StreamReader(ms)
        Return reader.ReadToEnd()

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

        If Not ms Is Nothing Then
          ms.Dispose()
        End If

      End Try

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SummaryDescriptionAttr, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = SummaryDescriptionAttr.Deserialize(xml)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SummaryDescriptionAttr) As Boolean

      Dim ex As Exception = Nothing
      Return SummaryDescriptionAttr.Deserialize(xml, obj, ex)

    End Function

    ''' <summary>
    ''' Expects a SummaryDescriptionAttr root; a LongSummaryDescription fragment cut from a
    ''' SummaryDescription document has a different root name and is rejected.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As SummaryDescriptionAttr

      Dim reader As StringReader = Nothing

      Try

        reader = New StringReader(xml)
        Return CType(SummaryDescriptionAttr.Serializer.Deserialize(XmlReader.Create(reader)), SummaryDescriptionAttr)

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

      End Try

    End Function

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

    ''' <summary>
    ''' Writes the standalone SummaryDescriptionAttr form, not the nested form used inside
    ''' SummaryDescription.
    ''' </summary>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
      Dim writer As StreamWriter = Nothing

      Try

        Dim xml As String = Serialize()
        Dim file As FileInfo = New FileInfo(fileName)

        writer = file.CreateText
        writer.WriteLine(xml)
        writer.Close()

      Finally

        If Not writer Is Nothing Then
          writer.Dispose()
        End If

      End Try

    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SummaryDescriptionAttr, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = SummaryDescriptionAttr.LoadFromFile(fileName)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SummaryDescriptionAttr) As Boolean

      Dim ex As Exception = Nothing
      Return SummaryDescriptionAttr.LoadFromFile(fileName, obj, ex)

    End Function

    ''' <summary>
    ''' Loading follows the same read-all-then-parse steps, so the file must contain a
    ''' SummaryDescriptionAttr root element.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As SummaryDescriptionAttr

      Dim file As FileStream = Nothing
      Dim sr As StreamReader = Nothing

      Try
        file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
        sr = New StreamReader(file)
        Dim xmlString As String = sr.ReadToEnd()
        sr.Close()
        file.Close()

        Return SummaryDescriptionAttr.Deserialize(xmlString)

      Finally

        If Not file Is Nothing Then
          file.Dispose()
        End If

        If Not sr Is Nothing Then
          sr.Dispose()
        End If

      End Try

    End Function

    Private Shadows Shared ReadOnly Property Serializer() As XmlSerializer
      Get
        If SummaryDescriptionAttr.sSerializer Is Nothing Then
          ' Serializer for the standalone form; SummaryDescription builds its own serializer,
          ' which covers this type when nested.
          SummaryDescriptionAttr.sSerializer = New XmlSerializer(GetType(SummaryDescriptionAttr))
        End If
        Return SummaryDescriptionAttr.sSerializer
      End Get
    End Property

    Private Shared sSerializer As XmlSerializer
#End Region
  End Class

  <Serializable(), _
System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
System.ComponentModel.DesignerCategory("code"), _
XmlRoot(Namespace:="", IsNullable:=True)> _
  Partial Public Class SummaryDescription

    ''' <summary>
    ''' The two child descriptions, each holding a langid and a text value.
    ''' </summary>
    Private _LongSummaryDescription As SummaryDescriptionAttr

    Private _ShortSummaryDescription As SummaryDescriptionAttr

    ''' <summary>
    ''' Both children are created empty, so neither property is Nothing on a new instance and both
    ''' child elements appear in the output even before any text is set.
    ''' </summary>
    Sub New()

      Me._ShortSummaryDescription = New SummaryDescriptionAttr()

      Me._LongSummaryDescription = New SummaryDescriptionAttr()

    End Sub

    ''' <summary>
    ''' Element named LongSummaryDescription with no namespace prefix; its attribute and text come
    ''' from the SummaryDescriptionAttr mapping.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property LongSummaryDescription() As SummaryDescriptionAttr
      Get
        Return Me._LongSummaryDescription
      End Get
      Set(ByVal value As SummaryDescriptionAttr)
        Me._LongSummaryDescription = value
      End Set
    End Property

    ''' <summary>
    ''' Same mapping as LongSummaryDescription under the element name ShortSummaryDescription;
    ''' setting it to Nothing drops that element from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property ShortSummaryDescription() As SummaryDescriptionAttr
      Get
        Return Me._ShortSummaryDescription
      End Get
      Set(ByVal value As SummaryDescriptionAttr)
        Me._ShortSummaryDescription = value
      End Set
    End Property

#Region "Serializer"
    ''' <summary>
    ''' Produces a SummaryDescription root element with the two child elements, each carrying its
    ''' own langid attribute and text.
    ''' </summary>
    Public Overridable Function Serialize() As String

      ' Create a new memory stream and serialize
      ' the object into it as XML.

      Dim ms As MemoryStream = Nothing
      Dim reader As StreamReader = Nothing

      Try

        ms = New MemoryStream()
        Serializer.Serialize(ms, Me)

        ' Reset the stream and create a new stream
        ' reader to read the contents.

        ms.Seek(0, System.IO.SeekOrigin.Begin)
        reader = New StreamReader(ms)
        Return reader.ReadToEnd()

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

        If Not ms Is Nothing Then
          ms.Dispose()
        End If

      End Try

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SummaryDescription, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = SummaryDescription.Deserialize(xml)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As SummaryDescription) As Boolean

      Dim ex As Exception = Nothing
      Return SummaryDescription.Deserialize(xml, obj, ex)

    End Function

    ''' <summary>
    ''' A child element missing from xml leaves that property without a parsed value, so callers
    ''' should check both properties after loading.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As SummaryDescription

      Dim reader As StringReader = Nothing

      Try

        reader = New StringReader(xml)
        Return CType(SummaryDescription.Serializer.Deserialize(XmlReader.Create(reader)), SummaryDescription)

      Finally

        If Not reader Is Nothing Then
          reader.Dispose()
        End If

      End Try

    End Function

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

    ''' <summary>
    ''' Serializes both nested descriptions into a single file.
    ''' </summary>
    Public Overridable Sub SaveToFile(ByVal fileName As String)
      Dim writer As StreamWriter = Nothing

      Try

        Dim xml As String = Serialize()
        Dim file As FileInfo = New FileInfo(fileName)

        writer = file.CreateText
        writer.WriteLine(xml)
        writer.Close()

      Finally

        If Not writer Is Nothing Then
          writer.Dispose()
        End If

      End Try

    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SummaryDescription, ByRef exception As Exception) As Boolean

      exception = Nothing
      obj = Nothing

      Try
        obj = SummaryDescription.LoadFromFile(fileName)
        Return True
      Catch ex As Exception
        exception = ex
        Return False
      End Try

    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As SummaryDescription) As Boolean

      Dim ex As Exception = Nothing
      Return SummaryDescription.LoadFromFile(fileName, obj, ex)

    End Function

    ''' <summary>
    ''' Returns the parsed SummaryDescription with both nested descriptions filled from the file's
    ''' child elements.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As SummaryDescription

      Dim file As FileStream = Nothing
      Dim sr As StreamReader = Nothing

      Try
        file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
        sr = New StreamReader(file)
        Dim xmlString As String = sr.ReadToEnd()
        sr.Close()
        file.Close()

        Return SummaryDescription.Deserialize(xmlString)

      Finally

        If Not file Is Nothing Then
          file.Dispose()
        End If

        If Not sr Is Nothing Then
          sr.Dispose()
        End If

      End Try

    End Function

    Private Shadows Shared ReadOnly Property Serializer() As XmlSerializer
      Get
        If SummaryDescription.sSerializer Is Nothing Then
          ' Covers the nested SummaryDescriptionAttr type as well, since the serializer maps the
          ' whole object graph of this class.
          SummaryDescription.sSerializer = New XmlSerializer(GetType(SummaryDescription))
        End If
        Return SummaryDescription.sSerializer
      End Get
    End Property

    Private Shared sSerializer As XmlSerializer
#End Region
  End Class
End Namespace
