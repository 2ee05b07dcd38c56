Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' The root element is "LanguageList" in no namespace. Because IsNullable is True, a root
	''' marked xsi:nil reads back as Nothing.
	''' </summary>
	<Serializable(), DesignerCategory("code"), XmlRoot([Namespace]:="", IsNullable:=True), System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905")> Public Class LanguageList

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

		Public Sub New()
			MyBase.New()
			' The list starts empty, so a new or deserialized object with no Language elements
			' still has a list rather than Nothing.
			Me.languageField = New List(Of Language)()
		End Sub

#Region " Class Properties "

		Private languageField As List(Of Language)
		''' <summary>
		''' Each entry is written as a "Language" element directly under the root, with no wrapping
		''' element.
		''' </summary>
		<XmlElement("Language", Form:=XmlSchemaForm.Unqualified, Order:=0)> _
		Public Property Language() As List(Of Language)
			Get
				Return Me.languageField
			End Get
			Set(ByVal Value As List(Of Language))
				Me.languageField = value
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

			' If serializing throws, the exception propagates and nothing is returned.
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
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As LanguageList, ByRef exception As Exception) As Boolean

			' Both out values are reset first, so a failed call leaves no stale object or error.
			exception = Nothing
			obj = Nothing

			Try
				' obj can be Nothing while True is returned, when the root carries xsi:nil.
				obj = LanguageList.Deserialize(xml)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As LanguageList) As Boolean

			' Nothing is passed for the exception, so only the flag reaches the caller.
			Return LanguageList.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As LanguageList

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' A wrong root name or malformed XML raises InvalidOperationException.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), LanguageList)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current LanguageList object into a file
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

				' The object is serialized before the file is opened, so a failure leaves any
				' existing file intact.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' An existing file is overwritten as UTF-8, followed by a newline after the XML.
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
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As LanguageList, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = LanguageList.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As LanguageList) As Boolean

			Return LanguageList.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As LanguageList

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' This throws if the file does not exist, and the file is opened read-only.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' The file is closed before parsing, so a bad document does not hold the handle.
				file.Close()

				Return LanguageList.Deserialize(xmlString)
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
					' The serializer is created once on first use and reused afterwards.
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(LanguageList))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
