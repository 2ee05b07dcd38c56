' Holds a bank's id, name and BIC, and fills the name and BIC from the banks table by id.
' loadPropertiesById uses the dataset and adapter created in the constructor and disposes them on
' every way out, so one object supports one load.
Imports ZensaTo

Public Class cBank
    Private m_id As Long
    Private m_name As String
    Private m_bic As String

    Private WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Private WithEvents BankTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter

    Public Sub New()
        initialiseConnections()
        m_id = 0
        m_name = ""
        m_bic = ""
    End Sub

    Public Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
        m_name = ""
        m_bic = ""
    End Sub

    Public Sub New(ByVal Id As Long, ByVal Name As String, ByVal Bic As String)
        initialiseConnections()
        m_id = Id
        m_name = Name
        m_bic = Bic
    End Sub

    ''' <summary>
    ''' Read-only because only the constructors set the id; New(whichId) followed by
    ''' loadPropertiesById is how a stored bank gets its name and BIC.
    ''' </summary>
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

    Public Property bic() As String
        Get
            Return m_bic
        End Get
        Set(ByVal value As String)
            m_bic = value
        End Set
    End Property

    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.BankTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.BanksTableAdapter
    End Sub

    Private Sub disposeConnections()
        Me.SimplyfactDBDataSet.Dispose()
        Me.BankTableAdapter.Dispose()
    End Sub

    Public Sub loadPropertiesById()
        ' An id of zero or below, as from the parameterless constructor, skips the query but still
        ' releases the adapter.
        If m_id <= 0 Then
            disposeConnections()
            Exit Sub
        End If
        Dim datarow As DataRow

        Try
            datarow = BankTableAdapter.GetDataById(m_id).Rows.Item(0)
            If datarow Is Nothing Then
                MessageBox.Show("Error while fetching desired bank datarow")
                disposeConnections()
                Exit Sub
            End If
            m_name = mc_general.mc_str(datarow.Item("name"))
            m_bic = mc_general.mc_str(datarow.Item("bic"))
        Catch ex As Exception
            Main.err.appendError(ex, "")
            MessageBox.Show("Error while getting bank data" & vbNewLine & ex.ToString)
        End Try
        ' Reached both after success and after a caught error, since the Catch does not exit.
        disposeConnections()
    End Sub
End Class
