Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' The root element is "files" in no namespace, and each list entry becomes a child "file"
	''' element.
	''' </summary>
	<Serializable(), XmlRoot([Namespace]:="", IsNullable:=False), XmlType([AnonymousType]:=True), DesignerCategory("code"), System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905")> Public Class files

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

		Public Sub New()
			MyBase.New()
			' The list starts empty, so a new object, or a deserialized one with no file elements,
			' has a usable list rather than Nothing unless the setter assigns Nothing.
			Me.fileField = New List(Of filesFile)()
		End Sub

#Region " Class Properties "

		Private fileField As List(Of filesFile)
		''' <summary>
		''' XmlElement on a list writes one "file" element per entry directly under the root, with
		''' no wrapper element.
		''' </summary>
		<XmlElement("file", Form:=XmlSchemaForm.Unqualified, Order:=0)> _
		Public Property file() As List(Of filesFile)
			Get
				Return Me.fileField
			End Get
			Set(ByVal Value As List(Of filesFile))
				Me.fileField = value
			End Set
		End Property
		Private generatedField As String
		''' <summary>
		''' xs:integer is unbounded, so the value is kept as a String and no numeric range applies
		''' here.
		''' </summary>
		<XmlAttribute(DataType:="integer")> _
		Public Property Generated() As String
			Get
				Return Me.generatedField
			End Get
			Set(ByVal Value As String)
				Me.generatedField = value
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

			' If serializing throws, the exception propagates and no partial string is returned.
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
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As files, ByRef exception As Exception) As Boolean

			' Both out values are reset first, so a failed call never hands back a stale object or
			' error.
			exception = Nothing
			obj = Nothing

			Try
				obj = files.Deserialize(xml)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As files) As Boolean

			' Passing Nothing discards the exception, leaving only the flag.
			Return files.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As files

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' The root must be named "files". Parse errors come out as
				' InvalidOperationException.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), files)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current files object into a file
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

				' Serializing first means a failure here never creates or truncates the target
				' file.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' An existing file is overwritten as UTF-8, with a newline after the XML.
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
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As files, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = files.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As files) As Boolean

			Return files.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As files

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' This throws if the file is missing, and the file is opened read-only.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' The file is released before parsing, so a bad document does not keep it open.
				file.Close()

				Return files.Deserialize(xmlString)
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
					' The serializer is created once and reused, since building it is expensive.
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(files))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
