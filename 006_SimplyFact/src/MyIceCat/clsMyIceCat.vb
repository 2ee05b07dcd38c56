Imports System.IO
Imports System.Xml

Namespace MyIceCat
#Region "Schema Elements"


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class MeasuresList

    ''' <summary>
    ''' Serializes as a MeasuresList root element with no namespace. Each item becomes a Measure
    ''' child element directly under the root, with no wrapper element. For example, two items give
    ''' two Measure children, and zero items give an empty root element.
    ''' </summary>
    Private measureField As List(Of Measure)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' The list is created here so that a new object never starts with Nothing in Measure. The
        ' serializer calls this constructor when reading and adds the Measure elements it finds to
        ' this list. XML with no Measure elements therefore gives an empty list.
        Me.measureField = New List(Of Measure)()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Measure", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Measure() As List(Of Measure)
        Get
            Return Me.measureField
        End Get
        Set(ByVal value As List(Of Measure))
            ' Nothing is accepted. Serialize then writes no Measure elements, and reading that XML
            ' back gives an empty list rather than Nothing.
            Me.measureField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Writing leaves the stream position at the end, so without rewinding to the start
            ' ReadToEnd would return an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            ' StreamReader decodes as UTF-8 unless a byte order mark says otherwise, which matches
            ' the UTF-8 the serializer writes to a stream.
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                ' Disposing the reader also closes the memory stream. The stream's own Dispose
                ' below then has no further effect, but still releases the stream if the reader
                ' was never created.
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an MeasuresList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output MeasuresList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CMeasuresList is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As MeasuresList, ByRef exception As Exception) As Boolean

        ' Both outputs are cleared first. On failure, obj is therefore Nothing and exception holds
        ' the cause, whatever the caller passed in.
        exception = Nothing
        obj = Nothing

        Try

            obj = Deserialize(xml)
            Return True

        Catch ex As Exception

            ' The error is returned instead of thrown, so callers must check the False result.
            exception = ex
            Return False

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an MeasuresList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output MeasuresList object</param>
    '''<returns>true if this MeasuresList object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As MeasuresList) As Boolean
        Dim exception As Exception = Nothing
        ' The cause of any failure is discarded here; only the False result reaches the caller.
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As MeasuresList

        Dim xmlStrReader As StringReader = Nothing

        Try

            ' If xml is Nothing, the StringReader constructor throws ArgumentNullException. An
            ' empty or malformed string fails inside Deserialize instead.
            xmlStrReader = New StringReader(xml)
            ' The root element must be MeasuresList with no namespace. XML whose root is, for
            ' example, Signs throws InvalidOperationException rather than returning an object.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), MeasuresList)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current MeasuresList object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean

        exception = Nothing

        Try

            ' This calls the one-argument SaveToFile, so an override of that method in a subclass
            ' is what runs here.
            SaveToFile(fileName)
            Return True

        Catch ex As Exception

            exception = ex
            Return False

        End Try

    End Function

    Public Overridable Sub SaveToFile(ByVal fileName As String)

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' Serialize runs before the file is opened, so if it throws, an existing file at
            ' fileName is left as it was.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            ' CreateText creates the file, or truncates an existing one, and writes UTF-8. A
            ' missing folder makes it throw rather than create the folder.
            streamWriter = xmlFile.CreateText()
            ' WriteLine adds a line break after the root element. Reading the file back still
            ' works because XML allows whitespace after the root.
            streamWriter.WriteLine(xmlString)
            ' Close flushes the text to disk. The Dispose in Finally then does nothing on the
            ' normal path and only releases the file if writing threw.
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an MeasuresList object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output MeasuresList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this MeasuresList object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As MeasuresList, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As MeasuresList) As Boolean

        ' The cause of any failure is discarded here; only the False result reaches the caller.
        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As MeasuresList

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            ' FileMode.Open throws if the file does not exist, and FileAccess.Read opens it
            ' read-only.
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Both streams are closed before parsing, so the file is not held open while the XML
            ' is turned into objects.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            ' This only matters if reading threw. On the normal path both streams are already
            ' closed, and disposing them again does nothing.
            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Building an XmlSerializer is costly, so one is made on first use and shared by every
            ' later call for this type.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(MeasuresList))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class Signs

    ''' <summary>
    ''' Serializes as a Signs root element holding one Sign child per item, with no wrapper element.
    ''' </summary>
    Private signField As List(Of Sign)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in Sign; reading XML with no Sign
        ' elements gives an empty list.
        Me.signField = New List(Of Sign)()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Sign", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Sign() As List(Of Sign)
        Get
            Return Me.signField
        End Get
        Set(ByVal value As List(Of Sign))
            Me.signField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an Signs object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Signs object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CSigns is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Signs, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an Signs object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Signs object</param>
    '''<returns>true if this Signs object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Signs) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As Signs

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be Signs with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), Signs)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current Signs object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an Signs object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output Signs object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this Signs object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Signs, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Signs) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As Signs

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Signs))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class Names

    ''' <summary>
    ''' Serializes as a Names root element holding one Name child per item, with no wrapper element.
    ''' </summary>
    Private nameField As List(Of Name)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in Name; reading XML with no Name
        ' elements gives an empty list.
        Me.nameField = New List(Of Name)()
    End Sub


    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Name() As List(Of Name)
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As List(Of Name))
            Me.nameField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an Names object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Names object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CNames is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Names, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an Names object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Names object</param>
    '''<returns>true if this Names object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Names) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As Names

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be Names with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), Names)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current Names object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an Names object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output Names object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this Names object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Names, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Names) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As Names

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Names))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class Descriptions

    ''' <summary>
    ''' Serializes as a Descriptions root element holding one Description child per item, with no
    ''' wrapper element.
    ''' </summary>
    Private descriptionField As List(Of Description)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in Description; reading XML with no
        ' Description elements gives an empty list.
        Me.descriptionField = New List(Of Description)()
    End Sub


    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Description", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Description() As List(Of Description)
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As List(Of Description))
            Me.descriptionField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an Descriptions object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Descriptions object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CDescriptions is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Descriptions, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an Descriptions object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output Descriptions object</param>
    '''<returns>true if this Descriptions object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Descriptions) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As Descriptions

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be Descriptions with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), Descriptions)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current Descriptions object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an Descriptions object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output Descriptions object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this Descriptions object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Descriptions, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Descriptions) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As Descriptions

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Descriptions))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class FeaturesList

    ''' <summary>
    ''' Serializes as a FeaturesList root element holding one Feature child per item, with no
    ''' wrapper element.
    ''' </summary>
    Private featureField As List(Of Feature)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in Feature; reading XML with no Feature
        ' elements gives an empty list.
        Me.featureField = New List(Of Feature)()
    End Sub


    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Feature", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Feature() As List(Of Feature)
        Get
            Return Me.featureField
        End Get
        Set(ByVal value As List(Of Feature))
            Me.featureField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an FeaturesList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output FeaturesList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CFeaturesList is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeaturesList, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an FeaturesList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output FeaturesList object</param>
    '''<returns>true if this FeaturesList object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeaturesList) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As FeaturesList

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be FeaturesList with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), FeaturesList)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current FeaturesList object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an FeaturesList object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output FeaturesList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this FeaturesList object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeaturesList, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeaturesList) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As FeaturesList

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeaturesList))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class CategoriesList

    ''' <summary>
    ''' Serializes as a CategoriesList root element holding one Category child per item, with no
    ''' wrapper element.
    ''' </summary>
    Private categoryField As List(Of Category)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in Category; reading XML with no
        ' Category elements gives an empty list.
        Me.categoryField = New List(Of Category)()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Category", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property Category() As List(Of Category)
        Get
            Return Me.categoryField
        End Get
        Set(ByVal value As List(Of Category))
            Me.categoryField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an CategoriesList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output CategoriesList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this categoryList is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoriesList, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an CategoriesList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output CategoriesList object</param>
    '''<returns>true if this CategoriesList object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As CategoriesList) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As CategoriesList

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be CategoriesList with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), CategoriesList)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current CategoriesList object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an CategoriesList object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output CategoriesList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CategoriesList object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoriesList, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As CategoriesList) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As CategoriesList

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(CategoriesList))
            End If

            Return sSerializer

        End Get
    End Property

#End Region
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905")> _
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=True)> _
Public Class FeatureGroupsList

    ''' <summary>
    ''' Serializes as a FeatureGroupsList root element holding one FeatureGroup child per item, with
    ''' no wrapper element.
    ''' </summary>
    Private featureGroupField As List(Of FeatureGroup)

    'Constructor
    Public Sub New()
        MyBase.New()
        ' Created here so a new object never holds Nothing in FeatureGroup; reading XML with no
        ' FeatureGroup elements gives an empty list.
        Me.featureGroupField = New List(Of FeatureGroup)()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FeatureGroup", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property FeatureGroup() As List(Of FeatureGroup)
        Get
            Return Me.featureGroupField
        End Get
        Set(ByVal value As List(Of FeatureGroup))
            Me.featureGroupField = value
        End Set
    End Property


    '''<summary>
    '''Serializes current class object into an XML document
    '''</summary>
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim xmlStm As MemoryStream = Nothing
        Dim xmlStmReader As StreamReader = Nothing
        Try


            '''Serialization process
            xmlStm = New MemoryStream()
            Serializer.Serialize(xmlStm, Me)
            ' Rewind after writing; otherwise ReadToEnd returns an empty string.
            xmlStm.Seek(0, SeekOrigin.Begin)

            '''Return value
            xmlStmReader = New StreamReader(xmlStm)
            Return xmlStmReader.ReadToEnd()

        Finally

            If (Not (xmlStmReader) Is Nothing) Then
                xmlStmReader.Dispose()
            End If
            If (Not (xmlStm) Is Nothing) Then
                xmlStm.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Deserializes workflow markup into an FeatureGroupsList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output FeatureGroupsList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this CFeatureGroupsList is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureGroupsList, ByRef exception As Exception) As Boolean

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
    '''Deserializes workflow markup into an FeatureGroupsList object
    '''</summary>
    '''<param name="xml">string workflow markup to deserialize</param>
    '''<param name="obj">Output FeatureGroupsList object</param>
    '''<returns>true if this FeatureGroupsList object is successfully deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As FeatureGroupsList) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As FeatureGroupsList

        Dim xmlStrReader As StringReader = Nothing

        Try

            xmlStrReader = New StringReader(xml)
            ' The root element must be FeatureGroupsList with no namespace; any other root throws
            ' InvalidOperationException.
            Return CType(Serializer.Deserialize(XmlReader.Create(xmlStrReader)), FeatureGroupsList)

        Finally

            If (Not (xmlStrReader) Is Nothing) Then
                xmlStrReader.Dispose()
            End If

        End Try

    End Function

    '''<summary>
    '''Serializes current FeatureGroupsList object into file
    '''</summary>
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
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

        Dim streamWriter As StreamWriter = Nothing

        Try

            ' The XML is built before the file is opened, so a serialization failure leaves any
            ' existing file unchanged.
            Dim xmlString As String = Serialize()
            Dim xmlFile As FileInfo = New FileInfo(fileName)

            streamWriter = xmlFile.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()

        Finally

            If (Not (streamWriter) Is Nothing) Then
                streamWriter.Dispose()
            End If

        End Try

    End Sub

    '''<summary>
    '''Deserializes xml markup from file into an FeatureGroupsList object
    '''</summary>
    '''<param name="fileName">string xml file to load and deserialize</param>
    '''<param name="obj">Output FeatureGroupsList object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this FeatureGroupsList object is successfully deserialized</returns>
    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureGroupsList, ByRef exception As Exception) As Boolean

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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As FeatureGroupsList) As Boolean

        Dim exception As Exception = Nothing

        Return LoadFromFile(fileName, obj, exception)

    End Function


    Public Shared Function LoadFromFile(ByVal fileName As String) As FeatureGroupsList

        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing

        Try

            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            ' Streams are closed before parsing, so the file is not held open during
            ' deserialization.
            sr.Close()
            file.Close()

            Return Deserialize(xmlString)

        Finally

            If (Not (file) Is Nothing) Then
                file.Dispose()
            End If

            If (Not (sr) Is Nothing) Then
                sr.Dispose()
            End If

        End Try

    End Function

#Region "XmlSerializer"

    Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
        Get

            ' Made on first use and reused, since building an XmlSerializer is costly.
            If (sSerializer Is Nothing) Then
                sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(FeatureGroupsList))
            End If

            Return sSerializer

        End Get
    End Property

#End Region


End Class

#End Region


End Namespace
