' Holds one line of an order: the order and product ids, net price, outgoing tax, quantity and
' remark, plus the product objects they refer to. An object is built either from a known row id,
' to be filled later by loadPropertiesById, or from values in memory with id 0. Each constructor
' first creates its own dataset and Order_Products table adapter. loadPropertiesById uses that
' adapter to read the row, then resolves the product, taking the incoming-product record first
' when one is linked. No method here writes back to the database.
Imports ZensaTo

Public Class cProduct_Order

    ''' <summary>
    ''' Row id; it stays 0 for lines built in memory and has no setter, so only the constructors
    ''' assign it.
    ''' </summary>
    Private m_id As Long
    Private m_orderId As Long
    Private m_prodId As Long
    ''' <summary>
    ''' Id of the linked incoming-product record; a value above 0 decides which path
    ''' loadPropertiesById takes to find the product.
    ''' </summary>
    Private m_inProdId As Long
    Private m_netprice As Double
    Private m_outtax As Double
    Private m_remark As String
    Private m_quantity As Double

    ''' <summary>
    ''' Both product references are filled only by loadPropertiesById and stay Nothing for objects
    ''' that were never loaded.
    ''' </summary>
    Private m_prodDetails As cProduct
    Private m_inProdDetails As cProduct_In

    '' --------------------------------------------------------- ''
    '' Overloaded constructors
    '' --------------------------------------------------------- ''

    Public Sub New(ByVal whichId As Long)
        ' Constructor for an existing row: only the id is set, and the other fields keep their
        ' defaults until loadPropertiesById runs.
        initialiseConnections()
        m_id = whichId
    End Sub

    Public Sub New(ByVal whichOrderId As Long, _
                   ByVal whichProdId As Long, _
                   ByVal whichInProdId As Long, _
                   ByVal whichNetprice As Double, _
                   ByVal whichOutTax As Double, _
                   ByVal whichQuantity As Double, _
                   ByVal whichRemark As String)

        initialiseConnections()
        ' Id 0 makes loadPropertiesById return at once, so this object is never filled from the
        ' database.
        m_id = 0    'create new cProduct_Order
        m_orderId = whichOrderId
        m_prodId = whichProdId
        m_inProdId = whichInProdId
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark

    End Sub

    Public Sub New(ByVal whichId As Long, _
                   ByVal whichOrderId As Long, _
                   ByVal whichProdId As Long, _
                   ByVal whichInProdid As Long, _
                   ByVal whichNetprice As Double, _
                   ByVal whichOutTax As Double, _
                   ByVal whichQuantity As Double, _
                   ByVal whichRemark As String)

        initialiseConnections()
        m_id = whichId
        m_orderId = whichOrderId
        m_prodId = whichProdId
        m_inProdId = whichInProdid
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub

    '' --------------------------------------------------------- ''
    '' Properties
    '' --------------------------------------------------------- ''

    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property orderId() As Long
        Get
            Return m_orderId
        End Get
        Set(ByVal value As Long)
            m_orderId = value
        End Set
    End Property

    Public Property prodId() As Long
        Get
            Return m_prodId
        End Get
        Set(ByVal value As Long)
            m_prodId = value
        End Set
    End Property

    Public Property inProdId() As Long
        Get
            Return m_inProdId
        End Get
        Set(ByVal value As Long)
            m_inProdId = value
        End Set
    End Property

    Public Property netprice() As Double
        Get
            Return m_netprice
        End Get
        Set(ByVal value As Double)
            m_netprice = value
        End Set
    End Property

    Public Property outtax() As Double
        Get
            Return m_outtax
        End Get
        Set(ByVal value As Double)
            m_outtax = value
        End Set
    End Property


    Public Property quantity() As Double
        Get
            Return m_quantity
        End Get
        Set(ByVal value As Double)
            m_quantity = value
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

    Public ReadOnly Property prodDetails As cProduct
        Get
            Return m_prodDetails
        End Get
    End Property

    Public ReadOnly Property prodInDetails As cProduct_In
        Get
            Return m_inProdDetails
        End Get
    End Property

    '' --------------------------------------------------------- ''
    '' TableAdapters
    '' --------------------------------------------------------- ''
    Friend WithEvents SimplyfactDBDataSet As simplyfactDBDataSet
    Friend WithEvents OrderProductsTableAdapter As simplyfactDBDataSetTableAdapters.Order_ProductsTableAdapter

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New simplyfactDBDataSet
        OrderProductsTableAdapter = New simplyfactDBDataSetTableAdapters.Order_ProductsTableAdapter
    End Sub

    '' --------------------------------------------------------- ''
    '' Methods
    '' --------------------------------------------------------- ''
    Public Sub loadPropertiesById()

        ' Ids of zero or below leave every field as the constructor set it.
        If m_id <= 0 Then Exit Sub

        ' If no row has this id, Rows(0) raises an exception, which the Catch block logs and
        ' shows; fields already read before a failure keep their new values.
        Try

            'create datarow
            Dim aRow As DataRow = OrderProductsTableAdapter.GetDataById(m_id).Rows(0)

            If aRow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            m_orderId = mc_lng(aRow("order_id"))
            m_prodId = mc_lng(aRow("prod_id"))
            m_inProdId = mc_lng(aRow("in_prod_id"))
            m_netprice = mc_dbl(aRow("net_out_price"))
            m_outTax = mc_dec(aRow("out_tax"))
            m_quantity = mc_dbl(aRow("quantity"))
            m_remark = mc_str(aRow("remark"))

            ' A linked incoming product takes precedence: its own loaded product becomes
            ' prodDetails, and prod_id is not used for a lookup. Otherwise prod_id is loaded
            ' directly and prodInDetails stays Nothing.
            If m_inProdId > 0 Then
                m_inProdDetails = New cProduct_In(m_inProdId)
                m_inProdDetails.loadPropertiesById()
                m_prodDetails = m_inProdDetails.prodDetails
            Else
                m_prodDetails = New cProduct(m_prodId)
                m_prodDetails.loadPropertiesById()
            End If

        Catch ex As Exception
            ' The error is both logged and shown to the user with the full exception text, and the
            ' method then returns normally.
            Main.err.appendError(ex, "Error while getting order product data")
            MessageBox.Show("Error while getting order product data" & vbCrLf & ex.ToString)
        End Try


    End Sub
End Class
