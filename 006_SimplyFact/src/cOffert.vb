''' <summary>
''' Holds one offert read from the database by its id, together with its customer, its product lines
''' and the totals worked out from them. The constructor only creates the dataset and table adapters
''' and stores the id. Nothing is read until loadPropertiesById runs. That method fills the scalar
''' fields from the offert row, builds and loads a cCustomer, builds and loads one cProduct_Offert
''' per product row, and then calls countTotals. countTotals can be called again after the discount
''' or tax-free settings change through the properties, because it rebuilds every total from the
''' product list and those fields.
''' </summary>
Public Class cOffert

#Region "private properties"
    ''' <summary>
    ''' Set only by the constructor; a value of zero or below makes loadPropertiesById return
    ''' without reading anything.
    ''' </summary>
    Private m_id As Long
    Private m_order_id As Long 'this should be the generated ID (maybe later the increment can be handled from here)
    Private m_customer As Long
    Private m_offert_date As Date
    Private m_exp_date As Date
    ''' <summary>
    ''' Percentage taken off each line's net in countTotals, so 10 means ten percent off every line.
    ''' </summary>
    Private m_percent_discount As Decimal
    ''' <summary>
    ''' Fixed sum taken off the discounted net after the per-line percentage, with the VAT scaled
    ''' down in the same proportion.
    ''' </summary>
    Private m_amount_discount As Double
    ''' <summary>
    ''' When True, countTotals keeps the VAT at zero and the average VAT stays at zero too.
    ''' </summary>
    Private m_taxfree As Boolean
    Private m_useremark As Boolean
    Private m_remark As String

    'as we are concerned here we will leave all kind of the invoice types (no proforma type)
    'only the invoice type that will make VAT
    Private m_listOfOffertProducts As List(Of cProduct_Offert)
    Private m_completeCustomer As cCustomer

    'totals --> This could be too much related to gui so we will let here only the total with the 
    'invoice types
    Private m_OffertTotalNet As Double
    Private m_OffertTotalVat As Double
    Private m_OffertTotalAll As Double
    Private m_OffertTotalNetWithDiscount As Double
    Private m_OffertVatAmount As Double
    ''' <summary>
    ''' Plain mean of the lines' outtax rates rounded to two decimals, not weighted by line value;
    ''' lines at 20 and 10 give 15.
    ''' </summary>
    Private m_OffertAverageVat As Double

    'database
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents OffertTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.OffertTableAdapter
    Friend WithEvents OffertProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter

#End Region

    ''' <summary>
    ''' Only prepares the adapters and keeps the id; call loadPropertiesById to fill the other
    ''' fields and the totals.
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

    Public Property order_id() As Long
        Get
            Return m_order_id
        End Get
        Set(ByVal value As Long)
            m_order_id = value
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

    Public Property offert_date() As Date
        Get
            Return m_offert_date
        End Get
        Set(ByVal value As Date)
            m_offert_date = value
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
#End Region

#Region "Complex objects"

    Public ReadOnly Property listOfOffertProducts() As List(Of cProduct_Offert)
        Get
            Return m_listOfOffertProducts
        End Get
    End Property

    Public ReadOnly Property completeCustomer() As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property

    Public ReadOnly Property offertTotalNet() As Double
        Get
            Return m_OffertTotalNet
        End Get
    End Property

    Public ReadOnly Property offertTotalVat() As Double
        Get
            Return m_OffertTotalVat
        End Get
    End Property

    Public ReadOnly Property offertTotalAll() As Double
        Get
            Return m_OffertTotalAll
        End Get
    End Property

    Public ReadOnly Property OffertTotalNetWithDiscount() As Double
        Get
            Return m_OffertTotalNetWithDiscount
        End Get
    End Property

    Public ReadOnly Property OffertVatAmount() As Double
        Get
            Return m_OffertVatAmount
        End Get
    End Property

    Public ReadOnly Property OffertAverageVat() As Double
        Get
            Return m_OffertAverageVat
        End Get
    End Property

#End Region

#Region "Public methods"

#End Region

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Each instance gets its own dataset and adapters, created from the constructor so the queries
    ''' in loadPropertiesById have adapters to use.
    ''' </summary>
    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.OffertTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.OffertTableAdapter
        Me.OffertProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter
    End Sub

#End Region

#Region "implementation of public methods"

    Public Sub loadPropertiesById()
        'make sure
        If m_id <= 0 Then Return

        'first get product related data
        Try
            ' Values are read by column name from the first row returned for this id.
            Dim dt_offert As DataTable = Me.OffertTableAdapter.GetDataById(m_id)
            Dim drw_offert As DataRow = dt_offert.Rows.Item(0)
            If drw_offert Is Nothing Then
                MessageBox.Show("Error while fetching desired offert datarow")
                Exit Sub
            End If

            m_order_id = mc_lng(drw_offert.Item("order_id"))
            m_customer = mc_lng(drw_offert.Item("customer"))
            m_offert_date = mc_date(drw_offert.Item("offert_date"))
            m_exp_date = mc_date(drw_offert.Item("exp_date"))
            m_percent_discount = mc_dec(drw_offert.Item("percent_discount"))
            m_amount_discount = mc_dbl(drw_offert.Item("amount_discount"))
            m_taxfree = mc_bool(drw_offert.Item("taxfree"))
            m_useremark = mc_bool(drw_offert.Item("use_remark"))
            m_remark = mc_str(drw_offert.Item("remark"))

            ' The customer object is rebuilt from the customer id just read and loaded at once, so
            ' completeCustomer matches the stored row.
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadPropertiesById()
        Catch ex As Exception
            ' A failure here is logged and shown, but the method still goes on to load the product
            ' lines and count the totals.
            Main.err.appendError(ex, "Error while getting offert data")
            MessageBox.Show("Error while getting offert data" & vbNewLine & ex.ToString)
        End Try

        'let's fill in the offert products
        Try
            Dim dt_products As DataTable = Me.OffertProductsTableAdapter.GetDataByOffertId(m_id)
            ' A fresh list replaces any earlier one, so loading twice does not duplicate lines.
            m_listOfOffertProducts = New List(Of cProduct_Offert)
            ' With no product rows the method returns here, before countTotals is reached.
            If dt_products.Rows.Count <= 0 Then Exit Sub
            For Each drw_offert_prd As DataRow In dt_products.Rows
                ' Each line is built from the id in its product row and loaded on its own.
                Dim op As cProduct_Offert = New cProduct_Offert(mc_lng(drw_offert_prd.Item("id")))
                op.loadPropertiesById()
                m_listOfOffertProducts.Add(op)
            Next
        Catch ex As Exception
            ' Errors while reading the lines are logged with an empty message, and the list keeps
            ' the lines added before the failure.
            Main.err.appendError(ex, "")
        End Try

        'after geting the properties of the state we should count the totals
        countTotals()
    End Sub

    ''' <summary>
    ''' Rebuilds every total from the product list and the discount and tax fields, starting from
    ''' zero so repeated calls give the same result.
    ''' </summary>
    Public Sub countTotals()
        'we will allways make the total balancing
        m_OffertTotalNet = 0
        m_OffertTotalVat = 0
        m_OffertTotalAll = 0
        m_OffertTotalNetWithDiscount = 0
        m_OffertVatAmount = 0
        m_OffertAverageVat = 0

        If m_listOfOffertProducts Is Nothing Then Exit Sub
        If m_listOfOffertProducts.Count <= 0 Then Exit Sub

        'make sure we don't have nulls
        Dim totalProductVat As Double = 0
        For Each oprd As cProduct_Offert In m_listOfOffertProducts
            Dim tempLineTotalWithDiscount As Double = 0
            m_OffertTotalNet += (oprd.quantity * oprd.netprice)
            ' Example: quantity 2, net price 50 and a 10 percent discount give a line net of 100
            ' and a discounted line of 100 - 10 = 90.
            tempLineTotalWithDiscount = (oprd.quantity * oprd.netprice) - (oprd.quantity * oprd.netprice * (Decimal.Divide(m_percent_discount, 100)))
            m_OffertTotalNetWithDiscount += tempLineTotalWithDiscount
            If m_taxfree Then
                ' Assigned rather than added, so in tax-free mode the VAT stays zero on every pass
                ' and no rates feed the average.
                m_OffertTotalVat = 0
            Else
                ' Continuing the example, an outtax of 20 adds 90 * 0.2 = 18 of VAT, making the
                ' total 108.
                m_OffertTotalVat += (tempLineTotalWithDiscount) * (oprd.outtax / 100)
                totalProductVat += oprd.outtax
            End If

            ' Recomputed on each pass, so after the loop it holds the discounted net plus VAT for
            ' all lines.
            m_OffertTotalAll = m_OffertTotalNetWithDiscount + m_OffertTotalVat
        Next

        ' The amount discount is taken off the discounted net, and the VAT is lowered in the same
        ' proportion.
        If m_amount_discount <> 0 AndAlso m_OffertTotalNetWithDiscount <> 0 Then
            ' With an amount discount of 9 on the example, VAT becomes 18 * (90 - 9) / 90 = 16.2,
            ' net 81 and total 97.2; the zero-net test above keeps this division from running on a
            ' zero divisor.
            m_OffertTotalVat = m_OffertTotalVat * (m_OffertTotalNetWithDiscount - m_amount_discount) / m_OffertTotalNetWithDiscount
            m_OffertTotalNetWithDiscount -= m_amount_discount
            m_OffertTotalAll = m_OffertTotalNetWithDiscount + m_OffertTotalVat
        End If

        'average vat
        m_OffertAverageVat = System.Math.Round(totalProductVat / m_listOfOffertProducts.Count, 2)

    End Sub

#End Region

End Class
