Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' Each property maps to an XML attribute. There is no XmlRoot, so a standalone document must
	''' use the class name as its root element or Deserialize rejects it.
	''' </summary>
	<Serializable(), _
	 XmlType([AnonymousType]:=True), _
	 System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), _
	 DesignerCategory("code")> _
	Public Class ProductMultimediaObjectMultimediaObject

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

#Region " Class Properties "

		Private multimediaObject_IDField As String
		''' <summary>
		''' xs:integer has no size limit, so the value is held as a String and written as given
		''' rather than as a fixed-width number.
		''' </summary>
		<XmlAttribute(DataType:="integer")> _
		Public Property MultimediaObject_ID() As String
			Get
				Return Me.multimediaObject_IDField
			End Get
			Set(ByVal Value As String)
				Me.multimediaObject_IDField = value
			End Set
		End Property
		Private uRLField As String
		''' <summary>
		''' anyURI is also kept as plain text, and the serializer does not resolve or fetch the
		''' address.
		''' </summary>
		<XmlAttribute(DataType:="anyURI")> _
		Public Property URL() As String
			Get
				Return Me.uRLField
			End Get
			Set(ByVal Value As String)
				Me.uRLField = value
			End Set
		End Property
		Private descriptionField As String
		<XmlAttribute()> _
		Public Property Description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal Value As String)
				Me.descriptionField = value
			End Set
		End Property
		Private sizeField As String
		<XmlAttribute(DataType:="integer")> _
		Public Property Size() As String
			Get
				Return Me.sizeField
			End Get
			Set(ByVal Value As String)
				Me.sizeField = value
			End Set
		End Property
		''' <summary>
		''' This is kept as text, so no date parsing happens here and whatever format the feed uses
		''' passes through unchanged.
		''' </summary>
		Private dateField As String
		<XmlAttribute()> _
		Public Property [Date]() As String
			Get
				Return Me.dateField
			End Get
			Set(ByVal Value As String)
				Me.dateField = value
			End Set
		End Property
		Private langidField As String
		<XmlAttribute(DataType:="integer")> _
		Public Property langid() As String
			Get
				Return Me.langidField
			End Get
			Set(ByVal Value As String)
				Me.langidField = value
			End Set
		End Property
		Private contentTypeField As String
		<XmlAttribute()> _
		Public Property ContentType() As String
			Get
				Return Me.contentTypeField
			End Get
			Set(ByVal Value As String)
				Me.contentTypeField = value
			End Set
		End Property
		''' <summary>
		''' Being a Boolean, this attribute is always written, and it reads back as False when the
		''' feed omits it.
		''' </summary>
		Private keepAsURLField As Boolean
		<XmlAttribute()> _
		Public Property KeepAsURL() As Boolean
			Get
				Return Me.keepAsURLField
			End Get
			Set(ByVal Value As Boolean)
				Me.keepAsURLField = value
			End Set
		End Property
		Private typeField As String
		<XmlAttribute()> _
		Public Property [Type]() As String
			Get
				Return Me.typeField
			End Get
			Set(ByVal Value As String)
				Me.typeField = value
			End Set
		End Property
		Private heightField As String
		<XmlAttribute(DataType:="integer")> _
		Public Property Height() As String
			Get
				Return Me.heightField
			End Get
			Set(ByVal Value As String)
				Me.heightField = value
			End Set
		End Property
		Private widthField As String
		<XmlAttribute(DataType:="integer")> _
		Public Property Width() As String
			Get
				Return Me.widthField
			End Get
			Set(ByVal Value As String)
				Me.widthField = value
			End Set
		End Property
		Private isRichField As String
		<XmlAttribute(DataType:="integer")> _
		Public Property IsRich() As String
			Get
				Return Me.isRichField
			End Get
			Set(ByVal Value As String)
				Me.isRichField = value
			End Set
		End Property


#End Region

#Region " Serializing "

		''' <summary>
		''' Creates an XML string from the current object.
		''' </summary>
		Public Overridable Function Serialize() As String

			' this variable will hold the xml data
			Dim xmlString As String

			' this will dump the stream
			Dim xmlTextReader As StreamReader = Nothing

			' create a stream for the xml text writer
			Dim memoryStream As MemoryStream = Nothing

			' If serializing throws, the exception leaves the method and xmlString is never
			' returned.
			Try
				' create a memory stream to dump the xml data
				memoryStream = New MemoryStream()

				' serialize the data
				Serializer.Serialize(memoryStream, Me)

				' starting at the begining of the stream (it needs to be 
				' reset as upon completion of the serialization, the 
				' correct place to begin reading is back at the start)
				memoryStream.Seek(0, System.IO.SeekOrigin.Begin)

				' create a streamreader to translate the contents of the 
				' memory stream
				xmlTextReader = New StreamReader(memoryStream)

				' return the xml
				xmlString = xmlTextReader.ReadToEnd()

			Finally

				' dispose of our objects
				If (Not (xmlTextReader Is Nothing)) Then
					' Disposing the reader also disposes the memory stream, so the second Dispose
					' below has nothing left to release.
					xmlTextReader.Dispose()
				End If
				If (Not (memoryStream Is Nothing)) Then
					memoryStream.Dispose()
				End If

			End Try

			' return the serialized xml
			Return xmlString

		End Function

		''' <summary>
		''' Deserialize an xml string into the object.
		''' </summary>
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductMultimediaObjectMultimediaObject, ByRef exception As Exception) As Boolean

			' Both out values are cleared first, so a failure never leaves an earlier object or
			' error behind.
			exception = Nothing
			obj = Nothing

			Try
				obj = ProductMultimediaObjectMultimediaObject.Deserialize(xml)
				Return True
			Catch ex As Exception
				' Every exception type is caught and reported through the flag, including a
				' Nothing xml string and malformed XML.
				exception = ex
				Return False
			End Try

		End Function

		''' <summary>
		''' The exception is dropped here, so the caller learns only success or failure.
		''' </summary>
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductMultimediaObjectMultimediaObject) As Boolean

			Return ProductMultimediaObjectMultimediaObject.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As ProductMultimediaObjectMultimediaObject

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' Malformed XML or a wrong root element surfaces as InvalidOperationException from
				' the serializer. The result is computed before Finally disposes the reader.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), ProductMultimediaObjectMultimediaObject)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current ProductMultimediaObjectMultimediaObject object into a file
		''' </summary>
		''' <param name="fileName">full path of outupt xml file</param>
		''' <param name="exception">exception</param>
		''' <returns>true if can serialize and save into file; otherwise, false</returns>
		Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As Exception) As Boolean

			exception = Nothing

			Try
				SaveToFile(fileName)
				Return True
			Catch e As Exception
				exception = e
				Return False
			End Try

		End Function

		Public Overridable Sub SaveToFile(ByVal fileName As String)

			Dim streamWriter As StreamWriter = Nothing

			Try

				' The object is serialized before the file is opened, so a serialization failure
				' leaves any existing file untouched.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' CreateText overwrites an existing file and writes UTF-8. WriteLine adds a
				' trailing newline after the XML.
				streamWriter = fileInf.CreateText()
				streamWriter.WriteLine(xmlString)
				streamWriter.Close()

			Finally

				If (Not (streamWriter Is Nothing)) Then
					streamWriter.Dispose()
				End If
			End Try

		End Sub

		''' <summary>
		'''  Creates an object from an XML file
		''' </summary>
		''' <param name="fileName">full path of outupt xml file</param>
		''' <param name="obj">Object to be created</param>
		''' <param name="exception">exception</param>
		''' <returns>true if can read the file and deserialize the XML, otherwise false</returns>
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductMultimediaObjectMultimediaObject, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = ProductMultimediaObjectMultimediaObject.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductMultimediaObjectMultimediaObject) As Boolean

			Return ProductMultimediaObjectMultimediaObject.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As ProductMultimediaObjectMultimediaObject

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' FileMode.Open throws if the file does not exist, and nothing is created.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' Both are closed before parsing, so the file handle is released even if the XML
				' then fails to deserialize.
				file.Close()

				' Parsing goes through Deserialize, so the same root-name and error rules apply to
				' files.
				Return ProductMultimediaObjectMultimediaObject.Deserialize(xmlString)
			Finally
				If (Not (file Is Nothing)) Then
					file.Dispose()
				End If
				If (Not (sr Is Nothing)) Then
					sr.Dispose()
				End If
			End Try

		End Function

#End Region

#Region " Internal "

		Private Shared ReadOnly Property Serializer() As System.Xml.Serialization.XmlSerializer
			Get
				' The serializer is built on first use and then shared by every instance, since
				' constructing an XmlSerializer is costly.
				If (sSerializer Is Nothing) Then
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(ProductMultimediaObjectMultimediaObject))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
