Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' The root element is "Countries" in no namespace. Because IsNullable is True, a root marked
	''' xsi:nil reads back as Nothing.
	''' </summary>
	<Serializable(), XmlRoot([Namespace]:="", IsNullable:=True), DesignerCategory("code"), System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905")> Public Class Countries

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

		Public Sub New()
			MyBase.New()
			' The list starts empty, so a new object, or a deserialized one with no Country
			' elements, never exposes Nothing unless the setter assigns it.
			Me.countryField = New List(Of CountriesCountry)()
		End Sub

#Region " Class Properties "

		Private countryField As List(Of CountriesCountry)
		''' <summary>
		''' One "Country" element is written per entry, directly under the root with no wrapper.
		''' </summary>
		<XmlElement("Country", Form:=XmlSchemaForm.Unqualified, Order:=0)> _
		Public Property Country() As List(Of CountriesCountry)
			Get
				Return Me.countryField
			End Get
			Set(ByVal Value As List(Of CountriesCountry))
				Me.countryField = value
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

			' A serialization failure propagates, and no partial string is returned.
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
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Countries, ByRef exception As Exception) As Boolean

			' Both out values are cleared first, so failure never leaves earlier values behind.
			exception = Nothing
			obj = Nothing

			Try
				' This can return True with obj set to Nothing when the root carries xsi:nil.
				obj = Countries.Deserialize(xml)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As Countries) As Boolean

			' The exception is discarded, so the caller sees only the flag.
			Return Countries.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As Countries

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' A wrong root element or malformed XML surfaces as InvalidOperationException.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), Countries)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current Countries object into a file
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

				' Serializing before opening the file means a failure leaves any existing file
				' untouched.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' CreateText overwrites an existing file and writes UTF-8. WriteLine appends a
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
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Countries, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = Countries.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As Countries) As Boolean

			Return Countries.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As Countries

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' FileMode.Open throws if the file is missing, and no file is created.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' The handle is released before parsing, even if the XML then turns out to be
				' invalid.
				file.Close()

				Return Countries.Deserialize(xmlString)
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
					' The serializer is built on first use and then shared by every instance.
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(Countries))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
