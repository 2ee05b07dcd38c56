' Holds a contact type's id and name, and fills the name from the contact types table by id. Every
' constructor creates the dataset and adapter, so even an empty cContactType, as made by cContact,
' opens them; nothing in this class disposes them.
Imports ZensaTo

Public Class cContactType
#Region "declarations"
    Private m_id As Long
    Private m_name As String

    Private WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Private WithEvents ContactTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter

#End Region
#Region "constructors"
    Public Sub New()
        initialiseConnections()
        m_id = 0
        m_name = ""
    End Sub

    Public Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
        m_name = ""
    End Sub

    Public Sub New(ByVal Id As Long, ByVal Name As String)
        initialiseConnections()
        m_id = Id
        m_name = Name
    End Sub
#End Region
#Region "get/set"
    Public ReadOnly Property Id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
#End Region
#Region "private functions"
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.ContactTypesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactTypesTableAdapter
    End Sub
#End Region
#Region "isValid functions"

    Public Sub loadPropertiesById()
        ' Ids of zero or below, such as from the parameterless constructor, return silently with
        ' the name left as it was.
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim datarow As DataRow
        Try
            ' Only the name is copied from the row, and the id stays as given. A missing row makes
            ' Rows.Item(0) throw, and the Catch handles it.
            datarow = ContactTypesTableAdapter.GetDataById(m_id).Rows.Item(0)
            If datarow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If
            m_name = mc_general.mc_str(datarow.Item("name"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting general product data")
            MessageBox.Show("Error while getting general product data" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
End Class
