' Stand-in for Microsoft.Office.Interop.Outlook, the interop assembly of the Outlook host
' program, which is not to be had here. Only what m_AdressBook_Import reads: the default contacts
' folder of the MAPI namespace and each contact's FullName and Email1Address.
' The contacts folder is a plain text file, one contact a line, "full name<TAB>e-mail address",
' named by the environment variable OUTLOOK_CONTACTS_FILE (else Outlook\contacts.txt in the
' user's application data folder). No file gives an empty folder.

Public Enum OlDefaultFolders
    olFolderContacts = 10
End Enum

Public Class Application

    Public Function GetNamespace(ByVal type As String) As [NameSpace]
        Return New [NameSpace]()
    End Function

End Class

Public Class [NameSpace]

    Public Function GetDefaultFolder(ByVal folderType As OlDefaultFolders) As MAPIFolder
        Return New MAPIFolder(ContactsFile)
    End Function

    ''' <summary>
    ''' The file that holds the contacts folder.
    ''' </summary>
    Public Shared ReadOnly Property ContactsFile() As String
        Get
            Dim file As String = Environment.GetEnvironmentVariable("OUTLOOK_CONTACTS_FILE")
            If String.IsNullOrEmpty(file) Then
                file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Outlook", "contacts.txt")
            End If
            Return file
        End Get
    End Property

End Class

Public Class MAPIFolder

    Private m_items As New Items

    Friend Sub New(ByVal file As String)
        If Not IO.File.Exists(file) Then Exit Sub
        For Each line As String In IO.File.ReadAllLines(file)
            If line.Trim.Length = 0 Then Continue For
            Dim fields() As String = line.Split(ControlChars.Tab)
            Dim contact As New ContactItem
            contact.FullName = fields(0).Trim
            If fields.Length > 1 Then contact.Email1Address = fields(1).Trim
            m_items.add(contact)
        Next
    End Sub

    Public ReadOnly Property Items() As Items
        Get
            Return m_items
        End Get
    End Property

End Class

Public Class Items
    Implements IEnumerable

    Private m_list As New List(Of Object)

    Friend Sub add(ByVal item As Object)
        m_list.Add(item)
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return m_list.Count
        End Get
    End Property

    ''' <summary>
    ''' The first item, or Nothing for an empty folder.
    ''' </summary>
    Public Function GetFirst() As Object
        If m_list.Count = 0 Then Return Nothing
        Return m_list(0)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return m_list.GetEnumerator()
    End Function

End Class

Public Class ContactItem

    Public Property FullName() As String = ""
    Public Property Email1Address() As String = ""

End Class
