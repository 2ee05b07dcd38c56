' Models one record of an invoice mailed to an accountant, backed by the accountant_mails table. A
' caller assigns id and then calls loadPropertiesById. That call copies the stored row into the
' fields, then asks the invoice adapter about the invoice and the send date, and publishes the
' answer through still_valid. Both constructors build the dataset and the two adapters through
' initialiseConnections, and they stay open until the caller runs disposeConnections.
Imports ZensaTo

Public Class cAccountantMail
#Region "properties"
    Private mMessages As languageFile

    Private WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Private WithEvents out_InvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Private WithEvents out_Accountant_MailTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.accountant_mailsTableAdapter

    Private m_id As Long
    Private m_invoice_id As Long
    Private m_invoice_type As String
    Private m_accountant_mail As String
    Private m_sent_date As Date
    Private m_mail_result As String

    ''' <summary>
    ''' Starts False and only loadPropertiesById changes it, so it reads False until a load
    ''' succeeds; a failed load keeps the earlier value.
    ''' </summary>
    Private m_still_valid As Boolean = False
#End Region
#Region "constructors/destructors"
    Public Sub New()
        mMessages = cGeneral.mMessages
        initialiseConnections()
    End Sub

    ''' <summary>
    ''' Leaves m_id at 0, so loadPropertiesById does nothing on such an object until id is assigned.
    ''' </summary>
    Public Sub New(ByVal _invoice_id As Long, ByVal _invoice_type As String, ByVal _accountant_mail As String)
        mMessages = cGeneral.mMessages
        initialiseConnections()
        m_invoice_id = _invoice_id
        m_invoice_type = _invoice_type
        m_accountant_mail = _accountant_mail
    End Sub

#End Region
#Region "get/set"
    Public Property id() As Long
        Set(ByVal value As Long)
            m_id = value
        End Set
        Get
            Return m_id
        End Get
    End Property

    Public Property invoice_id() As Long
        Set(ByVal value As Long)
            m_invoice_id = value
        End Set
        Get
            Return m_invoice_id
        End Get
    End Property

    Public Property invoice_type() As String
        Set(ByVal value As String)
            m_invoice_type = value
        End Set
        Get
            Return m_invoice_type
        End Get
    End Property

    Public Property accountant_mail() As String
        Set(ByVal value As String)
            m_accountant_mail = value
        End Set
        Get
            Return m_accountant_mail
        End Get
    End Property

    Public Property sent_date() As Date
        Set(ByVal value As Date)
            m_sent_date = value
        End Set
        Get
            Return m_sent_date
        End Get
    End Property

    Public Property mail_result() As String
        Set(ByVal value As String)
            m_mail_result = value
        End Set
        Get
            Return m_mail_result
        End Get
    End Property

    Public ReadOnly Property still_valid() As Boolean
        Get
            Return m_still_valid
        End Get
    End Property
#End Region
#Region "private functions"
    ''' <summary>
    ''' Called by both constructors; every data method here depends on these three objects existing.
    ''' </summary>
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        out_InvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
        out_Accountant_MailTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.accountant_mailsTableAdapter
    End Sub
#End Region
#Region "isValid functions"
    ''' <summary>
    ''' Nothing inside the class calls this; disposal errors are shown in a message box rather than
    ''' raised.
    ''' </summary>
    Public Sub disposeConnections()
        Try
            Me.SimplyfactDBDataSet.Dispose()
            Me.out_InvoiceTableAdapter.Dispose()
            Me.out_Accountant_MailTableAdapter.Dispose()
        Catch ex As Exception
            MessageBox.Show("error while disposing: " & ex.ToString)
        End Try
    End Sub

    Public Sub loadPropertiesById()
        ' Zero or a negative id loads nothing and leaves all fields unchanged, without any
        ' message.
        If m_id <= 0 Then
            Exit Sub
        End If
        Dim datarow As DataRow
        Dim invoiceAltered As Integer
        Try
            ' An id with no matching row makes Rows.Item(0) throw, so that case is reported
            ' through the Catch below.
            datarow = out_Accountant_MailTableAdapter.GetDataById(m_id).Rows.Item(0)
            If datarow Is Nothing Then
                MessageBox.Show("Error while fetching desired subscription datarow")
                Exit Sub
            End If

            m_id = mc_general.mc_lng(datarow.Item("id"))
            m_invoice_id = mc_general.mc_lng(datarow.Item("invoice_id"))
            m_invoice_type = mc_general.mc_str(datarow.Item("invoice_type"))
            m_accountant_mail = mc_general.mc_str(datarow.Item("accountant_mail"))
            m_sent_date = mc_general.mc_date(datarow.Item("sent_date"))
            m_mail_result = mc_general.mc_str(datarow.Item("mail_result"))
            ' Passes the invoice id and the sent date just read from the row; a count of 1 or 2
            ' sets still_valid True, while 0 sets it False.
            invoiceAltered = out_InvoiceTableAdapter.CountByIdAndMaxAlteredDateQuery(m_invoice_id, mc_general.mc_date(datarow.Item("sent_date")))
            If invoiceAltered >= 1 Then
                m_still_valid = True
            Else
                m_still_valid = False
            End If
        Catch ex As Exception
            ' Errors are both logged through Main.err and shown to the user, and the method then
            ' returns normally with whatever fields were set before the failure.
            Main.err.appendError(ex, "Error while getting accountant mail data")
            MessageBox.Show("Error while getting accountant mail data" & vbNewLine & ex.ToString)
        End Try
        datarow = Nothing
    End Sub

#End Region
End Class
