' Holds one direct-debit record for a customer and loads it, together with the creditor record it
' points to, from two database tables. The id constructor creates the dataset and both adapters.
' loadPropertiesById then reads the debit row and follows creditnr into the creditor table when it
' is positive. It disposes the adapters on every exit path, so each object is set up for a single
' load.
Imports SimplyFact.mc_general

Public Class cDirectDebit
    Private m_id As Long
    Private m_customerId As Long
    ''' <summary>
    ''' Numeric key into the creditor table, whereas m_creditnumber holds the text read from that
    ''' table's creditnr column.
    ''' </summary>
    Private m_creditnr As Long
    Private m_debitnr As String
    Private m_debitkey As String
    Private m_creditnumber As String
    Private m_creditiban As String
    Private m_creditremark As String
    Private m_startdate As Date

    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents DirectDebitsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
    Friend WithEvents CreditnrsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter


    ''' <summary>
    ''' Creates no dataset or adapters, so only the id constructor prepares an object for
    ''' loadPropertiesById; startdate is today's date at midnight.
    ''' </summary>
    Public Sub New()
        m_id = 0
        m_customerId = 0
        m_debitnr = ""
        m_creditnr = 0
        m_creditnumber = ""
        m_creditiban = ""
        m_creditremark = ""
        m_debitkey = ""
        m_startdate = Now.Date
    End Sub
    ''' <summary>
    ''' Fields get empty placeholders until loadPropertiesById replaces them from the row with this
    ''' id.
    ''' </summary>
    Public Sub New(ByVal whichId As Long)
        initialiseConnections()

        m_id = whichId
        m_customerId = 0
        m_debitnr = ""
        m_creditnr = 0
        m_creditnumber = ""
        m_creditiban = ""
        m_creditremark = ""
        m_debitkey = ""
        m_startdate = Now.Date
    End Sub

    Public ReadOnly Property id As Long
        Get
            id = m_id
        End Get
    End Property
    Public Property customerId As Long
        Get
            customerId = m_customerId
        End Get
        Set(ByVal value As Long)
            m_customerId = value
        End Set
    End Property
    Public Property debitnr As String
        Get
            debitnr = m_debitnr
        End Get
        Set(ByVal value As String)
            m_debitnr = value
        End Set
    End Property
    Public Property creditnr As Long
        Get
            creditnr = m_creditnr
        End Get
        Set(ByVal value As Long)
            m_creditnr = value
        End Set
    End Property
    Public Property creditnumber As String
        Get
            creditnumber = m_creditnumber
        End Get
        Set(ByVal value As String)
            m_creditnumber = value
        End Set
    End Property
    Public Property creditiban As String
        Get
            creditiban = m_creditiban
        End Get
        Set(ByVal value As String)
            m_creditiban = value
        End Set
    End Property
    Public Property creditremark As String
        Get
            creditremark = m_creditremark
        End Get
        Set(ByVal value As String)
            m_creditremark = value
        End Set
    End Property
    Public Property debitkey As String
        Get
            debitkey = m_debitkey
        End Get
        Set(ByVal value As String)
            m_debitkey = value
        End Set
    End Property
    Public Property startdate As Date
        Get
            startdate = m_startdate
        End Get
        Set(ByVal value As Date)
            m_startdate = value
        End Set
    End Property

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        DirectDebitsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
        CreditnrsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
    End Sub
    Public Sub disposeConnections()
        SimplyfactDBDataSet.Dispose()
        DirectDebitsTableAdapter.Dispose()
        CreditnrsTableAdapter.Dispose()
    End Sub

    ''' <summary>
    ''' A zero or negative id only releases the adapters and leaves every field as the constructor
    ''' set it.
    ''' </summary>
    Public Sub loadPropertiesById()
        If m_id <= 0 Then
            disposeConnections()
            Exit Sub
        End If

        Dim debitdata As DataRow
        Try
            ' If no row matches, Rows(0) throws and the catch reports it. Fields assigned before
            ' the failing column keep their new values, while later ones keep the old.
            debitdata = CType(DirectDebitsTableAdapter.GetDataById(m_id), _
             System.Data.DataTable).Rows(0)
            m_debitnr = mc_str(debitdata("debitnr"))
            m_creditnr = mc_lng(debitdata("creditnr"))
            m_startdate = mc_date(debitdata("startdate"))
            m_debitkey = mc_str(debitdata("debitkey"))
            m_customerId = mc_lng(debitdata("customer"))
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting direct debit data")
            MessageBox.Show("Error while getting direct debit data" & vbCrLf & ex.ToString)
            disposeConnections()
            Exit Sub
        End Try

        ' For example, with creditnr 0 or negative no creditor lookup runs: the three creditor
        ' fields are cleared and creditnr is set to 0.
        If m_creditnr > 0 Then
            Dim creditdata As DataRow
            Try
                creditdata = CType(CreditnrsTableAdapter.GetDataById(m_creditnr), _
                 System.Data.DataTable).Rows(0)
                m_creditnumber = mc_str(creditdata("creditnr"))
                m_creditiban = mc_str(creditdata("creditiban"))
                m_creditremark = mc_str(creditdata("remark"))
            Catch ex As Exception
                Main.err.appendError(ex, "Error while getting creditnr data")
                MessageBox.Show("Error while getting creditnr data" & vbCrLf & ex.ToString)
                ' A failed creditor lookup clears only the creditor text fields; m_creditnr and
                ' the debit fields read above are kept.
                m_creditnumber = ""
                m_creditiban = ""
                m_creditremark = ""
            End Try

        Else
            m_creditnr = 0
            m_creditnumber = ""
            m_creditiban = ""
            m_creditremark = ""
        End If
        ' Runs on both branches, so the adapters are released whether or not the creditor lookup
        ' succeeded.
        disposeConnections()

    End Sub
End Class
