' Six XML-serializable classes each hold one list of child elements and can convert themselves to
' and from an XML string or a file. Every class follows the same path. Serialize runs a per-class
' XmlSerializer, built on first use, into memory and returns the text. SaveToFile writes that text
' to disk, and LoadFromFile reads a whole file into a string and passes it to Deserialize, which
' parses it into a new instance. The Boolean overloads wrap the throwing versions, reset their
' ByRef outputs first and turn any exception into False. The cached serializer in each class is
' the only state shared between calls.
Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Collections.Generic

Namespace MyIceCat
#Region "FeatureValuesList"
    '''<summary>
    '''A class representing the FeatureValuesList element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class FeatureValuesList
        
        ''' <summary>
        ''' Backing list for the repeated FeatureLogoValue child elements. The constructor fills it
        ''' with an empty list, so a newly built or deserialized object never starts out with
        ''' Nothing here.
        ''' </summary>
        Private featureLogoValueField As System.Collections.Generic.List(Of FeatureLogoValue)
                
        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to create the instance it
        ''' fills while deserializing.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.featureLogoValueField = New System.Collections.Generic.List(Of FeatureLogoValue)()
        End Sub
        
        ''' <summary>
        ''' XmlElement is used on a list rather than XmlArray, so each item becomes a direct
        ''' FeatureLogoValue child of the root with no wrapping element. Three items give three
        ''' sibling elements, and zero items give an empty root. Unqualified form keeps the children
        ''' out of any namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("FeatureLogoValue", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property FeatureLogoValue() As System.Collections.Generic.List(Of FeatureLogoValue)
            Get
                Return Me.featureLogoValueField
            End Get
            Set
                ' The setter accepts any list, including Nothing, and replaces the one built by
                ' the constructor. Code still holding the old list is no longer connected to this
                ' object.
                Me.featureLogoValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Builds the XmlSerializer for this type on first access and caches it in sSerializer. The
        ''' costly type analysis therefore runs once per class, and later Serialize and Deserialize
        ''' calls reuse the result.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (FeatureValuesList.sSerializer Is Nothing) Then
                    FeatureValuesList.sSerializer = New XmlSerializer(GetType(FeatureValuesList))
                End If
                Return FeatureValuesList.sSerializer
            End Get
        End Property
        
        ''' <summary>
        ''' Shared by every instance of the class; it stays Nothing until Serializer is first read.
        ''' </summary>
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Returns the whole document as a string. XmlRoot sets no element name, so the root
        ''' element is named after the class (FeatureValuesList) and has no namespace. SaveToFile
        ''' calls this through Me, so an override also changes what is saved.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' The serializer leaves the stream positioned at its end. Without rewinding to 0,
                ' ReadToEnd would return an empty string.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                ' Disposing the reader also closes memoryStream, so the second Dispose only
                ' repeats it; a MemoryStream accepts repeated Dispose calls. The Nothing checks
                ' cover a failure before either object was created.
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Non-throwing form. obj and exception are cleared first, so after a False return obj is
        ''' Nothing and exception holds the cause. Examples are ArgumentNullException when xml is
        ''' Nothing, or InvalidOperationException when the text is not a matching document. After
        ''' True, exception stays Nothing.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValuesList, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' Same as the three-argument overload, but the cause of a failure is discarded and only
        ''' the Boolean remains.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureValuesList) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' Throwing form that the other overloads rely on. The root element must be
        ''' FeatureValuesList in no namespace, otherwise the serializer raises
        ''' InvalidOperationException. CType then narrows the Object result to this class.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As FeatureValuesList
            Dim stringReader As StringReader = Nothing
            Try
                ' The string is wrapped in a StringReader so that XmlReader.Create can parse it as
                ' a character stream.
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),FeatureValuesList)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Reports failure as False plus the exception instead of throwing. The call below goes
        ''' through the Overridable one-argument SaveToFile, so a derived class that overrides that
        ''' method also changes this wrapper.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' Serialize runs before the file is touched, so a serialization error leaves any existing
        ''' file unchanged. CreateText then creates the file, or overwrites an existing one from the
        ''' start, as UTF-8 text. The folder must already exist, otherwise
        ''' DirectoryNotFoundException is raised.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                ' WriteLine adds a line break after the document. LoadFromFile accepts it because
                ' XML allows whitespace after the root element.
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                ' The explicit Close flushes the text on the normal path. This Dispose still
                ' releases the file when WriteLine throws, and after Close it does nothing
                ' further.
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' File version of the Deserialize wrapper. A missing file (FileNotFoundException), an
        ''' access error and malformed content all end as False with obj set to Nothing.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValuesList, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Drops the exception detail and returns only success or failure.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureValuesList) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' FileMode.Open requires the file to exist, and FileAccess.Read opens it read-only. The
        ''' whole file is read into memory and both streams are closed before parsing, so the file
        ''' is not held open while Deserialize runs.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As FeatureValuesList
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return FeatureValuesList.Deserialize(xmlString)
                
            Finally
                ' After the explicit Close calls these Dispose calls only repeat them. They matter
                ' when the StreamReader constructor or ReadToEnd throws, and the Nothing checks
                ' skip objects that were never created.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class

#End Region
#Region "FeatureLogoCategoriesList"
    '''<summary>
    '''A class representing the FeatureLogoCategoriesList element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class FeatureLogoCategoriesList
        
        ''' <summary>
        ''' Holds the FeatureLogoCategory children in document order. It starts as an empty list
        ''' from the constructor, so code may call Add on it without checking for Nothing.
        ''' </summary>
        Private featureLogoCategoryField As System.Collections.Generic.List(Of FeatureLogoCategory)
                
        Public Sub New()
            MyBase.New
            Me.featureLogoCategoryField = New System.Collections.Generic.List(Of FeatureLogoCategory)()
        End Sub
        
        ''' <summary>
        ''' Example: a list with two categories serializes as a FeatureLogoCategoriesList root
        ''' holding two sibling FeatureLogoCategory elements, and reading that text back gives a
        ''' list of two items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("FeatureLogoCategory", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property FeatureLogoCategory() As System.Collections.Generic.List(Of FeatureLogoCategory)
            Get
                Return Me.featureLogoCategoryField
            End Get
            Set
                Me.featureLogoCategoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cache kept apart from the other classes' caches, because each serializer is built for
        ''' exactly one root type.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (FeatureLogoCategoriesList.sSerializer Is Nothing) Then
                    FeatureLogoCategoriesList.sSerializer = New XmlSerializer(GetType(FeatureLogoCategoriesList))
                End If
                Return FeatureLogoCategoriesList.sSerializer
            End Get
        End Property
        
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Each call creates its own stream and reader, so nothing is kept between calls except the
        ''' cached serializer.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' The write position sits at the end after serializing, so the stream must be
                ' rewound before reading.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                ' The reader is released first. The reader has already closed the stream, so the
                ' stream's Dispose has no further effect.
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Never throws for bad input. On failure obj is reset to Nothing and exception carries the
        ''' error; on success exception is Nothing.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureLogoCategoriesList, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' Convenience overload for callers that only need to know whether parsing worked.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureLogoCategoriesList) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' Any root other than FeatureLogoCategoriesList, such as a FeatureValuesList document, is
        ''' rejected with InvalidOperationException rather than producing a partly filled object.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As FeatureLogoCategoriesList
            Dim stringReader As StringReader = Nothing
            Try
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),FeatureLogoCategoriesList)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Turns I/O or serialization errors into a False result. exception is cleared first, so a
        ''' True result always comes with Nothing.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' Builds the full XML string first, then writes it in one call. An existing file of the
        ''' same name is replaced, not appended to.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' For a missing or unreadable file, returns False with obj Nothing and the cause in
        ''' exception.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureLogoCategoriesList, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Discards the cause of a failure.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureLogoCategoriesList) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' Reads the entire file as text before handing it to Deserialize. StreamReader detects a
        ''' byte order mark and otherwise assumes UTF-8, which matches what SaveToFile writes.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As FeatureLogoCategoriesList
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return FeatureLogoCategoriesList.Deserialize(xmlString)
                
            Finally
                ' Cleanup for the exception path; on success both streams were already closed
                ' above.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class

#End Region

#Region "ProductGallery"
    '''<summary>
    '''A class representing the ProductGallery element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class ProductGallery
        
        ''' <summary>
        ''' ProductGalleryProductPicture items, one for each ProductPicture element under the root.
        ''' </summary>
        Private productPictureField As System.Collections.Generic.List(Of ProductGalleryProductPicture)
                
        Public Sub New()
            MyBase.New
            Me.productPictureField = New System.Collections.Generic.List(Of ProductGalleryProductPicture)()
        End Sub
        
        ''' <summary>
        ''' Items are written in list order as repeated ProductPicture elements. With an empty list,
        ''' the output is a bare ProductGallery root element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ProductPicture", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ProductPicture() As System.Collections.Generic.List(Of ProductGalleryProductPicture)
            Get
                Return Me.productPictureField
            End Get
            Set
                Me.productPictureField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The first read constructs the serializer for ProductGallery, and every later read
        ''' returns that same cached object.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (ProductGallery.sSerializer Is Nothing) Then
                    ProductGallery.sSerializer = New XmlSerializer(GetType(ProductGallery))
                End If
                Return ProductGallery.sSerializer
            End Get
        End Property
        
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Text form of the gallery, which SaveToFile uses directly.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' Serialize leaves the position after the last byte written, so it is reset before
                ' reading.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Clears both outputs, then calls the throwing overload; any exception from parsing
        ''' becomes a False return.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductGallery, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' Passes a local exception variable whose value is then ignored.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductGallery) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' Parses from a string through an XmlReader layered over a StringReader. The cast to
        ''' ProductGallery matches the type the serializer was built for.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As ProductGallery
            Dim stringReader As StringReader = Nothing
            Try
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),ProductGallery)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Wraps the one-argument SaveToFile and converts its errors into a Boolean.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' Example: saving a two-picture gallery into a folder that does not exist builds the XML,
        ''' then fails in CreateText with DirectoryNotFoundException. In an existing folder, the
        ''' file holds the document followed by one line break.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' Same contract as the Deserialize wrapper, but for a path; obj stays Nothing whenever the
        ''' result is False.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductGallery, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Returns only the success flag.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductGallery) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' For a missing path, FileMode.Open throws FileNotFoundException instead of creating an
        ''' empty file.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As ProductGallery
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return ProductGallery.Deserialize(xmlString)
                
            Finally
                ' Releases the file and the reader if reading failed partway through.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class
#End Region

#Region "ProductMultimediaObject"
    '''<summary>
    '''A class representing the ProductMultimediaObject element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class ProductMultimediaObject
        
        ''' <summary>
        ''' ProductMultimediaObjectMultimediaObject entries, each serialized as a MultimediaObject
        ''' element.
        ''' </summary>
        Private multimediaObjectField As System.Collections.Generic.List(Of ProductMultimediaObjectMultimediaObject)
                
        Public Sub New()
            MyBase.New
            Me.multimediaObjectField = New System.Collections.Generic.List(Of ProductMultimediaObjectMultimediaObject)()
        End Sub
        
        ''' <summary>
        ''' The element name MultimediaObject differs from the item type name, so the name given in
        ''' this attribute is what appears in the XML. Order 0 places this sequence first, and it is
        ''' the only child sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("MultimediaObject", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property MultimediaObject() As System.Collections.Generic.List(Of ProductMultimediaObjectMultimediaObject)
            Get
                Return Me.multimediaObjectField
            End Get
            Set
                Me.multimediaObjectField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Built once and kept in sSerializer for all later calls on this class.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (ProductMultimediaObject.sSerializer Is Nothing) Then
                    ProductMultimediaObject.sSerializer = New XmlSerializer(GetType(ProductMultimediaObject))
                End If
                Return ProductMultimediaObject.sSerializer
            End Get
        End Property
        
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Goes through a MemoryStream and returns the decoded text; no file is involved.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' Without rewinding, the read would start past the data.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Both outputs are reset before the attempt, so values left from an earlier call never
        ''' survive a failure.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductMultimediaObject, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' The failure cause is dropped.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductMultimediaObject) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' An empty string fails inside the serializer with InvalidOperationException, since there
        ''' is no root element. Callers of this overload receive that error directly.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As ProductMultimediaObject
            Dim stringReader As StringReader = Nothing
            Try
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),ProductMultimediaObject)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Catches everything from the save path, including serialization errors raised before the
        ''' file is opened.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' Serialize is called through Me, so a derived class that overrides it changes what lands
        ''' in the file.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' File counterpart of the Deserialize wrapper.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductMultimediaObject, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Boolean-only form.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductMultimediaObject) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' Reads the file, closes it, then deserializes, so parse errors surface after the file
        ''' handle has already been released.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As ProductMultimediaObject
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return ProductMultimediaObject.Deserialize(xmlString)
                
            Finally
                ' The Nothing checks cover the case where the FileStream constructor itself
                ' failed.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class
#End Region

#Region "ProductsStatistic"
    '''<summary>
    '''A class representing the ProductsStatistic element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class ProductsStatistic
        
        ''' <summary>
        ''' List of Product entries, written as repeated Product elements.
        ''' </summary>
        Private productField As System.Collections.Generic.List(Of Product)
                
        Public Sub New()
            MyBase.New
            Me.productField = New System.Collections.Generic.List(Of Product)()
        End Sub
        
        ''' <summary>
        ''' The property has the same name as its item type Product. The attribute sets the XML
        ''' element name explicitly to Product.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Product", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property Product() As System.Collections.Generic.List(Of Product)
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the serializer for ProductsStatistic on first use and caches it.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (ProductsStatistic.sSerializer Is Nothing) Then
                    ProductsStatistic.sSerializer = New XmlSerializer(GetType(ProductsStatistic))
                End If
                Return ProductsStatistic.sSerializer
            End Get
        End Property
        
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Example: a ProductsStatistic with three Product items yields a ProductsStatistic root
        ''' with three Product children in list order.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' Returns to the start of the buffer before reading.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Returns True only when the throwing Deserialize completes, and obj then holds the new
        ''' instance.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsStatistic, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' Ignores the exception detail.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductsStatistic) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' The document root must be ProductsStatistic in no namespace. The returned object is new
        ''' and not linked to any existing instance.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As ProductsStatistic
            Dim stringReader As StringReader = Nothing
            Try
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),ProductsStatistic)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Converts any exception from saving into a False return, with the cause in exception.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' Each call overwrites the target path with the current list contents.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' Leaves obj as Nothing when the file is missing or its content does not parse.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsStatistic, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Overload that reports only success.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductsStatistic) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' Loading reads the whole file into one string, so memory use grows with file size.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As ProductsStatistic
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return ProductsStatistic.Deserialize(xmlString)
                
            Finally
                ' Handles cleanup when reading failed before the explicit Close calls ran.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class
#End Region

#Region "DescribeProductsResponse"
    '''<summary>
    '''A class representing the DescribeProductsResponse element.
    '''</summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")>  _
    Public Class DescribeProductsResponse
        
        ''' <summary>
        ''' Collects DescribeProductsResponseDescribeProductResponse items, one for each
        ''' DescribeProductResponse element.
        ''' </summary>
        Private describeProductResponseField As System.Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)
                
        Public Sub New()
            MyBase.New
            Me.describeProductResponseField = New System.Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)()
        End Sub
        
        ''' <summary>
        ''' Each item maps to a DescribeProductResponse child placed directly under the
        ''' DescribeProductsResponse root.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DescribeProductResponse", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property DescribeProductResponse() As System.Collections.Generic.List(Of DescribeProductsResponseDescribeProductResponse)
            Get
                Return Me.describeProductResponseField
            End Get
            Set
                Me.describeProductResponseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serializer cache specific to DescribeProductsResponse.
        ''' </summary>
        Private Shared ReadOnly Property Serializer As XmlSerializer
            Get
                If (DescribeProductsResponse.sSerializer Is Nothing) Then
                    DescribeProductsResponse.sSerializer = New XmlSerializer(GetType(DescribeProductsResponse))
                End If
                Return DescribeProductsResponse.sSerializer
            End Get
        End Property
        
        Private Shared sSerializer As XmlSerializer
        
        ''' <summary>
        ''' Rendered as one string, which SaveToFile writes out unchanged apart from a trailing line
        ''' break.
        ''' </summary>
        Public Overridable Function Serialize() As String
            Dim xmlReader As StreamReader = Nothing
            Dim memoryStream As MemoryStream = Nothing
            Try
                memoryStream = New MemoryStream()
                Serializer.Serialize(memoryStream, Me)
                ' Without this seek, ReadToEnd would find nothing left to read.
                memoryStream.Seek(0, SeekOrigin.Begin)
                xmlReader = New StreamReader(memoryStream)
                Return xmlReader.ReadToEnd()
                
            Finally
                If (Not (xmlReader) Is Nothing) Then
                    xmlReader.Dispose
                End If
                If (Not (memoryStream) Is Nothing) Then
                    memoryStream.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' On True, obj is the parsed response and exception is Nothing. On False, obj is Nothing
        ''' and exception holds the error.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As DescribeProductsResponse, ByRef exception As System.Exception) As Boolean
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
        
        ''' <summary>
        ''' Drops the error detail.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String, ByRef obj As DescribeProductsResponse) As Boolean
            Dim exception As System.Exception = Nothing
            Return Deserialize(xml, obj, exception)
        End Function
        
        ''' <summary>
        ''' Parses a response string; a document with a different root fails with
        ''' InvalidOperationException.
        ''' </summary>
        Public Overloads Shared Function Deserialize(ByVal xml As String) As DescribeProductsResponse
            Dim stringReader As StringReader = Nothing
            Try
                stringReader = New StringReader(xml)
                Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)),DescribeProductsResponse)
                
            Finally
                If (Not (stringReader) Is Nothing) Then
                    stringReader.Dispose
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Save wrapper that reports errors through exception instead of throwing.
        ''' </summary>
        Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean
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
        ''' The XML is built before the file is created, so the file is created or truncated only
        ''' after serialization has succeeded.
        ''' </summary>
        Public Overridable Sub SaveToFile(ByVal fileName As String)
            Dim streamWriter As StreamWriter = Nothing
            Try
                Dim xmlString As String = Serialize()
                Dim info As New FileInfo(fileName)
                streamWriter = info.CreateText
                streamWriter.WriteLine(xmlString)
                streamWriter.Close
                
            Finally
                If (Not (streamWriter) Is Nothing) Then
                    streamWriter.Dispose
                End If
            End Try
        End Sub
        
        ''' <summary>
        ''' Load wrapper for a path, using the same reset-then-try contract as the Deserialize
        ''' wrapper.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As DescribeProductsResponse, ByRef exception As System.Exception) As Boolean
            exception = Nothing
            obj = Nothing
            Try
                obj = LoadFromFile(fileName)
                Return True
                
            Catch e As Exception
                exception = e
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' Boolean-only overload.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As DescribeProductsResponse) As Boolean
            Dim exception As System.Exception = Nothing
            Return LoadFromFile(fileName, obj, exception)
        End Function
        
        ''' <summary>
        ''' Opens an existing file read-only. Its full text goes to Deserialize after both streams
        ''' are closed.
        ''' </summary>
        Public Overloads Shared Function LoadFromFile(ByVal fileName As String) As DescribeProductsResponse
            Dim file As FileStream = Nothing
            Dim sr As StreamReader = Nothing
            Try
                file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(file)
                Dim xmlString As String = sr.ReadToEnd()
                sr.Close()
                file.Close()
                Return DescribeProductsResponse.Deserialize(xmlString)
                
            Finally
                ' Disposes only the objects that were actually created, on both the success and
                ' failure paths.
                If (Not (file) Is Nothing) Then
                    file.Dispose
                End If
                If (Not (sr) Is Nothing) Then
                    sr.Dispose
                End If
            End Try
        End Function
    End Class
#End Region

End Namespace
