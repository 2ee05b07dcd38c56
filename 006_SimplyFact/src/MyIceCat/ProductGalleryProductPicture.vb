' Describes one product gallery picture as a flat set of XML attributes: ProductPicture_ID; the
' anyURI-typed Pic, ThumbPic, LowPic and Pic500x500 addresses with their sizes and pixel
' dimensions; and langid, logo and IsRich. Every value, numbers included, is kept as a string, so
' the class only carries text between the XML and its callers. Serialize and Deserialize(String)
' convert through one serializer cached for the class. SaveToFile writes Serialize's output to a
' file, and LoadFromFile reads a whole file before passing it to Deserialize. The Boolean
' overloads catch any exception and report it through an output parameter instead of throwing.
Imports System.Xml.Serialization


Namespace MyIceCat
''' <summary>
''' The class has no element members, so a picture serializes as a single element whose data sit
''' entirely in its attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class ProductGalleryProductPicture    

    ''' <summary>
    ''' Each backing field starts as Nothing; a field that is still Nothing when serialized is left
    ''' out of the output rather than written as an empty attribute.
    ''' </summary>
    Private productPicture_IDField As String

    Private picField As String

    Private thumbPicField As String

    Private picHeightField As String

    Private picWidthField As String

    Private sizeField As String

    Private thumbSizeField As String

    Private lowPicField As String

    Private lowSizeField As String

    Private lowPicWidthField As String

    Private lowPicHeightField As String

    Private pic500x500Field As String

    Private pic500x500SizeField As String

    Private pic500x500WidthField As String

    Private pic500x500HeightField As String

    Private langidField As String

    Private logoField As String

    Private isRichField As String
    
    ''' <summary>
    ''' This is a plain string attribute with no declared schema type, unlike most of the others.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ProductPicture_ID() As String
        Get
            Return Me.productPicture_IDField
        End Get
        Set
            Me.productPicture_IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed anyURI in the schema but stored as a plain string, so the address text comes back
    ''' exactly as it was read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property Pic() As String
        Get
            Return Me.picField
        End Get
        Set
            Me.picField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Handled the same way as Pic: anyURI in the schema, raw text in the property.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property ThumbPic() As String
        Get
            Return Me.thumbPicField
        End Get
        Set
            Me.thumbPicField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared as schema integer but held as a string, so callers parse the number themselves; an
    ''' absent attribute gives Nothing, not zero.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property PicHeight() As String
        Get
            Return Me.picHeightField
        End Get
        Set
            Me.picHeightField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property PicWidth() As String
        Get
            Return Me.picWidthField
        End Get
        Set
            Me.picWidthField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Size and ThumbSize use the same integer-as-string handling as the dimensions above.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property Size() As String
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property ThumbSize() As String
        Get
            Return Me.thumbSizeField
        End Get
        Set
            Me.thumbSizeField = value
        End Set
    End Property

     ''' <summary>
     ''' LowPic repeats the address, size, width and height pattern of the properties above for a
     ''' further image.
     ''' </summary>
     <System.Xml.Serialization.XmlAttributeAttribute(DataType := "anyURI")> _
    Public Property LowPic() As String
        Get
            Return Me.lowPicField
        End Get
        Set
            Me.lowPicField = value
        End Set
    End Property
    
     <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property LowSize() As String
        Get
            Return Me.lowSizeField
        End Get
        Set
            Me.lowSizeField = value
        End Set
    End Property
    
   <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property LowPicWidth() As String
        Get
            Return Me.lowPicWidthField
        End Get
        Set
            Me.lowPicWidthField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property LowPicHeight() As String
        Get
            Return Me.lowPicHeightField
        End Get
        Set
            Me.lowPicHeightField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pic500x500 and the three properties after it follow the same address, size, width and height
    ''' pattern.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
    Public Property Pic500x500() As String
        Get
            Return Me.pic500x500Field
        End Get
        Set
            Me.pic500x500Field = value
        End Set
    End Property
    
   <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property Pic500x500Size() As String
        Get
            Return Me.pic500x500SizeField
        End Get
        Set
            Me.pic500x500SizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property Pic500x500Width() As String
        Get
            Return Me.pic500x500WidthField
        End Get
        Set
            Me.pic500x500WidthField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property Pic500x500Height() As String
        Get
            Return Me.pic500x500HeightField
        End Get
        Set
            Me.pic500x500HeightField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With no name given, the member name becomes the attribute name, so the lowercase langid and
    ''' logo must match the incoming XML exactly, because XML names are case-sensitive.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property langid() As String
        Get
            Return Me.langidField
        End Get
        Set
            Me.langidField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property logo() As String
        Get
            Return Me.logoField
        End Get
        Set
            Me.logoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsRich is another integer-typed string; no Boolean conversion happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType := "integer")> _
    Public Property IsRich() As String
        Get
            Return Me.isRichField
        End Get
        Set
            Me.isRichField = value
        End Set
    End Property

    ''Serializes current ProductGalleryProductPicture object into an XML document
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim stream As System.IO.MemoryStream 
        Dim reader As System.IO.StreamReader 
        stream = Nothing
        reader = Nothing

        Try 
            'A MemoryStream is used here to enable stream encoding read
            stream = New System.IO.MemoryStream
            ' Writes the whole picture into the memory stream and leaves the position at the end.
            Serializer.Serialize(stream, Me)
            ' Without this rewind the reader would start at the end and return an empty string.
            stream.Seek(0, IO.SeekOrigin.Begin) 
            ' The reader decodes using the byte order mark if one is present, otherwise UTF-8.
            reader = New IO.StreamReader(stream)

            Return reader.ReadToEnd

        Finally 
            ' The reader is disposed first and closes the stream with it; the stream's own Dispose
            ' then has no effect.
            If Not (reader Is Nothing) Then reader.Dispose()
            If Not (stream Is Nothing) Then stream.Dispose()

        End Try 
    End Function

    Shared sSerializer as System.Xml.Serialization.XmlSerializer

    ''' <summary>
    ''' The first call builds the serializer for this type and stores it in sSerializer; every call
    ''' after that reuses it.
    ''' </summary>
    Private Shared ReadOnly Property Serializer as System.Xml.Serialization.XmlSerializer
        Get 
            If sSerializer is nothing Then 
	           sSerializer = new System.Xml.Serialization.XmlSerializer(getType(ProductGalleryProductPicture))
            End If
            Return sSerializer	
        End Get
    End Property

    ''Deserializes workflow markup into an ProductGalleryProductPicture object
    '''<param name="Xml">Xml document to deserialize</param>
    '''<param name="Obj">Output ProductGalleryProductPicture object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this ProductGalleryProductPicture object can be deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductGalleryProductPicture, ByRef exception As System.Exception) As Boolean 
        exception = Nothing
        obj = Nothing
        Try 
	        ' When this throws, obj keeps the Nothing set just above and the exception goes to the
	        ' caller's variable.
	        obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return false
        End Try 

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductGalleryProductPicture ) As Boolean
        Dim exception As System.Exception = Nothing
        ' The exception is discarded here, so the caller learns only that the call failed, not
        ' why.
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ProductGalleryProductPicture 
        Dim sr As System.IO.StringReader = Nothing
        Try
            ' Throws when xml is Nothing; malformed XML or an unexpected root element throws in
            ' the next line instead.
            sr = new System.IO.StringReader(xml)
            Dim o As Object = Serializer.Deserialize(System.Xml.XmlReader.Create(sr))
            ' The cast cannot fail after a successful read, because the serializer was built for
            ' this exact type.
            Return DirectCast(o, ProductGalleryProductPicture)
        Finally 
            If not (sr Is Nothing) then sr.Dispose()
        End Try 
    End Function

    ''Serializes current ProductGalleryProductPicture object into file
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean 
        exception = Nothing

        Try 
            ' Calls the overridable Sub, so an override in a derived class is the one that runs.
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
            ' The XML is produced before the file is touched, so a serialization error leaves any
            ' existing file intact.
            Dim xmlString As String = Serialize()
            xmlFile = New System.IO.FileInfo(fileName)
            ' Creates a new file or overwrites an existing one, writing UTF-8.
            streamWriter = xmlFile.CreateText
            ' The trailing line break from WriteLine ends up in the file after the XML.
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            ' Runs when writing throws; after a normal Close this extra disposal does nothing.
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

'''<summary>
''' Deserializes XML documents from file into an ProductGalleryProductPicture object.
''' </summary>
'''<param name="fileName">The full path of the XML document to deserialize.</param>
'''<param name="exception">output Exception value if failed</param>
'''<param name="obj">The ProductGalleryProductPicture object to be deserialized.</param>
'''<returns>true if can deserialize object from file; otherwise, false</returns>
Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductGalleryProductPicture, ByRef exception As System.Exception) As Boolean 
    exception = Nothing
    obj = Nothing
    Try 
        ' Any failure, from a missing file to invalid XML, becomes a False return with obj still
        ' Nothing.
        obj = LoadFromFile(fileName)
        Return True
    Catch ex As System.Exception
        exception = ex
        Return False
    End Try 

End Function

Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductGalleryProductPicture) As Boolean
    Dim exception As System.Exception = Nothing
    Return LoadFromFile(fileName, obj, exception)
End Function

Public Shared Function LoadFromFile(ByVal fileName As String) As ProductGalleryProductPicture 
    Dim fs As System.IO.FileStream = Nothing
    Dim sr As System.IO.StreamReader = Nothing
    Try 
        ' Open mode throws for a missing file; read access is enough because the file is only
        ' read.
        fs = new System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        sr = new System.IO.StreamReader(fs)
        Dim fileContents as string = sr.ReadToEnd()
        ' Closing before parsing releases the file while the slower deserialization runs.
        sr.Close()

        fs.Close()

        Return Deserialize(fileContents)
    Finally 
        ' These matter only when an exception skipped the Close calls above.
        if not (fs is nothing) then fs.Dispose()
        if not (sr is nothing) then sr.Dispose()
    End Try 

End Function
End Class

End Namespace
