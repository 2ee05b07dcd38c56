''' <summary>
''' Holds a payment type's id and name and can fill the name from the payment types table by id.
''' Every constructor creates the connections, and loadPropertiesById disposes them at its end on
''' every path, so loading is a one-shot step per instance.
''' </summary>
Public Class cPaymentType
    'properties======================================================================
    Private m_id As Int64
    Private m_name As String
    '================================================================================

    'DATABASE CONNECTIONS============================================================
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents PaymentTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    '================================================================================

    Public Sub New()
        'create empty class
        initialiseConnections()
        m_id = 0
        ' With id 0, loadPropertiesById only releases the connections.
        m_name = ""
    End Sub

    Public Sub New(ByVal Id As Int64)
        'create class with given id
        initialiseConnections()
        m_id = Id
        m_name = ""
    End Sub

    Public Sub New(ByVal Id As Int64, ByVal Name As String)
        'create class with given id
        initialiseConnections()
        m_id = Id
        m_name = Name
    End Sub

    Public ReadOnly Property Id() As Int64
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

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet()
        PaymentTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter()
    End Sub

    Public Sub disposeConnections()
        SimplyfactDBDataSet.Dispose()
        PaymentTableAdapter.Dispose()
    End Sub

    Public Sub loadPropertiesById()

        ' Non-positive ids leave the name as given and just release the connections.
        If m_id <= 0 Then
            disposeConnections()
            Exit Sub
        End If

        Try
            Dim mPaymentDataTable As DataRow
            ' An empty result makes Rows(0) throw, and the Catch logs it and shows the message
            ' before the connections are disposed below.
            mPaymentDataTable = PaymentTableAdapter.GetDataById(m_id).Rows(0)

            If mPaymentDataTable Is Nothing Then
                MessageBox.Show("Error while fetching desired payment type datarow")
                disposeConnections()
                Exit Sub
            End If

            m_name = mc_general.mc_str(mPaymentDataTable("name"))

        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting payment type data")
            MessageBox.Show("Error while getting payment type data" & vbNewLine & ex.ToString)
        End Try
        ' This runs after both success and a caught error, so later calls on this instance would
        ' use disposed objects.
        disposeConnections()
    End Sub

End Class
