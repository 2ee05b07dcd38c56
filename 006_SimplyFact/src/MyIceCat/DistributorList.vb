Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace MyIceCat

	''' <summary>
	''' The root element is "DistributorList" in no namespace. Because IsNullable is True, a root
	''' marked xsi:nil reads back as Nothing.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.7905"), XmlRoot([Namespace]:="", IsNullable:=True), DesignerCategory("code")> Public Class DistributorList

		''' <summary>
		''' The serializer used to serialize or deserialize an object.
		''' </summary>
		Private Shared sSerializer As System.Xml.Serialization.XmlSerializer

		Public Sub New()
			MyBase.New()
			' The list starts empty, so a new or deserialized object with no Distributor elements
			' has a usable list, not Nothing.
			Me.distributorField = New List(Of DistributorListDistributor)()
		End Sub

#Region " Class Properties "

		Private distributorField As List(Of DistributorListDistributor)
		''' <summary>
		''' Each entry becomes a "Distributor" element directly under the root, with no wrapping
		''' element.
		''' </summary>
		<XmlElement("Distributor", Form:=XmlSchemaForm.Unqualified, Order:=0)> _
		Public Property Distributor() As List(Of DistributorListDistributor)
			Get
				Return Me.distributorField
			End Get
			Set(ByVal Value As List(Of DistributorListDistributor))
				Me.distributorField = value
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
		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As DistributorList, ByRef exception As Exception) As Boolean

			' Both out values are reset first, so a failed call never returns stale results.
			exception = Nothing
			obj = Nothing

			Try
				' True can come back with obj as Nothing when the root is marked xsi:nil.
				obj = DistributorList.Deserialize(xml)
				Return True
			Catch ex As Exception
				' Any exception, including one from a Nothing xml string, is stored here rather
				' than thrown.
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function Deserialize(ByVal xml As String, ByRef obj As DistributorList) As Boolean

			' Nothing is passed for the exception, so the caller learns only success or failure.
			Return DistributorList.Deserialize(xml, obj, Nothing)

		End Function

		Public Shared Function Deserialize(ByVal xml As String) As DistributorList

			Dim stringReader As StringReader = Nothing

			Try

				stringReader = New StringReader(xml)

				' Malformed XML or a wrong root name raises InvalidOperationException from the
				' serializer.
				Return CType(Serializer.Deserialize(XmlReader.Create(stringReader)), DistributorList)

			Finally

				If (Not (stringReader Is Nothing)) Then
					stringReader.Dispose()
				End If

			End Try

		End Function

		''' <summary>
		''' Serializes current DistributorList object into a file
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

				' The object is serialized before the file is opened, so a failure never truncates
				' an existing file.
				Dim xmlString As String = Serialize()

				' instantiate the streamwriter.
				Dim fileInf As FileInfo = New FileInfo(fileName)
				' An existing file is replaced as UTF-8 text, with a newline after the XML.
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
		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As DistributorList, ByRef exception As Exception) As Boolean

			exception = Nothing
			obj = Nothing

			Try
				obj = DistributorList.LoadFromFile(fileName)
				Return True
			Catch ex As Exception
				exception = ex
				Return False
			End Try

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As DistributorList) As Boolean

			Return DistributorList.LoadFromFile(fileName, obj, Nothing)

		End Function

		Public Shared Function LoadFromFile(ByVal fileName As String) As DistributorList

			Dim file As FileStream = Nothing
			Dim sr As StreamReader = Nothing

			Try
				' This throws if the file does not exist, and the file is opened read-only.
				file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
				sr = New StreamReader(file)
				Dim xmlString As String = sr.ReadToEnd()
				sr.Close()
				' The file is closed before parsing, so invalid XML does not keep the handle open.
				file.Close()

				Return DistributorList.Deserialize(xmlString)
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
					' The serializer is created once on first use and reused, since building it is
					' costly.
					sSerializer = New System.Xml.Serialization.XmlSerializer(GetType(DistributorList))
				End If
				Return sSerializer
			End Get
		End Property

#End Region


	End Class

End Namespace
