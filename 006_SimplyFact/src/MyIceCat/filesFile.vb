Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' There is no XmlRoot, so a standalone document must have "filesFile" as its root. Inside a
	''' files document, the same attributes sit on each "file" element.
	''' </summary>
	<Serializable(), XmlType([AnonymousType]:=True), DesignerCategory("code"), System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905")> Public Class filesFile

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

#Region " Class Properties "

		Private pathField As String
		''' <summary>
		''' The path is kept as text, so relative and absolute forms pass through unchanged.
		''' </summary>
		<XmlAttribute(DataType:="anyURI")> _
		Public Property path() As String
			Get
				Return Me.pathField
			End Get
			Set(ByVal Value As String)
				Me.pathField = value
			End Set
		End Property
		Private product_idField As String
		''' <summary>
		''' xs:integer is unbounded, so the value is stored as a String and written exactly as held.
		''' </summary>
		<XmlAttribute(DataType:="integer")> _
		Public Property Product_id() As String
			Get
				Return Me.product_idField
			End Get
			Set(ByVal Value As String)
				Me.product_idField = value
			End Set
		End Property
		Private updatedField As String
		''' <summary>
		''' Updated is kept as unparsed text, so its format is whatever the feed supplies.
		''' </summary>
		<XmlAttribute()> _
		Public Property Updated() As String
			Get
				Return Me.updatedField
			End Get
			Set(ByVal Value As String)
				Me.updatedField = value
			End Set
		End Property
		Private qualityField As String
		<XmlAttribute()> _
		Public Property Quality() As String
			Get
				Return Me.qualityField
			End Get
			Set(ByVal Value As String)
				Me.qualityField = value
			End Set
		End Property
		Private supplier_idField As String
		''' <summary>
		''' This is an integer attribute held as a String, for the same reason as Product_id.
		''' </summary>
		<XmlAttribute(DataType:="integer")> _
		Public Property Supplier_id() As String
			Get
				Return Me.supplier_idField
			End Get
			Set(ByVal Value As String)
				Me.supplier_idField = value
			End Set
		End Property
		Private prod_IDField As String
		''' <summary>
		''' Prod_ID has no integer DataType, so unlike Product_id it may hold any text.
		''' </summary>
		<XmlAttribute()> _
		Public Property Prod_ID() As String
			Get
				Return Me.prod_IDField
			End Get
			Set(ByVal Value As String)
				Me.prod_IDField = value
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
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As filesFile, ByRef exception As Exception) As Boolean

			' Both out values are cleared first, so failure never leaves an earlier result behind.
			exception = Nothing
			obj = Nothing

			Try
				obj = filesFile.Deserialize(xml)
				Return True
			Catch ex As Exception
				' Any exception, including one from a Nothing xml string, is reported through the
				' flag instead of thrown.
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As filesFile) As Boolean

			' The exception is discarded, so the caller sees only True or False.
			Return filesFile.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As filesFile

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' The document root must be "filesFile". Malformed XML raises
				' InvalidOperationException.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), filesFile)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current filesFile object into a file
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

				' The object is serialized before the file is touched, so a failure leaves an
				' existing file as it was.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' CreateText replaces any existing file and writes UTF-8. WriteLine appends a
				' newline.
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
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As filesFile, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = filesFile.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As filesFile) As Boolean

			Return filesFile.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As filesFile

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' FileMode.Open throws if the file is missing, and no file is created.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' The file is closed before parsing, so the handle is freed even when the XML is
				' bad.
				file.Close()

				Return filesFile.Deserialize(xmlString)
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
				If (sSerializer Is Nothing) Then
					' The serializer is built on first use and shared by all instances.
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(filesFile))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
