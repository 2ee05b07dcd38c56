' Holds one vocabulary entry as Key_Value and Group_ID attributes plus a list of FeatureValue
' child elements, and converts it to and from XML text or files with XmlSerializer. All
' conversions go through one serializer, built on first use and shared by every instance.
' Serialize and Deserialize(String) do the actual work. SaveToFile writes Serialize's output to
' disk, and LoadFromFile reads a whole file into a string and passes it to Deserialize. The
' Boolean overloads wrap the throwing ones and turn any exception into a False return plus an
' output exception.
Imports System.Xml.Serialization


Namespace MyIceCat
''' <summary>
''' AnonymousType gives the type no named schema type of its own, and there is no XmlRoot attribute,
''' so the root element gets the serializer's default name for this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class FeatureValuesVocabularyListFeatureValuesVocabulary    

    ''' <summary>
    ''' Backing list for the repeated FeatureValue elements; the constructor creates it, so a new
    ''' object never starts with Nothing here.
    ''' </summary>
    Private featureValueField As System.Collections.Generic.List(Of FeatureValue)

    Private key_ValueField As String
    
    Private group_IDField As String

    Public Sub New()     
        featureValueField = new System.Collections.Generic.List(Of FeatureValue)()         
    End Sub

    ''' <summary>
    ''' Each item becomes its own unqualified FeatureValue element directly under the root, with no
    ''' wrapper element; an empty list writes none, and reading XML that has none leaves the list
    ''' empty.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("FeatureValue", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property FeatureValue() As System.Collections.Generic.List(Of FeatureValue)
        Get
            Return Me.featureValueField
        End Get
        Set
            Me.featureValueField = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value leaves this attribute out of the XML entirely, and a missing attribute reads
    ''' back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Key_Value() As String
        Get
            Return Me.key_ValueField
        End Get
        Set
            Me.key_ValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared as schema integer but held as a string, so callers get the raw attribute text and
    ''' must parse it themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Group_ID() As String
        Get
            Return Me.group_IDField
        End Get
        Set
            Me.group_IDField = value
        End Set
    End Property

    ''Serializes current FeatureValuesVocabularyListFeatureValuesVocabulary object into an XML document
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim stream As System.IO.MemoryStream 
        Dim reader As System.IO.StreamReader 
        stream = Nothing
        reader = Nothing

        Try 
            'A MemoryStream is used here to enable stream encoding read
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            ' Rewinding is required because serializing leaves the position at the end; without it
            ' ReadToEnd would return an empty string.
            stream.Seek(0, IO.SeekOrigin.Begin) 
            ' The reader detects the encoding from a byte order mark and falls back to UTF-8 when
            ' there is none.
            reader = New IO.StreamReader(stream)

            Return reader.ReadToEnd

        Finally 
            ' Disposing the reader also closes the memory stream, so the second Dispose does
            ' nothing; the null checks cover a failure before either object existed.
            If Not (reader Is Nothing) Then reader.Dispose()
            If Not (stream Is Nothing) Then stream.Dispose()

        End Try 
    End Function

    Shared sSerializer as System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Building an XmlSerializer is costly, so it is created on the first call and reused by every
    ''' later call on this class.
    ''' </summary>
    Private Shared ReadOnly Property Serializer as System.Xml.Serialization.XmlSerializer
        Get 
            If sSerializer is nothing Then 
	           sSerializer = new System.Xml.Serialization.XmlSerializer(getType(FeatureValuesVocabularyListFeatureValuesVocabulary))
            End If
            Return sSerializer	
        End Get
    End Property

    ''Deserializes workflow markup into an FeatureValuesVocabularyListFeatureValuesVocabulary object
    '''<param name="Xml">Xml document to deserialize</param>
    '''<param name="Obj">Output FeatureValuesVocabularyListFeatureValuesVocabulary object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this FeatureValuesVocabularyListFeatureValuesVocabulary object can be deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValuesVocabularyListFeatureValuesVocabulary, ByRef exception As System.Exception) As Boolean 
        exception = Nothing
        obj = Nothing
        Try 
	        ' If the inner call throws, this assignment never happens, so obj stays Nothing when
	        ' False is returned.
	        obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return false
        End Try 

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValuesVocabularyListFeatureValuesVocabulary ) As Boolean
        Dim exception As System.Exception = Nothing
        ' Works like the three-argument overload but discards the exception; only the Boolean
        ' result reports a failure.
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As FeatureValuesVocabularyListFeatureValuesVocabulary 
        Dim sr As System.IO.StringReader = Nothing
        Try
            ' A Nothing xml makes this constructor throw, and malformed XML or a different root
            ' element makes Deserialize throw; in every case the exception reaches the caller.
            sr = new System.IO.StringReader(xml)
            Dim o As Object = Serializer.Deserialize(System.Xml.XmlReader.Create(sr))
            Return DirectCast(o, FeatureValuesVocabularyListFeatureValuesVocabulary)
        Finally 
            If not (sr Is Nothing) then sr.Dispose()
        End Try 
    End Function

    ''Serializes current FeatureValuesVocabularyListFeatureValuesVocabulary object into file
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean 
        exception = Nothing

        Try 
            SaveToFile(fileName)
            Return True
        Catch e As System.Exception
            exception = e
            Return false
        End Try 
    End Function

    Public Overridable Sub SaveToFile(ByVal fileName As String)
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Try
            Dim xmlFile As System.IO.FileInfo
            ' Serializing before the file is opened means a serialization failure throws without
            ' creating or truncating the target file.
            Dim xmlString As String = Serialize()
            xmlFile = New System.IO.FileInfo(fileName)
            ' CreateText creates the file or overwrites an existing one, and writes UTF-8 text.
            streamWriter = xmlFile.CreateText
            ' WriteLine adds a line break, so the file is one newline longer than the string
            ' Serialize returned.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

'''<summary>
''' Deserializes XML documents from file into an FeatureValuesVocabularyListFeatureValuesVocabulary object.
''' </summary>
'''<param name="fileName">The full path of the XML document to deserialize.</param>
'''<param name="exception">output Exception value if failed</param>
'''<param name="obj">The FeatureValuesVocabularyListFeatureValuesVocabulary object to be deserialized.</param>
'''<returns>true if can deserialize object from file; otherwise, false</returns>
Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValuesVocabularyListFeatureValuesVocabulary, ByRef exception As System.Exception) As Boolean 
    exception = Nothing
    obj = Nothing
    Try 
        ' A missing file, an unreadable file or bad XML all end here as a False return with obj
        ' left Nothing.
        obj = LoadFromFile(fileName)
        Return True
    Catch ex As System.Exception
        exception = ex
        Return False
    End Try 

End Function

Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValuesVocabularyListFeatureValuesVocabulary) As Boolean
    Dim exception As System.Exception = Nothing
    Return LoadFromFile(fileName, obj, exception)
End Function

Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureValuesVocabularyListFeatureValuesVocabulary 
    Dim fs As System.IO.FileStream = Nothing
    Dim sr As System.IO.StreamReader = Nothing
    Try 
        ' FileMode.Open throws when the file does not exist, and the file is opened for reading
        ' only.
        fs = new System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        sr = new System.IO.StreamReader(fs)
        Dim fileContents as string = sr.ReadToEnd()
        ' Both are closed before parsing, so the file handle is released while Deserialize runs.
        sr.Close()

        fs.Close()

        Return Deserialize(fileContents)
    Finally 
        ' This matters only when reading fails before the Close calls; disposing objects that are
        ' already closed does nothing.
        if not (fs is nothing) then fs.Dispose()
        if not (sr is nothing) then sr.Dispose()
    End Try 

End Function
End Class

End Namespace
