Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel


Namespace MyIceCat
''' <summary>
'''Serializable class
'''</summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=true),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProductBullets_HTMLs
    
    Private productBullets_HTMLField As List(Of ProductBullets_HTML)

    Public Sub New()
        Me.productBullets_HTMLField = New List(Of ProductBullets_HTML)()
    End Sub
    
    <System.Xml.Serialization.XmlElementAttribute("ProductBullets_HTML", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property ProductBullets_HTML() As List(Of ProductBullets_HTML)
        Get
            Return Me.productBullets_HTMLField
        End Get
        Set
            Me.productBullets_HTMLField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serializes current object into an XML document
    ''' </summary>
    ''' <returns>string XML value</returns>
    Public Overridable Function Serialize() As String
        Dim xmlString As String = Nothing
        Dim memoryStream As MemoryStream = Nothing
        Dim xmlReader As StreamReader = Nothing

        Try
            memoryStream = New MemoryStream()

            Serializer.Serialize(memoryStream, Me)

            memoryStream.Seek(0, SeekOrigin.Begin)

            xmlReader = New StreamReader(memoryStream)

            xmlString = xmlReader.ReadToEnd()
        Finally
            If Not (xmlReader Is Nothing) Then
                xmlReader.Dispose()
            End If
            If Not (memoryStream Is Nothing) Then
                memoryStream.Dispose()
            End If
        End Try
        Return xmlString
    End Function

    ''' <summary>
    ''' Deserializes workflow markup into an ProductBullets_HTMLs object
    ''' </summary>
    ''' <param name="xml">string workflow markup to deserialize</param>
    ''' <param name="obj">Output ProductBullets_HTMLs object</param>
    ''' <param name="exception">output Exception value if deserialize failed</param>
    ''' <returns>true if this XmlSerializer can deserialize the object; otherwise, false</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductBullets_HTMLs, ByRef exception As Exception) As Boolean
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

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As ProductBullets_HTMLs) As Boolean
        Dim exception As Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As ProductBullets_HTMLs
        Dim stringReader As StringReader = Nothing
        Try
            stringReader = New StringReader(xml)
            Return CType(Serializer.Deserialize(System.Xml.XmlReader.Create(stringReader)), ProductBullets_HTMLs)
        Finally
            If Not (stringReader Is Nothing) Then
                stringReader.Dispose()
            End If
        End Try
    End Function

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
            Dim xmlString As String = Serialize()
            Dim fileInfo As New FileInfo(fileName)
            streamWriter = fileInfo.CreateText()
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then
                streamWriter.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductBullets_HTMLs, ByRef exception As Exception) As Boolean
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

    Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As ProductBullets_HTMLs) As Boolean
        Dim exception As Exception = Nothing
        Return LoadFromFile(fileName, obj, exception)
    End Function

    Public Shared Function LoadFromFile(ByVal fileName As String) As ProductBullets_HTMLs
        Dim file As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        Try
            file = New FileStream(fileName, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(file)
            Dim xmlString As String = sr.ReadToEnd()
            sr.Close()
            file.Close()
            Return Deserialize(xmlString)
        Finally
            If Not (file Is Nothing) Then
                file.Dispose()
            End If
            If Not (sr Is Nothing) Then
                sr.Dispose()
            End If

        End Try
    End Function

#Region "XmlSerializer"
    Private Shared sSerializer As XmlSerializer
    Private Shared ReadOnly Property Serializer() As XmlSerializer
        Get
            If sSerializer Is Nothing Then
                sSerializer = New XmlSerializer(GetType(ProductBullets_HTMLs))
            End If

            Return sSerializer
        End Get
    End Property

#End Region

    
End Class
End Namespace
