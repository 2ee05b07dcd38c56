' Represents a contact with a name and a cContactType, and can also load every contact of a
' customer for one contact type. The constructors taking an id, or a customer id with a contact
' type, create the dataset and contacts adapter; the others do not. The name-based constructors
' produce the items placed in the list. loadContactListByCustIdAndContactType reads customerId and
' ContactType and fills listOfContact with new cContact objects. The adapters stay open for
' disposeConnections.
Imports ZensaTo

Public Class cContact
#Region "declarations"
    Private mMessages As languageFile
    Private mLang As languageFile

    Private m_id As Long
    Private m_name As String
    Private m_contactType As cContactType
    Private m_customerId As Long
    Private m_displayName As String
    Private m_listOfContacts As List(Of cContact)

    Private WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Private WithEvents ContactsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter

#End Region
#Region "constructors"
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        m_id = 0
        m_name = ""
        ' Each constructor without a contact type argument creates a fresh cContactType, which
        ' itself creates a dataset and adapter.
        m_contactType = New cContactType
        m_customerId = 0
    End Sub

    Public Sub New(ByVal whichId As Long)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        initialiseConnections()
        m_id = whichId
        m_name = ""
        m_contactType = New cContactType
        m_customerId = 0
    End Sub

    Public Sub New(ByVal whichCustId As Long, ByVal whichContactType As cContactType)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        initialiseConnections()
        m_id = 0
        m_name = ""
        m_contactType = whichContactType
        m_customerId = whichCustId
    End Sub

    Public Sub New(ByVal Name As String, ByVal ContactType As cContactType)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        m_id = 0
        m_name = Name
        m_contactType = ContactType
        m_customerId = 0
    End Sub

    Public Sub New(ByVal Id As Long, ByVal Name As String, ByVal ContactType As cContactType)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        m_id = Id
        m_name = Name
        m_contactType = ContactType
        m_customerId = 0
    End Sub

#End Region
#Region "get/set"
    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property

    Public Property ContactType() As cContactType
        Get
            Return m_contactType
        End Get
        Set(ByVal value As cContactType)
            m_contactType = value
        End Set
    End Property

    ''' <summary>
    ''' The getter ignores the stored m_displayName and builds the text each time; a contact named
    ''' Sales of type email reads "Sales (email)".
    ''' </summary>
    Public Property displayName() As String
        Get
            Return m_name & " (" & m_contactType.Name & ")"
        End Get
        Set(ByVal value As String)
            m_displayName = value
        End Set
    End Property

    Public ReadOnly Property customerId() As Long
        Get
            Return m_customerId
        End Get
    End Property

    ''' <summary>
    ''' Nothing until loadContactListByCustIdAndContactType runs; after that it is always a list,
    ''' possibly empty.
    ''' </summary>
    Public ReadOnly Property listOfContact() As List(Of cContact)
        Get
            Return m_listOfContacts
        End Get
    End Property
#End Region
#Region "private functions"
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.ContactsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ContactsTableAdapter
    End Sub
#End Region
#Region "public functions"
    Public Sub disposeConnections()
        Me.SimplyfactDBDataSet.Dispose()
        Me.ContactsTableAdapter.Dispose()
    End Sub

    Public Sub loadContactListByCustIdAndContactType()
        ' The checks run in order, customer id first and then contact type id; each failure shows
        ' a message and leaves an empty list rather than Nothing.
        If m_customerId <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<Invalid customer id>"))
            m_listOfContacts = New List(Of cContact)
            Exit Sub
        End If
        If m_contactType.Id <= 0 Then
            Main.err.appendError(Nothing, mMessages.translateEntry("<No default email contact type defined, please check your settings>"))
            MessageBox.Show(mMessages.translateEntry("<No default email contact type defined, please check your settings>"))
            m_listOfContacts = New List(Of cContact)
            Exit Sub
        End If

        ' The list is replaced before querying, so a previous load never survives; an error
        ' mid-loop keeps the rows added so far.
        m_listOfContacts = New List(Of cContact)
        Dim datatable As New DataTable
        Try
            datatable = ContactsTableAdapter.GetDataByCustAndContact _
                        (m_customerId, m_contactType.Id)
            If datatable.Rows.Count <= 0 Then
                'no mail contact types are defined
                Exit Sub
            End If
            For Each datarow As DataRow In datatable.Rows
                ' Every item shares this object's m_contactType instance and is built with the
                ' constructor that creates no dataset or adapter.
                m_listOfContacts.Add _
                    (New cContact _
                    (mc_general.mc_lng(datarow.Item("id")), _
                    mc_general.mc_str(datarow.Item("name")), _
                    m_contactType))
            Next
        Catch ex As Exception
            ' Errors are logged and shown, and the method returns normally with the partly filled
            ' list.
            Main.err.appendError(ex, _
                                 mMessages.translateEntry("<Error while getting list>"))
            MessageBox.Show( _
                            mMessages.translateEntry("<Error while getting list>") & vbNewLine & _
                            ex.ToString)
        End Try
    End Sub
#End Region
End Class
