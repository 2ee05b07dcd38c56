' Represents one address-book contact, holding an id, a display name, an email address and a
' selection flag in memory. Every constructor first creates a private dataset and table adapter,
' which only loadPropertiesById uses to read the name and email of the stored row whose id
' matches. The id must therefore be positive before that call. Nothing in this class writes
' property values back to the database.
Option Strict Off

Imports ZensaTo

Public Class AdressBookClass
    Dim m_id As Long
    Dim m_IsSelected As Boolean
    Dim m_EmailName As String
    Dim m_EmailAdres As String
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents AdressBookTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter

    Public Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
        m_EmailName = ""
        m_EmailAdres = ""
        m_IsSelected = False
    End Sub

    ''' <summary>
    ''' No id is set here, so m_id stays 0, and loadPropertiesById will refuse to load until a
    ''' positive id is assigned.
    ''' </summary>
    Public Sub New(ByVal TheName As String, ByVal TheEmail As String, Optional ByVal ThisSelected As Boolean = False)
        initialiseConnections()
        m_EmailName = TheName
        m_EmailAdres = TheEmail
        m_IsSelected = ThisSelected
    End Sub

    Public Sub New(ByVal whichId As Long, ByVal TheName As String, ByVal TheEmail As String, Optional ByVal ThisSelected As Boolean = False)
        initialiseConnections()
        m_id = whichId
        m_EmailName = TheName
        m_EmailAdres = TheEmail
        m_IsSelected = ThisSelected
    End Sub


    Public Property id() As Long
        Get
            Return m_id
        End Get
        Set(ByVal ThisValue As Long)
            m_id = ThisValue
        End Set
    End Property

    Public Property EmailName() As String
        Get
            Return m_EmailName
        End Get
        Set(ByVal ThisValue As String)
            m_EmailName = ThisValue
        End Set
    End Property
    Public Property EmailAdres() As String
        Get
            Return m_EmailAdres
        End Get
        Set(ByVal ThisValue As String)
            m_EmailAdres = ThisValue
        End Set
    End Property
    Public Property isSelected() As Boolean
        Get
            Return m_IsSelected
        End Get
        Set(ByVal ThisValue As Boolean)
            m_IsSelected = ThisValue
        End Set
    End Property

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        AdressBookTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.AdressbookTableAdapter
    End Sub

    ''' <summary>
    ''' Ids of zero or below show a message and return before any query. On success only name and
    ''' email are replaced, and isSelected is left as it was.
    ''' </summary>
    Public Sub loadPropertiesById()
        If m_id <= 0 Then
            MessageBox.Show("Invalid id")
            Exit Sub
        End If
        Dim currentRow As DataRow
        Try
            ' An empty result makes Rows(0) throw, so an unknown id ends in the Catch below and
            ' leaves both fields unchanged.
            currentRow = AdressBookTableAdapter.GetDataById(m_id).Rows(0)
            If currentRow Is Nothing Then
                MessageBox.Show("Error while fetching desired contact details")
                Exit Sub
            End If
            m_EmailName = mc_str(currentRow("name"))
            m_EmailAdres = mc_str(currentRow("email"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting contact details")
            MessageBox.Show("Error while getting contact details" & vbCrLf & ex.ToString)
            Exit Sub
        End Try
    End Sub
End Class
