''' <summary>
''' Holds one employee's id, first name, last name and employee number, read from the Employees
''' table through a typed table adapter. The id constructor creates the data set and adapter, loads
''' the matching row, and then disposes both, so later reads use only the copied fields. The
''' parameterless constructor loads nothing, so id reports -1 and the names stay Nothing.
''' </summary>
Public Class cEmployee
    Private m_id As Long
    Private m_firstName As String
    Private m_lastName As String
    Private m_employeeNr As String
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents EmployeesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.EmployeesTableAdapter

    Sub New()
    End Sub
    Sub New(ByVal whichId As Long)
        m_id = whichId
        initialiseConnections()
        loadPropertiesById()
        disposeConnections()
    End Sub


#Region "Properties"
    ''' <summary>
    ''' Any stored id of zero or less is reported as -1, including the default 0 left by the
    ''' parameterless constructor.
    ''' </summary>
    Public ReadOnly Property id As Long
        Get
            If m_id > 0 Then
                Return m_id
            End If
            Return -1
        End Get
    End Property
    Public ReadOnly Property firstName As String
        Get
            Return m_firstName
        End Get
    End Property
    Public ReadOnly Property lastName As String
        Get
            Return m_lastName
        End Get
    End Property
    Public ReadOnly Property employeeNr As String
        Get
            Return m_employeeNr
        End Get
    End Property
    ''' <summary>
    ''' If the names were never loaded, both fields are Nothing, which &amp; treats as empty, so
    ''' this yields a single space. With first name Ann and last name Lee it gives "Ann Lee", while
    ''' reversefullName gives "Lee Ann".
    ''' </summary>
    Public ReadOnly Property fullName As String
        Get
            Return m_firstName & " " & m_lastName
        End Get
    End Property
    Public ReadOnly Property reversefullName As String
        Get
            Return m_lastName & " " & m_firstName
        End Get
    End Property
#End Region
#Region "Connections and initialisation"
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        EmployeesTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.EmployeesTableAdapter
    End Sub
    Private Sub disposeConnections()
        SimplyfactDBDataSet.Dispose()
        EmployeesTableAdapter.Dispose()
    End Sub
#End Region
#Region "Update properties"
    Public Sub loadPropertiesById()
        ' This runs only after initialiseConnections, because it queries through
        ' EmployeesTableAdapter. A non-positive id skips the query entirely.
        If m_id <= 0 Then Exit Sub
        Dim updDataRow As DataRow
        Try
            ' When no row matches, Rows(0) throws and the catch swallows it. updDataRow then stays
            ' Nothing, so the method exits and the fields keep their earlier values.
            updDataRow = EmployeesTableAdapter.GetDataById(m_id).Rows(0)
        Catch ex As Exception
            ' possible empty resultset
        End Try
        If updDataRow Is Nothing Then Exit Sub
        m_firstName = mc_general.mc_str(updDataRow.Item("firstname"))
        m_lastName = mc_general.mc_str(updDataRow.Item("lastname"))
        m_employeeNr = mc_general.mc_str(updDataRow.Item("employeenr"))
    End Sub
#End Region

End Class
