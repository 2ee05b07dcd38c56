''' <summary>
''' One currency row. theValue defaults to 1, and displayName is built from the name and symbol.
''' </summary>
Public Class cCurrency
    Private m_id As Long
    Private m_name As String
    Private m_symbol As String
    Private m_theValue As Double

    Private m_displayName As String

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CurrencyTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter

    '///////////////////////////////////////////////////////////////////////////////////////////
    ' constructors
    '///////////////////////////////////////////////////////////////////////////////////////////
    Public Sub New()
        Me.initialiseConnections()
        '-- When using this constructor, the ID's will still be initialised to avoid errors 
        '   but this is a special case where we're not going to use the ID to lock on to 
        '   a current object (for editting). It's just to CREATE THAT OBJECT
        '----------------------------------------------------------------------------------
        m_id = 0
        m_name = ""
        m_symbol = ""
        ' Starts at 1 rather than 0, so a new currency never holds a zero value before one is set.
        m_theValue = 1
    End Sub
    Public Sub New(ByVal whichId As Long)
        Me.initialiseConnections()
        '-- use this constructor to lock in on a specific currency in the db
        '-------------------------------------------------------------------
        m_id = whichId
        m_name = ""
        m_symbol = ""
        ' Name and symbol stay empty until loadPropertiesById fills them from the database.
        m_theValue = 1
    End Sub
    Public Sub New(ByVal Id As Long, ByVal Name As String, ByVal Symbol As String, ByVal theValue As Double)
        Me.initialiseConnections()
        '-- used when an object is completely (never use this for creating one, since name and description might be too big,
        '   since ID's are in use, this 'id' value might get lost while editting.)
        '---------------------------------------------------------------------------------------
        m_id = Id
        m_name = Name
        m_symbol = Symbol
        m_theValue = theValue
    End Sub


    '///////////////////////////////////////////////////////////////////////////////////////////
    ' public properties
    '///////////////////////////////////////////////////////////////////////////////////////////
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
    Public Property symbol() As String
        Get
            Return m_symbol
        End Get
        Set(ByVal value As String)
            m_symbol = value
        End Set
    End Property
    Public Property theValue() As Double
        Get
            Return m_theValue
        End Get
        Set(ByVal value As Double)
            m_theValue = value
        End Set
    End Property

    Public ReadOnly Property displayName() As String
        Get
            ' Example: name "Dollar" and symbol "$" give "Dollar ( $ )".
            Return m_name & " ( " & m_symbol & " )"
        End Get
    End Property


    '///////////////////////////////////////////////////////////////////////////////////////////
    ' sub,function
    '///////////////////////////////////////////////////////////////////////////////////////////
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.CurrencyTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CurrenciesTableAdapter
    End Sub

    ''' <summary>
    ''' The dataset and adapter are not disposed here, so this can be called more than once.
    ''' </summary>
    Public Sub loadPropertiesById()
        '-- Load currency data from id by filling the ADO.NET dataset
        '   and filling the class properties
        '--------------------------------------------------
        Dim currencyData As DataRow
        ' An id of 0 or less marks an unsaved currency. Nothing is read and the defaults stay.
        If m_id <= 0 Then
            Exit Sub
        End If

        Try
            ' A missing row throws on Rows(0) and reaches the Catch, which logs the error and
            ' shows it to the user.
            currencyData = Me.CurrencyTableAdapter.GetDataById(Me.m_id).Rows(0)
            If currencyData Is Nothing Then
                MessageBox.Show("Error while fetching desired currency datarow")
                Exit Sub
            End If

            m_name = mc_general.mc_str(currencyData("name"))
            m_symbol = mc_general.mc_str(currencyData("symbol"))
            ' Fields are set in order, so an exception on a later column leaves the earlier ones
            ' already updated.
            m_theValue = mc_general.mc_dbl(currencyData("value"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting currencies data")
            MessageBox.Show("Error while getting currencies data" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
