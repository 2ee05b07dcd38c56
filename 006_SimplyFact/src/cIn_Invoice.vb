' Holds one incoming supplier invoice: its header fields, its product lines and the totals derived
' from them. An instance is built either from a database id, after which loadPropertiesById must
' be called to fill it, or from explicit field values, where id 0 marks an invoice not yet stored.
' loadPropertiesById reads the invoice row through the table adapter and loads the linked supplier
' and payment type objects. It then loads each product line by its own id and finally calls
' countTotals. The totals only reflect the current product list after countTotals has run.
Imports ZensaTo

Public Class cIn_Invoice
    ''' <summary>
    ''' Database key of the invoice; 0 means not yet stored, and loadPropertiesById does nothing for
    ''' 0 or negative values.
    ''' </summary>
    Private m_id As Long
    Private m_invoice_nr As Long
    Private m_supplier As Long
    Private m_invoice_date As Date
    Private m_payed As Boolean
    Private m_paydate As Date
    Private m_paytype As Long
    Private m_exp_date As Date
    Private m_percent_discount As Decimal
    Private m_amount_discount As Double
    Private m_taxfree As Boolean
    Private m_useremark As Boolean
    Private m_remark As String
    ''' <summary>
    ''' Filled only by loadPropertiesById from m_supplier, so it stays Nothing for invoices built
    ''' with the value constructors.
    ''' </summary>
    Private m_completeSupplier As cSupplier
    ''' <summary>
    ''' Filled only by loadPropertiesById from m_paytype, so it stays Nothing until a load has run.
    ''' </summary>
    Private m_paymentType As cPaymentType

    ''' <summary>
    ''' Created in loadPropertiesById, so it is Nothing until then; countTotals treats Nothing the
    ''' same as an empty list.
    ''' </summary>
    Private m_listOfProducts As List(Of cProduct_In)

    'TOTALS
    Private m_InvoiceTotalNet As Double
    Private m_InvoiceTotalVat As Double
    Private m_InvoiceTotalAll As Double
    ''' <summary>
    ''' Sum over all lines of quantity times net price after the percentage discount is taken off
    ''' each line.
    ''' </summary>
    Private m_InvoiceTotalNetWithDiscount As Double
    Private m_InvoiceVatAmount As Double
    Private m_InvoiceAverageVat As Double

#Region "DB CONNECTIONS"
    'db connections
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    ''' <summary>
    ''' Together with InInvoiceTableAdapter, created per instance by initialiseConnections, which
    ''' every constructor calls first.
    ''' </summary>
    Friend WithEvents InInvoiceTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
    Friend WithEvents InProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
#End Region

#Region "NEW CLASS"
    'NEW EXISTING
    Sub New(ByVal whichId As Long)
        'initialise connections
        initialiseConnections()

        'existing client
        m_id = whichId
    End Sub

    'NEW NOT EXISTING
    Sub New(ByVal whichInvNr As Long, ByVal whichSupplier As Long, ByVal whichInvDate As Date, ByVal isPayed As Boolean, _
        ByVal whichPayDate As Date, ByVal whichPayType As Long, ByVal whichExpDate As Date, ByVal whichPercentDiscount As Decimal, _
        ByVal whichAmountDiscount As Double, ByVal isTaxfree As Boolean, ByVal doUseRemark As Boolean, ByVal whichRemark As String)
        'initialise connections
        initialiseConnections()

        'new client
        m_id = 0
        ' The fields are taken as given; with id 0 this object has no stored row, so
        ' loadPropertiesById would skip it.
        m_invoice_nr = whichInvNr
        m_supplier = whichSupplier
        m_invoice_date = whichInvDate
        m_payed = isPayed
        m_paydate = whichPayDate
        m_paytype = whichPayType
        m_exp_date = whichExpDate
        m_percent_discount = whichPercentDiscount
        m_amount_discount = whichAmountDiscount
        m_taxfree = isTaxfree
        m_useremark = doUseRemark
        m_remark = whichRemark
    End Sub

    'SET CLIENT
    Sub New(ByVal whichId As Long, ByVal whichInvNr As Long, ByVal whichSupplier As Long, ByVal whichInvDate As Date, ByVal isPayed As Boolean, _
        ByVal whichPayDate As Date, ByVal whichPayType As Long, ByVal whichExpDate As Date, ByVal whichPercentDiscount As Decimal, _
        ByVal whichAmountDiscount As Double, ByVal isTaxfree As Boolean, ByVal doUseRemark As Boolean, ByVal whichRemark As String)
        'initialise connections
        initialiseConnections()

        'new client
        m_id = whichId
        ' Used when the row data is already at hand, so no database read is needed, but the
        ' supplier, payment type and product objects stay unset.
        m_invoice_nr = whichInvNr
        m_supplier = whichSupplier
        m_invoice_date = whichInvDate
        m_payed = isPayed
        m_paydate = whichPayDate
        m_paytype = whichPayType
        m_exp_date = whichExpDate
        m_percent_discount = whichPercentDiscount
        m_amount_discount = whichAmountDiscount
        m_taxfree = isTaxfree
        m_useremark = doUseRemark
        m_remark = whichRemark
    End Sub
#End Region

#Region "PROPERTIES"

    'properties
    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property invoice_nr() As Long
        Get
            Return m_invoice_nr
        End Get
        Set(ByVal whichNr As Long)
            m_invoice_nr = whichNr
        End Set
    End Property

    Public Property supplier() As Long
        Get
            Return m_supplier
        End Get
        Set(ByVal whichSupplier As Long)
            m_supplier = whichSupplier
        End Set
    End Property


    Public Property invoice_date() As Date
        Get
            Return m_invoice_date
        End Get
        Set(ByVal whichInvoiceDate As Date)
            m_invoice_date = whichInvoiceDate
        End Set
    End Property

    Public Property payed() As Boolean
        Get
            Return m_payed
        End Get
        Set(ByVal whichPayed As Boolean)
            m_payed = whichPayed
        End Set

    End Property

    Public Property paydate() As Date
        Get
            Return m_paydate
        End Get
        Set(ByVal whichPaydate As Date)
            m_paydate = whichPaydate
        End Set
    End Property

    Public Property paytype() As Long
        Get
            Return m_paytype
        End Get
        Set(ByVal whichPaytype As Long)
            m_paytype = whichPaytype
        End Set
    End Property

    Public Property exp_date() As Date
        Get
            Return m_exp_date
        End Get
        Set(ByVal whichExpDate As Date)
            m_exp_date = whichExpDate
        End Set
    End Property


    Public Property percent_discount() As Decimal
        Get
            Return m_percent_discount
        End Get
        Set(ByVal whichPercentDiscount As Decimal)
            m_percent_discount = whichPercentDiscount
        End Set
    End Property

    Public Property amount_discount() As Double
        Get
            Return m_amount_discount
        End Get
        Set(ByVal whichAmountDiscount As Double)
            m_amount_discount = whichAmountDiscount
        End Set
    End Property

    Public Property taxFree() As Boolean
        Get
            Return m_taxfree
        End Get
        Set(ByVal whichTaxfree As Boolean)
            m_taxfree = whichTaxfree
        End Set
    End Property

    Public Property useRemark() As Boolean
        Get
            Return m_useremark
        End Get
        Set(ByVal whichUseremark As Boolean)
            m_useremark = whichUseremark
        End Set
    End Property

    Public Property remark() As String
        Get
            Return m_remark
        End Get
        Set(ByVal whichRemark As String)
            m_remark = whichRemark
        End Set
    End Property

    Public ReadOnly Property completeSupplier() As cSupplier
        Get
            Return m_completeSupplier
        End Get
    End Property

    Public ReadOnly Property paymentType() As cPaymentType
        Get
            Return m_paymentType
        End Get
    End Property

    Public ReadOnly Property listOfProducts() As List(Of cProduct_In)
        Get
            Return m_listOfProducts
        End Get
    End Property

    Public ReadOnly Property InvoiceTotalNet() As Double
        Get
            Return m_InvoiceTotalNet
        End Get
    End Property

    Public ReadOnly Property InvoiceTotalVat() As Double
        Get
            Return m_InvoiceTotalVat
        End Get
    End Property

    Public ReadOnly Property InvoiceTotalAll() As Double
        Get
            Return m_InvoiceTotalAll
        End Get
    End Property

    Public ReadOnly Property InvoiceTotalNetWithDiscount() As Double
        Get
            Return m_InvoiceTotalNetWithDiscount
        End Get
    End Property

    Public ReadOnly Property InvoiceVatAmount() As Double
        Get
            Return m_InvoiceVatAmount
        End Get
    End Property

    Public ReadOnly Property InvoiceAverageVat() As Double
        Get
            Return m_InvoiceAverageVat
        End Get
    End Property
#End Region

    'INITIALISE CONNECTIONS
    Private Sub initialiseConnections()
        ' Each instance gets its own data set and adapters, so objects never share adapter state.
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        InInvoiceTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_InvoiceTableAdapter
        InProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    End Sub

    ''' <summary>
    ''' Loads the header fields, the linked objects and the product lines, then recomputes the
    ''' totals; the header and product parts have separate error handling.
    ''' </summary>
    Public Sub loadPropertiesById()
        Dim data_table As DataTable
        ' An unsaved invoice has no row to read, so nothing is loaded and the product list stays
        ' Nothing.
        If m_id <= 0 Then
            Exit Sub
        End If
        Try
            Dim invRow As DataRow
            ' Only the first row returned for this id is used.
            invRow = InInvoiceTableAdapter.GetDataById(m_id).Rows(0)

            If invRow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            ' Each column value is passed through the mc_ helper matching the field's type.
            m_invoice_nr = mc_lng(invRow("inv_nr"))
            m_supplier = mc_lng(invRow("supplier"))
            m_invoice_date = mc_date(invRow("inv_date"))
            m_payed = mc_bool(invRow("payed"))
            m_paydate = mc_date(invRow("paydate"))
            m_paytype = mc_lng(invRow("paytype"))
            m_exp_date = mc_date(invRow("exp_date"))
            m_percent_discount = mc_dec(invRow("percent_discount"))
            m_amount_discount = mc_dbl(invRow("amount_discount"))
            m_taxfree = mc_bool(invRow("taxfree"))
            m_useremark = mc_bool(invRow("use_remark"))
            m_remark = mc_str(invRow("remark"))

            'get supplier class
            m_completeSupplier = New cSupplier(m_supplier)
            ' The supplier and payment type objects are built from the ids just read, so these
            ' steps must follow the field assignments.
            m_completeSupplier.loadPropertiesById()

            'getPaymentTypeClass
            m_paymentType = New cPaymentType(m_paytype)
            m_paymentType.loadPropertiesById()
        Catch ex As Exception
            ' A header failure is logged and shown, but the method still goes on to load the
            ' products.
            Main.err.appendError(ex, "Error while getting incoming invoice data")
            MessageBox.Show("Error while getting incoming invoice data" & vbNewLine & ex.ToString)
        End Try


        ' load the related products
        Try
            ' get the products
            data_table = InProductsTableAdapter.GetDataByInvId(m_id)
            ' The list is recreated on every call, so a reload replaces the lines instead of
            ' appending to them.
            m_listOfProducts = New List(Of cProduct_In)
            ' With no product rows the method returns before countTotals, so the totals keep
            ' whatever values they held before.
            If data_table.Rows.Count <= 0 Then
                Exit Sub
            End If

            For Each p As DataRow In data_table.Rows
                'get product
                Dim productClass As New cProduct_In(mc_lng(p("id")))
                ' Each line is loaded through its own id, which means one further query per
                ' product.
                productClass.loadPropertiesById()

                'add it to list
                m_listOfProducts.Add(productClass)
            Next

            'count total product sums
            countTotals()
        Catch ex As Exception
            ' Product load failures are only logged, with no message box.
            Main.err.appendError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the totals from m_listOfProducts, m_percent_discount and m_taxfree; call it again
    ''' after changing any of these.
    ''' </summary>
    Public Sub countTotals()
        ' All totals are reset first, so repeated calls never accumulate.
        m_InvoiceTotalNet = 0
        m_InvoiceTotalVat = 0
        m_InvoiceTotalAll = 0
        m_InvoiceTotalNetWithDiscount = 0
        m_InvoiceVatAmount = 0
        m_InvoiceAverageVat = 0
        If m_listOfProducts Is Nothing OrElse m_listOfProducts.Count <= 0 Then
            Exit Sub
        End If

        Dim useVat As Double = 0
        For Each prod As cProduct_In In m_listOfProducts
            'NETPRICE
            Dim theNetTotal As Double = 0
            ' Gross line value before the discount, e.g. quantity 2 at net price 50 adds 100.
            m_InvoiceTotalNet += prod.quantity * prod.netprice

            'NETPRICE WITH DISCOUNT
            theNetTotal = prod.quantity * prod.netprice - (prod.quantity * prod.netprice * Convert.ToDouble((m_percent_discount / 100)))
            m_InvoiceTotalNetWithDiscount += theNetTotal

            'VAT
            If m_taxfree Then
                ' For a tax-free invoice the VAT total is forced to 0 on every line.
                m_InvoiceTotalVat = 0
            Else
                ' intax is a percentage of the discounted line value: 90 with intax 21 adds 18.9.
                m_InvoiceTotalVat += theNetTotal * (prod.intax / 100)
                useVat += prod.intax
            End If

            'TOTAL ALL
            m_InvoiceTotalAll = m_InvoiceTotalNetWithDiscount + m_InvoiceTotalVat
        Next
    End Sub

End Class
