''' <summary>
''' Holds one order read from the database by its id, with its customer, its product lines, its
''' prepayment details and the totals worked out from them. The constructor only creates the dataset
''' and table adapters and stores the id. loadPropertiesById then fills the fields from the order
''' row, loads a cCustomer and a cPaymentType for the prepayment method, loads one cProduct_Order
''' per product row and finally calls countTotals. Totals use per-line percentage discount and VAT,
''' then an amount discount, with the prepaid amount taken off the grand total once the order is
''' marked as prepaid. Load errors are logged through Main.err.
''' </summary>
Public Class cOrder

#Region "private properties"
    ''' <summary>
    ''' Set only by the constructor; zero or below makes loadPropertiesById return at once.
    ''' </summary>
    Private m_id As Long
    ''' <summary>
    ''' Filled from the deliverynote_id column.
    ''' </summary>
    Private m_delnote_id As Long
    Private m_customer As Long
    Private m_order_date As Date
    ''' <summary>
    ''' Filled from the expectation_date column.
    ''' </summary>
    Private m_exp_date As Date
    Private m_percent_discount As Decimal
    Private m_amount_discount As Double
    Private m_taxfree As Boolean
    Private m_useremark As Boolean
    Private m_remark As String

    ''' <summary>
    ''' Filled from the delivered column.
    ''' </summary>
    Private m_isDelivered As Boolean
    ''' <summary>
    ''' Taken off orderTotalAll in countTotals only while m_isPayed is True.
    ''' </summary>
    Private m_prepaidAmount As Double
    Private m_invoiceId As Long
    ''' <summary>
    ''' Filled from the isprepaid column, and it decides whether countTotals deducts the prepaid
    ''' amount.
    ''' </summary>
    Private m_isPayed As Boolean
    Private m_prepaid_payed_date As Date
    ''' <summary>
    ''' Id of the prepayment method from the prepaid_paymenttype column; loading uses it to build
    ''' m_prepaid_paymentType.
    ''' </summary>
    Private m_prepaid_payed_method As Long
    ''' <summary>
    ''' Built only during loading from m_prepaid_payed_method; setting prepaid_payed_method
    ''' afterwards does not rebuild it.
    ''' </summary>
    Private m_prepaid_paymentType As cPaymentType

    'as we are concerned here we will leave all kind of the invoice types (no proforma type)
    'only the invoice type that will make VAT
    Private m_listOfOrderProducts As List(Of cProduct_Order)
    Private m_completeCustomer As cCustomer

    'totals --> This could be too much related to gui so we will let here only the total with the 
    'invoice types
    Private m_OrderTotalNet As Double
    Private m_OrderTotalVat As Double
    Private m_OrderTotalAll As Double
    Private m_OrderTotalNetWithDiscount As Double
    Private m_OrderVatAmount As Double
    ''' <summary>
    ''' Plain mean of the lines' outtax rates rounded to two decimals; two lines at 20 and 10 give
    ''' 15, and a tax-free order gives 0.
    ''' </summary>
    Private m_OrderAverageVat As Double

    'database
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents OrderTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.OrderTableAdapter
    Friend WithEvents OrderProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Order_ProductsTableAdapter

#End Region

    ''' <summary>
    ''' Only prepares the adapters and keeps the id; nothing is read until loadPropertiesById runs.
    ''' </summary>
    Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
    End Sub

#Region "Public Interface"

#Region "Public properties"

    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property delnote_id() As Long
        Get
            Return m_delnote_id
        End Get
        Set(ByVal value As Long)
            m_delnote_id = value
        End Set
    End Property

    Public Property customer() As Long
        Get
            Return m_customer
        End Get
        Set(ByVal value As Long)
            m_customer = value
        End Set
    End Property

    Public Property order_date() As Date
        Get
            Return m_order_date
        End Get
        Set(ByVal value As Date)
            m_order_date = value
        End Set
    End Property

    Public Property exp_date() As Date
        Get
            Return m_exp_date
        End Get
        Set(ByVal value As Date)
            m_exp_date = value
        End Set
    End Property

    Public Property percent_discount() As Decimal
        Get
            Return m_percent_discount
        End Get
        Set(ByVal value As Decimal)
            m_percent_discount = value
        End Set
    End Property

    Public Property amount_discount() As Double
        Get
            Return m_amount_discount
        End Get
        Set(ByVal value As Double)
            m_amount_discount = value
        End Set
    End Property

    Public Property taxFree() As Boolean
        Get
            Return m_taxfree
        End Get
        Set(ByVal value As Boolean)
            m_taxfree = value
        End Set
    End Property

    Public Property useRemark() As Boolean
        Get
            Return m_useremark
        End Get
        Set(ByVal value As Boolean)
            m_useremark = value
        End Set
    End Property

    Public Property remark() As String
        Get
            Return m_remark
        End Get
        Set(ByVal value As String)
            m_remark = value
        End Set
    End Property

    'deliveries
    Public Property isDelivered() As Boolean
        Get
            Return m_isDelivered
        End Get
        Set(ByVal value As Boolean)
            m_isDelivered = value
        End Set
    End Property

    Public Property prepaidAmount() As Double
        Get
            Return m_prepaidAmount
        End Get
        Set(ByVal value As Double)
            m_prepaidAmount = value
        End Set
    End Property

    Public Property invoiceId() As Long
        Get
            Return m_invoiceId
        End Get
        Set(ByVal value As Long)
            m_invoiceId = value
        End Set
    End Property

    Public Property isPayed() As Boolean
        Get
            Return m_isPayed
        End Get
        Set(ByVal value As Boolean)
            m_isPayed = value
        End Set
    End Property

    Public Property prepaid_payed_date() As Date
        Get
            Return m_prepaid_payed_date
        End Get
        Set(ByVal value As Date)
            m_prepaid_payed_date = value
        End Set
    End Property

    Public Property prepaid_payed_method() As Long
        Get
            Return m_prepaid_payed_method
        End Get
        Set(ByVal value As Long)
            m_prepaid_payed_method = value
        End Set
    End Property

    Public ReadOnly Property prepaid_paymentType() As cPaymentType
        Get
            Return m_prepaid_paymentType
        End Get
    End Property

#End Region

#Region "Complex objects"

    Public ReadOnly Property listOfOrderProducts() As List(Of cProduct_Order)
        Get
            Return m_listOfOrderProducts
        End Get
    End Property

    Public ReadOnly Property completeCustomer() As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property

    Public ReadOnly Property orderTotalNet() As Double
        Get
            Return m_OrderTotalNet
        End Get
    End Property

    Public ReadOnly Property orderTotalVat() As Double
        Get
            Return m_OrderTotalVat
        End Get
    End Property

    Public ReadOnly Property orderTotalAll() As Double
        Get
            Return m_OrderTotalAll
        End Get
    End Property

    Public ReadOnly Property OrderTotalNetWithDiscount() As Double
        Get
            Return m_OrderTotalNetWithDiscount
        End Get
    End Property

    Public ReadOnly Property OrderVatAmount() As Double
        Get
            Return m_OrderVatAmount
        End Get
    End Property

    Public ReadOnly Property OrderAverageVat() As Double
        Get
            Return m_OrderAverageVat
        End Get
    End Property

#End Region

#Region "Public methods"

#End Region

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Creates this instance's own dataset and adapters, run from the constructor so the queries in
    ''' loadPropertiesById have adapters to use.
    ''' </summary>
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.OrderTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.OrderTableAdapter
        Me.OrderProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Order_ProductsTableAdapter
    End Sub

#End Region

#Region "implementation of public methods"

    Public Sub loadPropertiesById()
        'make sure
        If m_id <= 0 Then Return

        'first get product related data
        Try
            ' Fields are read by column name from the first row returned for this id; several
            ' column names differ from the property names.
            Dim dt_order As DataTable = Me.OrderTableAdapter.GetDataById(m_id)
            Dim drw_order As DataRow = dt_order.Rows.Item(0)
            If drw_order Is Nothing Then
                MessageBox.Show("Error while fetching desired offert datarow")
                Exit Sub
            End If

            m_delnote_id = mc_lng(drw_order.Item("deliverynote_id"))
            m_customer = mc_lng(drw_order.Item("customer"))
            m_order_date = mc_date(drw_order.Item("order_date"))
            m_exp_date = mc_date(drw_order.Item("expectation_date"))
            m_percent_discount = mc_dec(drw_order.Item("percent_discount"))
            m_amount_discount = mc_dbl(drw_order.Item("amount_discount"))
            m_taxfree = mc_bool(drw_order.Item("taxfree"))
            m_useremark = mc_bool(drw_order.Item("use_remark"))
            m_remark = mc_str(drw_order.Item("remark"))
            m_isDelivered = mc_bool(drw_order.Item("delivered"))
            m_prepaidAmount = mc_dbl(drw_order.Item("prepaid"))
            m_invoiceId = mc_lng(drw_order.Item("invoice_id"))
            m_isPayed = mc_bool(drw_order.Item("isprepaid"))
            m_prepaid_payed_date = mc_date(drw_order.Item("prepaid_date"))
            m_prepaid_payed_method = mc_lng(drw_order.Item("prepaid_paymenttype"))

            ' The customer is built from the customer id just read and loaded at once.
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadPropertiesById()
            ' The payment type is loaded in its own Try so that an order without a usable
            ' prepayment method still loads; any exception is ignored, leaving prepaid_paymentType
            ' as Nothing or as an object whose load did not finish.
            Try
                m_prepaid_paymentType = New cPaymentType(m_prepaid_payed_method)
                m_prepaid_paymentType.loadPropertiesById()
            Catch ex As Exception
                'nothing - there is no payment in between
            End Try

        Catch ex As Exception
            ' The failure is logged and shown, but loading continues with the product lines and
            ' the totals.
            Main.err.appendError(ex, "Error while getting order data")
            MessageBox.Show("Error while getting order data" & vbNewLine & ex.ToString)
        End Try

        'let's fill in the order products
        Try
            Dim dt_products As DataTable = Me.OrderProductsTableAdapter.GetDataByOrderId(m_id)
            ' A new list replaces any earlier one, so reloading does not duplicate lines.
            m_listOfOrderProducts = New List(Of cProduct_Order)
            ' No product rows means returning here, so this load does not reach countTotals.
            If dt_products.Rows.Count <= 0 Then Exit Sub
            For Each drw_order_prd As DataRow In dt_products.Rows
                Dim op As cProduct_Order = New cProduct_Order(mc_lng(drw_order_prd.Item("id")))
                op.loadPropertiesById()
                m_listOfOrderProducts.Add(op)
            Next
        Catch ex As Exception
            ' Errors on the lines are logged with an empty message, and the list keeps the lines
            ' added before the failure.
            Main.err.appendError(ex, "")
        End Try

        'after geting the properties of the state we should count the totals
        countTotals()
    End Sub

    ''' <summary>
    ''' Rebuilds all totals from the product list, the discount and tax fields and the prepayment,
    ''' starting from zero each time so it can be rerun after any of those change.
    ''' </summary>
    Public Sub countTotals()
        'we will allways make the total balancing
        m_OrderTotalNet = 0
        m_OrderTotalVat = 0
        m_OrderTotalAll = 0
        m_OrderTotalNetWithDiscount = 0
        m_OrderVatAmount = 0
        m_OrderAverageVat = 0

        If m_listOfOrderProducts Is Nothing Then Exit Sub
        If m_listOfOrderProducts.Count <= 0 Then Exit Sub

        'make sure we don't have nulls
        Dim totalProductVat As Double = 0
        For Each oprd As cProduct_Order In m_listOfOrderProducts
            Dim tempLineTotalWithDiscount As Double = 0
            m_OrderTotalNet += (oprd.quantity * oprd.netprice)
            ' Example: quantity 4, net price 25 and percent_discount 20 give a line net of 100 and
            ' a discounted line of 100 - 20 = 80.
            tempLineTotalWithDiscount = (oprd.quantity * oprd.netprice) - (oprd.quantity * oprd.netprice * (Decimal.Divide(m_percent_discount, 100)))
            m_OrderTotalNetWithDiscount += tempLineTotalWithDiscount
            If m_taxfree Then
                ' Assigned, not added, so a tax-free order keeps zero VAT and adds no rates to the
                ' average.
                m_OrderTotalVat = 0
            Else
                ' With outtax 10 the example line adds 80 * 0.1 = 8 of VAT.
                m_OrderTotalVat += (tempLineTotalWithDiscount) * (oprd.outtax / 100)
                totalProductVat += oprd.outtax
            End If

            ' Refreshed on every pass; after the loop it equals the discounted net plus VAT, 88 in
            ' the example.
            m_OrderTotalAll = m_OrderTotalNetWithDiscount + m_OrderTotalVat
        Next

        ' The amount discount is taken off the discounted net, and the VAT is lowered in the same
        ' proportion.
        If m_amount_discount <> 0 AndAlso m_OrderTotalNetWithDiscount <> 0 Then
            ' An amount discount of 8 on the example gives VAT 8 * (80 - 8) / 80 = 7.2, net 72 and
            ' total 79.2; the zero-net test above prevents dividing by zero.
            m_OrderTotalVat = m_OrderTotalVat * (m_OrderTotalNetWithDiscount - m_amount_discount) / m_OrderTotalNetWithDiscount
            m_OrderTotalNetWithDiscount -= m_amount_discount
            m_OrderTotalAll = m_OrderTotalNetWithDiscount + m_OrderTotalVat
        End If

        ' The prepaid amount comes off only the grand total, after all discounts, so the net and
        ' VAT totals stay as computed.
        If m_isPayed Then
            ' With 30 prepaid, the example total of 79.2 becomes 49.2.
            m_OrderTotalAll = m_OrderTotalAll - m_prepaidAmount
        End If

        'average vat
        m_OrderAverageVat = System.Math.Round(totalProductVat / m_listOfOrderProducts.Count, 2)

    End Sub

#End Region

End Class
