' Defines two XML data classes, Sign and Description, each mapped by XmlSerializer to an element
' in no namespace that carries ID, langid and Value attributes; Sign also keeps a text body. Each
' class builds one shared serializer on first use and offers the same chain of helpers. Serialize
' renders the object to an XML string and Deserialize parses one back. SaveToFile writes
' Serialize's output to a file, and LoadFromFile reads a file and passes its text to Deserialize.
' The ByRef overloads catch any exception and report it with a Boolean result instead of throwing.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO

Namespace MyIceCat
''' <summary>
''' Root element is &lt;Sign&gt;. The Value attribute and the Value1 text body are separate pieces
''' of data that can both be present, as in &lt;Sign ID="3" langid="1" Value="a"&gt;b&lt;/Sign&gt;.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true)>  _
Public Class Sign

    Private idField As String

    Private langidField As String

    Private valueField As String

    ''' <summary>
    ''' Backing store for the element's character content, kept apart from valueField, which holds
    ''' the Value attribute.
    ''' </summary>
    Private value1Field As String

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
    ''' langid is integer-typed in XML but kept as String, so no numeric conversion or range check
    ''' happens in this class; ID above is handled the same way.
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
    ''' XmlText maps this property to the element's character content rather than to an attribute.
    ''' It needs a name distinct from Value because both live in the same class.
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

    ''' <summary>
    ''' Built on first use and reused for every call on Sign, avoiding the cost of constructing an
    ''' XmlSerializer each time.
    ''' </summary>
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            If (sSerializer Is Nothing) Then
                sSerializer = New XmlSerializer(GetType(Sign))
            End If
            Return sSerializer
        End Get
    End Property

    ''' <summary>
    ''' Writes to a memory buffer, rewinds it to the start and reads it back. Without the Seek, the
    ''' read would begin at the end and return an empty string.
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
    ''' Clears obj and exception before trying, so any failure, including Nothing as xml, yields
    ''' False, obj = Nothing and the caught exception.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Sign, ByRef exception As System.Exception) As Boolean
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

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Sign) As Boolean
        Dim exception As System.Exception = Nothing
        Deserialize = Deserialize(xml, obj, exception)
    End Function

    ''' <summary>
    ''' Throws InvalidOperationException for text that is not well-formed or whose root is not
    ''' &lt;Sign&gt;.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As Sign
        Dim reader As StringReader = Nothing
        Try
            reader = New StringReader(xml)
            Return CType(Serializer.Deserialize(XmlReader.Create(reader)), Sign)
        Finally
            If (reader IsNot Nothing) Then reader.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the Overridable Sub finished writing; otherwise it returns False
    ''' with the exception that Sub raised.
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
    ''' The XML is produced before the file is created, so a serialization error leaves an existing
    ''' file as it was. Otherwise the file is overwritten and ends with a line break.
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
    ''' Same contract as the three-argument Deserialize, but also covers a missing or unreadable
    ''' file.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Sign, ByRef exception As System.Exception) As Boolean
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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Sign) As Boolean
        Dim exception As System.Exception = Nothing
        LoadFromFile = LoadFromFile(fileName, obj, exception)
    End Function

    ''' <summary>
    ''' Needs an existing file (FileMode.Open). The whole text is read and both readers closed
    ''' before Deserialize parses it.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Sign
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
''' Same mapping and helpers as Sign, but with only the three attributes and no text body, so
''' character content inside a &lt;Description&gt; element is not kept.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=true),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
Public Class Description

    Private idField As String

    Private langidField As String

    Private valueField As String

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
    ''' Separate cache from Sign's, rooted at &lt;Description&gt;.
    ''' </summary>
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            If (sSerializer Is Nothing) Then
                sSerializer = New XmlSerializer(GetType(Description))
            End If
            Return sSerializer
        End Get
    End Property

    ''' <summary>
    ''' Same buffer-and-rewind steps as Sign.Serialize, producing a &lt;Description&gt; document.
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
    ''' Reports failure through False, obj = Nothing and the caught exception instead of throwing.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Description, ByRef exception As System.Exception) As Boolean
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
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Description) As Boolean
        Dim exception As System.Exception = Nothing
        Deserialize = Deserialize(xml, obj, exception)
    End Function

    ''' <summary>
    ''' Expects &lt;Description&gt; as the root; any other root throws InvalidOperationException.
    ''' </summary>
    Public Shared Function Deserialize(ByVal xml As String) As Description
        Dim reader As StringReader = Nothing
        Try
            reader = New StringReader(xml)
            Return CType(Serializer.Deserialize(XmlReader.Create(reader)), Description)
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
    ''' Overwrites an existing file only after serialization succeeded.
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
    ''' A missing file surfaces here as False plus the FileNotFoundException.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Description, ByRef exception As System.Exception) As Boolean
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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Description) As Boolean
        Dim exception As System.Exception = Nothing
        LoadFromFile = LoadFromFile(fileName, obj, exception)
    End Function

    ''' <summary>
    ''' Reads the whole file and closes it before parsing the text as a &lt;Description&gt;
    ''' document.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal fileName As String) As Description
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
