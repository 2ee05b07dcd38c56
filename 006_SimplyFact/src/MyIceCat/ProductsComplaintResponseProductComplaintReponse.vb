' Carries one product complaint response as five XML attributes: the integer-typed Product_id,
' ComplaintStatus_ID and ProductComplaintRequest_ID, all held as strings, plus the free-text Error
' and Confirmation. Conversion to and from XML text goes through one XmlSerializer, built on first
' use and shared by all instances. File saving and loading are built on top of the string methods.
' Each throwing method has Boolean overloads that catch every exception and return False instead.
Imports System.Xml.Serialization


Namespace MyIceCat
''' <summary>
''' Every property maps to an attribute, so an instance serializes as a single element with no child
''' content; the order of the class attributes here has no effect on the XML.
''' </summary>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class ProductsComplaintResponseProductComplaintReponse    
    
    ''' <summary>
    ''' All five backing fields start as Nothing, and any still Nothing are left out of the
    ''' serialized XML.
    ''' </summary>
    Private product_idField As String
    
    Private complaintStatus_IDField As String
    
    Private productComplaintRequest_IDField As String
    
    Private errorField As String
    
    Private confirmationField As String
    
    ''' <summary>
    ''' Declared as schema integer but kept as a string, so callers must parse the ID; a missing
    ''' attribute reads back as Nothing rather than zero.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Product_id() As String
        Get
            Return Me.product_idField
        End Get
        Set
            Me.product_idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same integer-as-string handling as Product_id.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ComplaintStatus_ID() As String
        Get
            Return Me.complaintStatus_IDField
        End Get
        Set
            Me.complaintStatus_IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same integer-as-string handling as Product_id.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ProductComplaintRequest_ID() As String
        Get
            Return Me.productComplaintRequest_IDField
        End Get
        Set
            Me.productComplaintRequest_IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets let Error be used as a property name even though it is a Visual Basic keyword;
    ''' the XML attribute is still named Error.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property [Error]() As String
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain text with no declared schema type, passed through as read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Confirmation() As String
        Get
            Return Me.confirmationField
        End Get
        Set
            Me.confirmationField = value
        End Set
    End Property

    ''Serializes current ProductsComplaintResponseProductComplaintReponse object into an XML document
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim stream As System.IO.MemoryStream 
        Dim reader As System.IO.StreamReader 
        stream = Nothing
        reader = Nothing

        Try 
            'A MemoryStream is used here to enable stream encoding read
            stream = New System.IO.MemoryStream
            ' Writes the full response into memory and leaves the stream positioned at its end.
            Serializer.Serialize(stream, Me)
            ' Rewinding is needed so the reader starts at the first byte; otherwise ReadToEnd
            ' returns an empty string.
            stream.Seek(0, IO.SeekOrigin.Begin) 
            ' Decodes by byte order mark, or by UTF-8 when there is none.
            reader = New IO.StreamReader(stream)

            Return reader.ReadToEnd

        Finally 
            ' Disposing the reader closes the memory stream too, so the following Dispose has no
            ' further effect.
            If Not (reader Is Nothing) Then reader.Dispose()
            If Not (stream Is Nothing) Then stream.Dispose()

        End Try 
    End Function

    Shared sSerializer as System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' Built once on first access and then reused, which avoids the cost of constructing a
    ''' serializer on every call.
    ''' </summary>
    Private Shared ReadOnly Property Serializer as System.Xml.Serialization.XmlSerializer
        Get 
            If sSerializer is nothing Then 
	           sSerializer = new System.Xml.Serialization.XmlSerializer(getType(ProductsComplaintResponseProductComplaintReponse))
            End If
            Return sSerializer	
        End Get
    End Property

    ''Deserializes workflow markup into an ProductsComplaintResponseProductComplaintReponse object
    '''<param name="Xml">Xml document to deserialize</param>
    '''<param name="Obj">Output ProductsComplaintResponseProductComplaintReponse object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this ProductsComplaintResponseProductComplaintReponse object can be deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsComplaintResponseProductComplaintReponse, ByRef exception As System.Exception) As Boolean 
        exception = Nothing
        obj = Nothing
        Try 
	        ' A throw here skips the assignment, so obj stays Nothing and the exception is passed
	        ' back through the parameter.
	        obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return false
        End Try 

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsComplaintResponseProductComplaintReponse ) As Boolean
        Dim exception As System.Exception = Nothing
        ' Forwards to the three-argument overload and ignores the exception it reports.
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ProductsComplaintResponseProductComplaintReponse 
        Dim sr As System.IO.StringReader = Nothing
        Try
            ' A Nothing xml throws here; bad markup or a wrong root element throws from
            ' Deserialize below, and both propagate.
            sr = new System.IO.StringReader(xml)
            Dim o As Object = Serializer.Deserialize(System.Xml.XmlReader.Create(sr))
            ' The serializer only produces this type, so the cast always succeeds once reading has
            ' succeeded.
            Return DirectCast(o, ProductsComplaintResponseProductComplaintReponse)
        Finally 
            If not (sr Is Nothing) then sr.Dispose()
        End Try 
    End Function

    ''Serializes current ProductsComplaintResponseProductComplaintReponse object into file
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean 
        exception = Nothing

        Try 
            ' Because the Sub is Overridable, a derived override is used here.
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
            ' Serializing first means a failure throws before any file is created or truncated.
            Dim xmlString As String = Serialize()
            xmlFile = New System.IO.FileInfo(fileName)
            ' CreateText truncates an existing file or creates a new one, writing UTF-8.
            streamWriter = xmlFile.CreateText
            ' WriteLine appends a newline after the XML text.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' Covers a throw from WriteLine; after Close this disposal does nothing.
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

'''<summary>
''' Deserializes XML documents from file into an ProductsComplaintResponseProductComplaintReponse object.
''' </summary>
'''<param name="fileName">The full path of the XML document to deserialize.</param>
'''<param name="exception">output Exception value if failed</param>
'''<param name="obj">The ProductsComplaintResponseProductComplaintReponse object to be deserialized.</param>
'''<returns>true if can deserialize object from file; otherwise, false</returns>
Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsComplaintResponseProductComplaintReponse, ByRef exception As System.Exception) As Boolean 
    exception = Nothing
    obj = Nothing
    Try 
        ' Every failure is caught below and turned into False with obj left Nothing.
        obj = LoadFromFile(fileName)
        Return True
    Catch ex As System.Exception
        exception = ex
        Return False
    End Try 

End Function

Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsComplaintResponseProductComplaintReponse) As Boolean
    Dim exception As System.Exception = Nothing
    Return LoadFromFile(fileName, obj, exception)
End Function

Public Shared Function LoadFromFile(ByVal fileName As String) As ProductsComplaintResponseProductComplaintReponse 
    Dim fs As System.IO.FileStream = Nothing
    Dim sr As System.IO.StreamReader = Nothing
    Try 
        ' Throws when the file is missing; the file is opened for reading only.
        fs = new System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        sr = new System.IO.StreamReader(fs)
        Dim fileContents as string = sr.ReadToEnd()
        ' Closed before deserializing so the file is not held open during parsing.
        sr.Close()

        fs.Close()

        Return Deserialize(fileContents)
    Finally 
        ' Needed only when an exception skipped the Close calls; extra disposals do nothing.
        if not (fs is nothing) then fs.Dispose()
        if not (sr is nothing) then sr.Dispose()
    End Try 

End Function
End Class

End Namespace
