Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace MyIceCat
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.7905"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class BodyLine   
    
    Private numberField As String
    
    Private levelField As String
    
    Private textField As String
    
    Private countField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Number() As String
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Level() As String
        Get
            Return Me.levelField
        End Get
        Set
            Me.levelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Count() As String
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property

    ''Serializes current BodyLine object into an XML document
    '''<returns>string XML value</returns>
    Public Overridable Function Serialize() As String

        Dim stream As System.IO.MemoryStream 
        Dim reader As System.IO.StreamReader 
        stream = Nothing
        reader = Nothing

        Try 
            'A MemoryStream is used here to enable stream encoding read
            stream = New System.IO.MemoryStream
            Serializer.Serialize(stream, Me)
            stream.Seek(0, IO.SeekOrigin.Begin) 
            reader = New IO.StreamReader(stream)

            Return reader.ReadToEnd

        Finally 
            If Not (reader Is Nothing) Then reader.Dispose()
            If Not (stream Is Nothing) Then stream.Dispose()

        End Try 
    End Function

    Shared sSerializer as System.Xml.Serialization.XmlSerializer

    Private Shared ReadOnly Property Serializer as System.Xml.Serialization.XmlSerializer
        Get 
            If sSerializer is nothing Then 
	           sSerializer = new System.Xml.Serialization.XmlSerializer(getType(BodyLine))
            End If
            Return sSerializer	
        End Get
    End Property

    ''Deserializes workflow markup into an BodyLine object
    '''<param name="Xml">Xml document to deserialize</param>
    '''<param name="Obj">Output BodyLine object</param>
    '''<param name="exception">output Exception value if deserialize failed</param>
    '''<returns>true if this BodyLine object can be deserialized</returns>
    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As BodyLine, ByRef exception As System.Exception) As Boolean 
        exception = Nothing
        obj = Nothing
        Try 
	        obj = Deserialize(xml)
            Return True
        Catch ex As System.Exception
            exception = ex
            Return false
        End Try 

    End Function

    Public Shared Function Deserialize(ByVal xml As String, ByRef obj As BodyLine ) As Boolean
        Dim exception As System.Exception = Nothing
        Return Deserialize(xml, obj, exception)
    End Function

    Public Shared Function Deserialize(ByVal xml As String) As BodyLine 
        Dim sr As System.IO.StringReader = Nothing
        Try
            sr = new System.IO.StringReader(xml)
            Dim o As Object = Serializer.Deserialize(System.Xml.XmlReader.Create(sr))
            Return DirectCast(o, BodyLine)
        Finally 
            If not (sr Is Nothing) then sr.Dispose()
        End Try 
    End Function

    ''Serializes current BodyLine object into file
    '''<param name="fileName">full path of outupt xml file</param>
    '''<param name="exception">output Exception value if failed</param>
    '''<returns>true if can serialize and save into file; otherwise, false</returns>
    Public Overridable Function SaveToFile(ByVal fileName As String, ByRef exception As System.Exception) As Boolean 
        exception = Nothing

        Try 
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
            Dim xmlString As String = Serialize()
            xmlFile = New System.IO.FileInfo(fileName)
            streamWriter = xmlFile.CreateText
            streamWriter.WriteLine(xmlString)
            streamWriter.Close()
        Finally
            If Not (streamWriter Is Nothing) Then streamWriter.Dispose()
        End Try
    End Sub

'''<summary>
''' Deserializes XML documents from file into an BodyLine object.
''' </summary>
'''<param name="fileName">The full path of the XML document to deserialize.</param>
'''<param name="exception">output Exception value if failed</param>
'''<param name="obj">The BodyLine object to be deserialized.</param>
'''<returns>true if can deserialize object from file; otherwise, false</returns>
Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As BodyLine, ByRef exception As System.Exception) As Boolean 
    exception = Nothing
    obj = Nothing
    Try 
        obj = LoadFromFile(fileName)
        Return True
    Catch ex As System.Exception
        exception = ex
        Return False
    End Try 

End Function

Public Shared Function LoadFromFile(ByVal fileName As String, ByRef obj As BodyLine) As Boolean
    Dim exception As System.Exception = Nothing
    Return LoadFromFile(fileName, obj, exception)
End Function

Public Shared Function LoadFromFile(ByVal fileName As String) As BodyLine 
    Dim fs As System.IO.FileStream = Nothing
    Dim sr As System.IO.StreamReader = Nothing
    Try 
        fs = new System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        sr = new System.IO.StreamReader(fs)
        Dim fileContents as string = sr.ReadToEnd()
        sr.Close()

        fs.Close()

        Return Deserialize(fileContents)
    Finally 
        if not (fs is nothing) then fs.Dispose()
        if not (sr is nothing) then sr.Dispose()
    End Try 

End Function
End Class

End Namespace
