''' <summary>
''' Holds one country keyed by its code. The dataset and adapter are created per object and are
''' released by loadPropertiesById.
''' </summary>
Public Class cCountry
    Private m_code As String
    Private m_name As String

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CountryTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter

    '///////////////////////////////////////////////////////////////////////////////////////////
    ' constructors
    '///////////////////////////////////////////////////////////////////////////////////////////
    Public Sub New()
        Me.initialiseConnections()
        '-- When using this constructor, the ID's will still be initialised to avoid errors 
        '   but this is a special case where we're not going to use the ID to lock on to 
        '   a current object (for editting). It's just to CREATE THAT OBJECT
        '----------------------------------------------------------------------------------
        m_code = ""
        m_name = ""
    End Sub
    Public Sub New(ByVal whichCode As String)
        Me.initialiseConnections()
        '-- use this constructor to lock in on a specific country in the db
        '-------------------------------------------------------------------
        m_code = whichCode
        m_name = ""
    End Sub
    Public Sub New(ByVal Code As String, ByVal Name As String)
        Me.initialiseConnections()
        '-- used when an object is completely (never use this for creating one, since name and description might be too big,
        '   since ID's are in use, this 'CODE' value might get lost while editting.)
        '---------------------------------------------------------------------------------------
        m_code = Code
        m_name = Name
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////////////
    ' public properties
    '///////////////////////////////////////////////////////////////////////////////////////////
    Public ReadOnly Property code() As String
        Get
            ' Read-only because the code is the key used to look the country up.
            Return m_code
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

    '///////////////////////////////////////////////////////////////////////////////////////////
    ' sub,function
    '///////////////////////////////////////////////////////////////////////////////////////////
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.CountryTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CountriesTableAdapter
    End Sub
    Public Sub disposeConnections()
        Me.SimplyfactDBDataSet.Dispose()
        Me.CountryTableAdapter.Dispose()
    End Sub
    Public Sub loadPropertiesById()
        '-- Load country data from code by filling the ADO.NET dataset
        '   and filling the class properties
        '--------------------------------------------------
        Dim countryData As DataRow
        ' An empty code means a new country with nothing to look up. The connections are still
        ' released here, so every exit path leaves them disposed.
        If m_code.Length <= 0 Then
            Me.disposeConnections()
            Exit Sub
        End If

        Try
            ' A code with no matching row throws on Rows(0) and is handled by the Catch below, so
            ' the name keeps its empty value.
            countryData = Me.CountryTableAdapter.GetDataByCode(m_code).Rows(0)
            If countryData Is Nothing Then
                MessageBox.Show("Error while fetching desired country datarow")
                Me.disposeConnections()
                Exit Sub
            End If

            m_name = mc_general.mc_str(countryData("name"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting country data")
        End Try

        ' This runs after the Catch as well, so the adapter is disposed after any single call.
        ' Load only once per object.
        Me.disposeConnections()
    End Sub

End Class
