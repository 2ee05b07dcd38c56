' Represents a statistics report for one query date: the StatisticQueryDate_ID, Date, Code and
' Period attributes, plus a Body element that wraps repeated Line entries read into BodyLine
' objects. Serialize and Deserialize(String) convert it to XML text and back with one serializer
' cached for the class. SaveToFile and LoadFromFile move that text to and from disk. The Boolean
' overloads catch any exception, leave obj as Nothing and return the exception instead of
' throwing.
Imports System.Xml.Serialization

Namespace MyIceCat
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class StatisticQueryDateDataReportResponseStatisticQueryDateDataReport
    
    ''' <summary>
    ''' Holds the Line entries; the constructor creates it, so a new report starts with an empty
    ''' list rather than Nothing.
    ''' </summary>
    Private bodyField As System.Collections.Generic.List(Of BodyLine)
    
    Private statisticQueryDate_IDField As String
    
    Private dateField As String
    
    Private codeField As String
    
    Private periodField As String

    Public Sub New()
        bodyField = new System.Collections.Generic.List(Of BodyLine)()
    End Sub
    
    ''' <summary>
    ''' Serialized as a Body wrapper element that holds one Line element per item; an empty list
    ''' still writes an empty Body element, while a list set to Nothing leaves Body out entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Line", GetType(BodyLine), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
    Public Property Body() As System.Collections.Generic.List(Of BodyLine)
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared as schema integer but held as a string, so callers parse it themselves; a missing
    ''' attribute gives Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property StatisticQueryDate_ID() As String
        Get
            Return Me.statisticQueryDate_IDField
        End Get
        Set
            Me.statisticQueryDate_IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Bracketed because Date is a Visual Basic keyword; the value stays raw text, so no date
    ''' parsing or culture conversion happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property [Date]() As String
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same integer-as-string handling as StatisticQueryDate_ID.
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
    
    ''' <summary>
    ''' Free text with no schema type, passed through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Period() As String
        Get
            Return Me.periodField
        End Get
        Set
            Me.periodField = value
        End Set
    End Property

    ''Serializes current StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object into an XML document
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim stream As System.IO.MemoryStream 
        Dim reader As System.IO.StreamReader 
        stream = Nothing
        reader = Nothing

        Try 
            'A MemoryStream is used here to enable stream encoding read
            stream = New System.IO.MemoryStream
            ' Writes the report, including every Body line, into memory and leaves the position at
            ' the end.
            Serializer.Serialize(stream, Me)
            ' Rewinding lets the reader see what was written; without it the result would be an
            ' empty string.
            stream.Seek(0, IO.SeekOrigin.Begin) 
            ' Decodes by byte order mark, falling back to UTF-8.
            reader = New IO.StreamReader(stream)

            Return reader.ReadToEnd

        Finally 
            ' The reader's Dispose also closes the stream, so disposing the stream afterwards does
            ' nothing.
            If Not (reader Is Nothing) Then reader.Dispose()
            If Not (stream Is Nothing) Then stream.Dispose()

        End Try 
    End Function

    Shared sSerializer as System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Created on the first call and kept for all later calls, because building a serializer for
    ''' this type and its BodyLine items is costly.
    ''' </summary>
    Private Shared ReadOnly Property Serializer as System.Xml.Serialization.XmlSerializer
        Get 
            If sSerializer is nothing Then 
	           sSerializer = new System.Xml.Serialization.XmlSerializer(getType(StatisticQueryDateDataReportResponseStatisticQueryDateDataReport))
            End If
            Return sSerializer	
        End Get
    End Property

    ''Deserializes workflow markup into an StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object
    '''<param name="Xml">Xml document to deserialize</param>
    '''<param name="Obj">Output StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object can be deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport, ByRef exception As System.Exception) As Boolean 
        exception = Nothing
        obj = Nothing
        Try 
	        ' If this throws, obj keeps the Nothing assigned above and False is returned.
	        obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return false
        End Try 

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport ) As Boolean
        Dim exception As System.Exception = Nothing
        ' The exception from the three-argument overload is dropped here, leaving only the Boolean
        ' result.
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport 
        Dim sr As System.IO.StringReader = Nothing
        Try
            ' A Nothing xml throws here; malformed XML or another root element throws from
            ' Deserialize below.
            sr = new System.IO.StringReader(xml)
            Dim o As Object = Serializer.Deserialize(System.Xml.XmlReader.Create(sr))
            ' The cast always holds after a successful read, since the serializer targets this
            ' type.
            Return DirectCast(o, StatisticQueryDateDataReportResponseStatisticQueryDateDataReport)
        Finally 
            If not (sr Is Nothing) then sr.Dispose()
        End Try 
    End Function

    ''Serializes current StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object into file
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean 
        exception = Nothing

        Try 
            ' Calls the overridable Sub, so a derived class's version is the one that runs.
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
            ' The XML string is complete before the file is opened, so a serialization error does
            ' not touch any existing file.
            Dim xmlString As String = Serialize()
            xmlFile = New System.IO.FileInfo(fileName)
            ' Overwrites an existing file or creates a new one, writing UTF-8.
            streamWriter = xmlFile.CreateText
            ' The file gets the XML followed by one line break.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' Runs when writing fails; after a normal Close this disposal does nothing.
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

'''<summary>
''' Deserializes XML documents from file into an StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object.
''' </summary>
'''<param name="fileName">The full path of the XML document to deserialize.</param>
'''<param name="exception">output Exception value if failed</param>
'''<param name="obj">The StatisticQueryDateDataReportResponseStatisticQueryDateDataReport object to be deserialized.</param>
'''<returns>true if can deserialize object from file; otherwise, false</returns>
Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport, ByRef exception As System.Exception) As Boolean 
    exception = Nothing
    obj = Nothing
    Try 
        ' Missing files, read errors and invalid XML all end as False, with obj left Nothing.
        obj = LoadFromFile(fileName)
        Return True
    Catch ex As System.Exception
        exception = ex
        Return False
    End Try 

End Function

Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport) As Boolean
    Dim exception As System.Exception = Nothing
    Return LoadFromFile(fileName, obj, exception)
End Function

Public Shared Function LoadFromFile(ByVal fileName As String) As StatisticQueryDateDataReportResponseStatisticQueryDateDataReport 
    Dim fs As System.IO.FileStream = Nothing
    Dim sr As System.IO.StreamReader = Nothing
    Try 
        ' Throws when the file does not exist; the file is opened for reading only.
        fs = new System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        sr = new System.IO.StreamReader(fs)
        Dim fileContents as string = sr.ReadToEnd()
        ' Closed before deserializing, so the file is released while the report is parsed.
        sr.Close()

        fs.Close()

        Return Deserialize(fileContents)
    Finally 
        ' Reached with open objects only when reading threw before the Close calls; disposing them
        ' twice does nothing.
        if not (fs is nothing) then fs.Dispose()
        if not (sr is nothing) then sr.Dispose()
    End Try 

End Function
End Class

End Namespace
