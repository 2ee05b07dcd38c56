Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.IO

Namespace MyIceCat

''' <summary>
''' A measured value with its unit: the value text as an attribute and its Measure as a child
''' element. Serialized on its own the root element is &lt;LocalValue&gt;.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
Public Class LocalValue

    
    Private measureField As Measure
    
    Private valueField As String

    Public Sub New()
        MyBase.New()
        ' Measure is never Nothing on a new object, so it is always written as a child element,
        ' even when empty, and it stays non-Nothing after loading XML that lacks it.
        Me.measureField = New Measure
    End Sub

    ''' <summary>
    ''' Order is set here, so any further element member added to this class needs an Order as well,
    ''' or building the serializer fails. The Value attribute is not affected by this rule.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property Measure() As Measure
        Get
            Return Me.measureField
        End Get
        Set
            Me.measureField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as text; any number or decimal format in it is not parsed here, so the caller must
    ''' handle its format.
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
    

    #Region "Serialize/Deserialize"

    '''<summary>
    ''' Serializes current LocalValue object into an XML document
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
            Dim serializer As XmlSerializer = LocalValue.Serializer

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
    ''' Deserializes a LocalValue object from a string value
    '''</summary>
    '''<returns>LocalValue object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As LocalValue, ByRef exception As Exception) As Boolean

        ' Resets both outputs first, so a False return leaves obj Nothing with the cause in
        ' exception.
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
    ''' Deserializes a LocalValue object from a string value
    '''</summary>
    '''<returns>LocalValue object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As LocalValue) As Boolean
        Return Deserialize(xml, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes a LocalValue object from a string value
    '''</summary>
    '''<returns>LocalValue object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As LocalValue

        Dim stringReader As StringReader = Nothing

        ' Throws ArgumentNullException for a Nothing xml and InvalidOperationException for
        ' malformed or empty text or a root element other than <LocalValue>.
        Try

            ' Create the string reader
            stringReader = New StringReader(xml)

            ' Get the serializer
            Dim serializer As XmlSerializer = LocalValue.Serializer

            ' Deserialize the object from the stream
            Deserialize = CType(serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), LocalValue)

        Finally

            ' Cleanup
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    ''' Serializes the current LocalValue object to an XML file</summary>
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
    ''' Serializes the current LocalValue object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        ' Serializes before opening the file, so a failure leaves any existing file unchanged;
        ' CreateText writes UTF-8 to match the declaration.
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
    ''' Deserializes a LocalValue object from an XML file
    '''</summary>
    '''<returns>LocalValue object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As LocalValue, ByRef exception As Exception) As Boolean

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
    ''' Deserializes a LocalValue object from an XML file
    '''</summary>
    '''<returns>LocalValue object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As LocalValue) As Boolean
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes an LocalValue object from an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to load from</param>
    ''' <returns>LocalValue object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As LocalValue

        Dim fileStream As FileStream = Nothing
        Dim streamReader As StreamReader = Nothing

        ' Throws FileNotFoundException if the file is missing; both streams are closed before
        ' Deserialize parses the text.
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

            ' Deserialize the LocalValue object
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

    ''' <summary>
    ''' Created once and reused for later calls. It is built for this exact type, so an instance of
    ''' a derived class fails to serialize unless that type is made known to the serializer.
    ''' </summary>
    Private Shared ReadOnly Property Serializer As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(LocalValue))
            End If
            Return LocalValue.sSerializer
        End Get
    End Property
    Private Shared sSerializer As XmlSerializer

    #End Region

End Class

''' <summary>
''' Unit details for a measured value: the sign as both element and attribute, plus lists of signs,
''' names and descriptions. Serialized on its own the root element is &lt;Measure&gt;.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Measure

    Private signField As String

    Private signsField As System.Collections.Generic.List(Of Sign)

    Private namesField As System.Collections.Generic.List(Of Name)

    Private descriptionsField As System.Collections.Generic.List(Of Description)

    Private idField As String

    Private sign1Field As String

    ''' <summary>
    ''' All three lists start empty so callers can add items at once, and missing wrapper elements
    ''' in the XML leave them empty rather than Nothing. Sign, Sign1 and ID start as Nothing and are
    ''' omitted on output until set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.descriptionsField = New System.Collections.Generic.List(Of Description)()
        Me.namesField = New System.Collections.Generic.List(Of Name)()
        Me.signsField = New System.Collections.Generic.List(Of Sign)()
    End Sub

    ''' <summary>
    ''' Written as a child element &lt;Sign&gt;, distinct from the Sign attribute held in Sign1.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property Sign() As String
        Get
            Return Me.signField
        End Get
        Set(ByVal value As String)
            Me.signField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a &lt;Signs&gt; wrapper element with one child element per item, each named after
    ''' its item type. An empty list writes an empty wrapper; a list set to Nothing writes no
    ''' wrapper at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False), _
     System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property Signs() As System.Collections.Generic.List(Of Sign)
        Get
            Return Me.signsField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Sign))
            Me.signsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False), _
     System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property Names() As System.Collections.Generic.List(Of Name)
        Get
            Return Me.namesField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Name))
            Me.namesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=False), _
     System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
    Public Property Descriptions() As System.Collections.Generic.List(Of Description)
        Get
            Return Me.descriptionsField
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of Description))
            Me.descriptionsField = value
        End Set
    End Property

    ''' <summary>
    ''' Schema integer kept as String, so out-of-range or non-numeric text is not caught here.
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
    ''' Maps to an XML attribute also named Sign, next to the Sign child element held by the Sign
    ''' property. An element and an attribute may share a name but two members cannot, hence the
    ''' member name Sign1. Renaming either XML name stops existing data from loading into it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("Sign")> _
    Public Property Sign1() As String
        Get
            Return Me.sign1Field
        End Get
        Set(ByVal value As String)
            Me.sign1Field = value
        End Set
    End Property


 #Region "Serialize/Deserialize"

    '''<summary>
    ''' Serializes current Measure object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        ' String variable to hold the object
        Dim xml As String
        Dim memoryStream As MemoryStream = Nothing

        ' We'll use a MemoryStream as our backing stream
        memoryStream = New MemoryStream()

        ' The returned string begins with a utf-8 XML declaration. The Using block closes the
        ' stream through the reader, so the Dispose below has no further effect.
        Try
            ' Get serializer
            Dim serializer As XmlSerializer = Measure.Serializer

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
    ''' Deserializes a Measure object from a string value
    '''</summary>
    '''<returns>Measure object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Measure, ByRef exception As Exception) As Boolean

        ' Resets both outputs first; a False return leaves obj Nothing with the cause in
        ' exception.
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
    ''' Deserializes a Measure object from a string value
    '''</summary>
    '''<returns>Measure object</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Measure) As Boolean
        Return Deserialize(xml, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes a Measure object from a string value
    '''</summary>
    '''<returns>Measure object</returns>
    Public Shared Function Deserialize(ByVal xml As String) As Measure

        Dim stringReader As StringReader = Nothing

        ' Throws ArgumentNullException for a Nothing xml and InvalidOperationException for
        ' malformed or empty text or a root element other than <Measure>.
        Try

            ' Create the string reader
            stringReader = New StringReader(xml)

            ' Get the serializer
            Dim serializer As XmlSerializer = Measure.Serializer

            ' Deserialize the object from the stream
            Deserialize = CType(serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), Measure)

        Finally

            ' Cleanup
            If stringReader IsNot Nothing Then
                stringReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    ''' Serializes the current Measure object to an XML file</summary>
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
    ''' Serializes the current Measure object to an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to save to</param>
    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        ' Serializes before opening the file, so a failure leaves any existing file unchanged. The
        ' folder must already exist.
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
    ''' Deserializes a Measure object from an XML file
    '''</summary>
    '''<returns>Measure object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Measure, ByRef exception As Exception) As Boolean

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
    ''' Deserializes a Measure object from an XML file
    '''</summary>
    '''<returns>Measure object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Measure) As Boolean
        Return LoadFromFile(fileName, obj, Nothing)
    End Function

    '''<summary>
    ''' Deserializes an Measure object from an XML file</summary>
    ''' <param name="fileName">The path and file name of the XML file to load from</param>
    ''' <returns>Measure object</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Measure

        Dim fileStream As FileStream = Nothing
        Dim streamReader As StreamReader = Nothing

        ' Throws FileNotFoundException if the file is missing. The file is read whole and closed
        ' before parsing starts.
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

            ' Deserialize the Measure object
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

    ''' <summary>
    ''' Created once and reused for later calls. There is no lock, so concurrent first calls may
    ''' each build one, and either is kept.
    ''' </summary>
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(Measure))
            End If
            Return Measure.sSerializer
        End Get
    End Property
    Private Shared sSerializer As XmlSerializer

 #End Region

End Class

End Namespace
