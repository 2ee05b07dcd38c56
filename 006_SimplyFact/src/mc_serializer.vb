Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap

''' <summary>
''' Reads and writes SOAP-formatted files. Each instance is tied to the one title given at
''' construction, and its default file is SimplyFact\&lt;title&gt;.xml under the user's roaming
''' application-data folder.
''' </summary>
Public Class mc_serializer

#Region "Constructors"
    ''' <summary>
    ''' The title sets the file name used by SerializeMe and by the deSerializeTo methods.
    ''' checkFolders runs here so the folder exists before the first write.
    ''' </summary>
    Public Sub New(ByVal title As String)
        m_title = title
        checkFolders()
    End Sub

#End Region

#Region "Private Members"
    Private m_title As String
    ''' <summary>
    ''' All default paths are this folder, a backslash, the title and ".xml". For example, the title
    ''' "columns" gives ...\SimplyFact\columns.xml.
    ''' </summary>
    Private m_userAppFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SimplyFact"
#End Region

#Region "Methods"

    Private Sub checkFolders()
        ' CreateDirectory also creates a missing SimplyFact parent. SerializeMe relies on this
        ' because File.Create does not create folders. If the folder already exists, nothing
        ' happens.
        If Not Directory.Exists(m_userAppFolder & "\CustomerHolidays\") Then
            Directory.CreateDirectory(m_userAppFolder & "\CustomerHolidays\")
        End If
    End Sub

    ''' <summary>
    ''' File.Create overwrites any existing file with the same title. Any failure, such as a type
    ''' that is not serializable or an unwritable path, is caught and reported only as False.
    ''' </summary>
    Public Function SerializeMe(ByVal whichObject As Object) As Boolean
        Try
            Using fileStream As Stream = File.Create(m_userAppFolder & "\" & m_title & ".xml")
                Dim soapFormatter As SoapFormatter = New SoapFormatter()
                soapFormatter.Serialize(fileStream, whichObject)
                fileStream.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like SerializeMe, but the caller gives the full destination path, so every folder in
    ''' that path must already exist or the call returns False.
    ''' </summary>
    Public Function SerializeMeToFile(ByVal whichObject As Object, ByVal whichDestFileName As String) As Boolean
        Try
            Using fileStream As Stream = File.Create(whichDestFileName)
                Dim soapFormatter As SoapFormatter = New SoapFormatter()
                soapFormatter.Serialize(fileStream, whichObject)
                fileStream.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The file must hold an array of s_ColumnAndState. A missing file, a read error or a file
    ''' holding any other type all return Nothing, and the caller receives the same Nothing in each
    ''' case.
    ''' </summary>
    Public Function deSerializeToColAndState() As Object()
        If File.Exists(m_userAppFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(m_userAppFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    Dim mycolstate As s_ColumnAndState() = CType(soapFormatter.Deserialize(fileStream), s_ColumnAndState())
                    fileStream.Close()
                    ' Returning inside Using still disposes the stream before the caller gets the
                    ' array.
                    Return mycolstate
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Expects a single s_Holidays object rather than an array, and otherwise follows the same
    ''' missing-file and failure rules as deSerializeToColAndState.
    ''' </summary>
    Public Function deSerializeToHoliday() As Object
        If File.Exists(m_userAppFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(m_userAppFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    Dim myholiday As s_Holidays = CType(soapFormatter.Deserialize(fileStream), s_Holidays)
                    fileStream.Close()
                    Return myholiday
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Expects an array of s_cPrintOrderItem, read from the same title-based path.
    ''' </summary>
    Public Function deSerializeToPrintOrder() As Object
        If File.Exists(m_userAppFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(m_userAppFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    Dim myprintorder As s_cPrintOrderItem() = CType(soapFormatter.Deserialize(fileStream), s_cPrintOrderItem())
                    fileStream.Close()
                    Return myprintorder
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Expects an array of s_MarkableItem. A failed cast lands in the Catch and yields Nothing.
    ''' </summary>
    Public Function deSerializeToMarkable() As Object
        If File.Exists(m_userAppFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(m_userAppFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    Dim mymarkable As s_MarkableItem() = CType(soapFormatter.Deserialize(fileStream), s_MarkableItem())
                    fileStream.Close()
                    Return mymarkable
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

    Public Function deSerializeToListItem() As Object
        If File.Exists(m_userAppFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(m_userAppFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    Dim myListItem As s_ListItem = CType(soapFormatter.Deserialize(fileStream), s_ListItem)
                    fileStream.Close()
                    Return myListItem
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Unlike the other readers, the folder comes from the caller and only the file name comes from
    ''' the title. For example, the folder "C:\pkg" and the title "setup" read C:\pkg\setup.xml.
    ''' </summary>
    Public Function deSerializeToTemplateInstaller(ByVal whichFolder As String) As Object
        If File.Exists(whichFolder & "\" & m_title & ".xml") Then
            Try
                Using fileStream As Stream = File.OpenRead(whichFolder & "\" & m_title & ".xml")
                    Dim soapFormatter As SoapFormatter = New SoapFormatter()
                    ' With the binder set, every type named in the stream goes through
                    ' TemplateInstallerBinder. An unlisted type throws there, and the Catch turns
                    ' that into Nothing.
                    soapFormatter.Binder = New TemplateInstallerBinder()
                    Dim mytemplateinstaller As s_TemplateInstaller = CType(soapFormatter.Deserialize(fileStream), s_TemplateInstaller)
                    fileStream.Close()
                    Return mytemplateinstaller
                End Using
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' A template package comes from outside: its description may name only the types
    ''' s_TemplateInstaller holds.
    ''' </summary>
    Private Class TemplateInstallerBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Matches on the full type name only and ignores assemblyName, so the returned Type is
        ''' always the one compiled into this program, whatever assembly the stream names.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            ' Exactly four types are accepted: the installer itself, typeOfDoc, String and String
            ' arrays.
            For Each allowedType As Type In {GetType(s_TemplateInstaller), GetType(typeOfDoc), GetType(String), GetType(String())}
                If typeName = allowedType.FullName Then Return allowedType
            Next
            Throw New System.Runtime.Serialization.SerializationException("Type not allowed in a template package: " & typeName)
        End Function
    End Class
End Class
