' Holds one outgoing product line of an invoice: price, outgoing tax, quantity, remark and a
' discount given both as an amount and as a percent, plus the product objects it refers to. An
' instance comes from a row id, filled later by loadPropertiesById, or from values in memory with
' id 0. The constructors open a dataset and an Out_Products table adapter. loadPropertiesById
' reads the row, then resolves the product through the incoming-product record without checking
' in_prod_id first. addProduct lets callers attach a product directly, and nothing here saves
' changes.
Imports ZensaTo

Public Class cProduct_Out

    Private m_id As Long
    ''' <summary>
    ''' Invoice id; no constructor sets it, so it comes only from the property setter or from the
    ''' inv_id column.
    ''' </summary>
    Private m_invId As Long
    Private m_inProdId As Long
    Private m_netprice As Double
    Private m_outtax As Double
    Private m_remark As String
    Private m_quantity As Double
    ''' <summary>
    ''' The percent is a Decimal and the amount a Double; both are stored as given, and no code here
    ''' derives one from the other.
    ''' </summary>
    Private m_discount_percent As Decimal
    Private m_discount_amount As Double

    ''' <summary>
    ''' Holds whichever of loadPropertiesById or addProduct ran last.
    ''' </summary>
    Private m_prodDetails As cProduct
    Private m_inProdDetails As cProduct_In

    '' --------------------------------------------------------- ''
    '' Overloaded constructors
    '' --------------------------------------------------------- ''

    Public Sub New(ByVal whichId As Long)
        ' Only the id is set here, so loadPropertiesById must be called to fill the remaining
        ' fields.
        initialiseConnections()
        m_id = whichId
    End Sub

    Public Sub New(ByVal whichInProdId As Long, ByVal whichNetprice As Double, _
                   ByVal whichOutTax As Double, _
                   ByVal whichQuantity As Double, _
                   ByVal whichRemark As String, _
                   ByVal whichDiscountAmount As Double, _
                   ByVal whichDiscountPercent As Decimal)

        initialiseConnections()
        ' Id 0 keeps loadPropertiesById from querying the database for this object.
        m_id = 0    'create new cProduct_Out
        m_inProdId = whichInProdId
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
        m_discount_amount = whichDiscountAmount
        m_discount_percent = whichDiscountPercent

    End Sub

    Public Sub New(ByVal whichId As Long, ByVal whichInProdid As Long, ByVal whichNetprice As Double, _
                   ByVal whichOutTax As Double, _
                   ByVal whichQuantity As Double, _
                   ByVal whichRemark As String, _
                   ByVal whichDiscountAmount As Double, _
                   ByVal whichDiscountPercent As Decimal)

        initialiseConnections()
        m_id = whichId
        m_inProdId = whichInProdid
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
        m_discount_amount = whichDiscountAmount
        m_discount_percent = whichDiscountPercent
    End Sub

    '' --------------------------------------------------------- ''
    '' Properties
    '' --------------------------------------------------------- ''

    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property invId() As Long
        Get
            Return m_invId
        End Get
        Set(ByVal value As Long)
            m_invId = value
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

    Public Property discount_percent() As Decimal
        Get
            Return m_discount_percent
        End Get
        Set(ByVal value As Decimal)
            m_discount_percent = value
        End Set
    End Property


    Public Property discount_amount() As Double
        Get
            Return m_discount_amount
        End Get
        Set(ByVal value As Double)
            m_discount_amount = value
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
    Friend WithEvents OutProductsTableAdapter As simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New simplyfactDBDataSet
        OutProductsTableAdapter = New simplyfactDBDataSetTableAdapters.Out_ProductsTableAdapter
    End Sub

    '' --------------------------------------------------------- ''
    '' Methods
    '' --------------------------------------------------------- ''
    Public Sub loadPropertiesById()

        ' Returns at once for ids of zero or below.
        If m_id <= 0 Then Exit Sub

        ' The adapter takes an Integer id, so CInt raises OverflowException for ids above
        ' Integer.MaxValue. That case and an empty result, where Rows(0) has no row, both end in
        ' the Catch block.
        Try

            'create datarow
            Dim aRow As DataRow = OutProductsTableAdapter.GetDataById(CInt(m_id)).Rows(0)

            If aRow Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            m_invId = mc_lng(aRow("inv_id"))
            m_inProdId = mc_lng(aRow("in_prod_id"))
            ' out_price goes into the same netprice field that cProduct_Order fills from
            ' net_out_price.
            m_netprice = mc_dbl(aRow("out_price"))
            m_outTax = mc_dec(aRow("out_tax"))
            m_quantity = mc_dbl(aRow("quantity"))
            m_remark = mc_str(aRow("remark"))
            m_discount_amount = mc_dbl(aRow("discount_amount"))
            m_discount_percent = mc_dec(aRow("discount_percent"))

            ' Unlike order lines there is no branch on in_prod_id: a cProduct_In is built and
            ' loaded every time, even when the id read is 0, and its product becomes prodDetails.
            m_inProdDetails = New cProduct_In(m_inProdId)
            m_inProdDetails.loadPropertiesById()
            m_prodDetails = m_inProdDetails.prodDetails

        Catch ex As Exception
            ' The failure is logged and shown with the full exception text; fields set before it
            ' keep their new values.
            Main.err.appendError(ex, "Error while getting outgoing product data")
            MessageBox.Show("Error while getting outgoing product data" & vbCrLf & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Replaces prodDetails without touching inProdId or prodInDetails; a later loadPropertiesById
    ''' overwrites it.
    ''' </summary>
    Public Sub addProduct(ByVal whichProduct As cProduct)
        m_prodDetails = whichProduct
    End Sub

End Class
