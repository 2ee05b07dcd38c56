' Represents one product line of an offert: offert id, product id, an optional incoming product
' id, net out price, tax, quantity and remark, plus the loaded product details. The constructors
' create a dataset and Offert_ProductsTableAdapter, then set either only the id or all values.
' loadPropertiesById reads the row for m_id and then chooses where the product details come from.
' When in_prod_id is above 0 they come through a loaded cProduct_In; otherwise they come straight
' from a cProduct for prod_id.
Imports SimplyFact.mc_general
Imports System.Windows.Forms

Public Class cProduct_Offert
    'variables
    Dim m_id As Long
    Dim m_offertId As Long
    Dim m_prodId As Long
    Dim m_inProdId As Long
    Dim m_netprice As Double
    Dim m_outtax As Double
    Dim m_remark As String
    Dim m_quantity As Double
    Dim m_prodDetails As cProduct
    ''' <summary>
    ''' Set only when the line points at an incoming product; in that case m_prodDetails is the same
    ''' cProduct object that this cProduct_In loaded.
    ''' </summary>
    Dim m_inProdDetails As cProduct_In
    'connections
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents OffertProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter
    'constructors--------------------------------------------------------------
    Public Sub New(ByVal whichId As Long)
        'gets called when a product_offert should be opened
        initialiseConnections()
        m_id = whichId
    End Sub
    Public Sub New(ByVal whichOffertId As Long, ByVal whichProdId As Long, whichInProdId As Long, whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        'gets called when defining a new offert_product
        initialiseConnections()
        ' An id of 0 marks a line not yet stored; loadPropertiesById ignores it.
        m_id = 0
        m_offertId = whichOffertId
        m_prodId = whichProdId
        m_inProdId = whichInProdId
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub
    Public Sub New(ByVal whichId As Long, ByVal whichOffertId As Long, ByVal whichProdId As Long, ByVal whichInProdid As Long, whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        'gets called when defining a new offert_product, with a known id
        initialiseConnections()
        m_id = whichId
        m_offertId = whichOffertId
        m_prodId = whichProdId
        ' whichInProdId matches the parameter whichInProdid because Visual Basic names ignore
        ' case.
        m_inProdId = whichInProdId
        m_netprice = whichNetprice
        m_outtax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub

    'overloads/properties ----------------------------------------------------
    Public ReadOnly Property id() As Long
        Get
            id = m_id
        End Get
    End Property
    Public Property offertId() As Long
        Get
            Return (m_offertId)
        End Get
        Set(ByVal value As Long)
            m_offertId = value
        End Set
    End Property
    Public Property prodId() As Long
        Get
            Return (m_prodId)
        End Get
        Set(ByVal value As Long)
            m_prodId = value
        End Set
    End Property
    Public Property inProdId() As Long
        Get
            Return (m_inProdId)
        End Get
        Set(ByVal value As Long)
            m_inProdId = value
        End Set
    End Property
    Public Property netprice() As Double
        Get
            Return (m_netprice)
        End Get
        Set(ByVal value As Double)
            m_netprice = value
        End Set
    End Property
    Public Property outtax() As Double
        Get
            ' Outtax is this property's own name, so the assignment sets the return value.
            Outtax = m_outtax
        End Get
        Set(ByVal value As Double)
            m_outtax = value
        End Set
    End Property
    Public Property quantity() As Double
        Get
            Return (m_quantity)
        End Get
        Set(ByVal value As Double)
            m_quantity = value
        End Set
    End Property
    Public Property remark() As String
        Get
            Return (m_remark)
        End Get
        Set(ByVal value As String)
            m_remark = value
        End Set
    End Property
    Public ReadOnly Property prodDetails() As cProduct
        Get
            Return m_prodDetails
        End Get
    End Property
    Public ReadOnly Property prodInDetails() As cProduct_In
        Get
            Return m_inProdDetails
        End Get
    End Property

    'functions and subs-------------------------------------------------------
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        OffertProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Offert_ProductsTableAdapter
    End Sub
    Public Sub loadPropertiesById()
        If m_id <= 0 Then Exit Sub
        Try
            Dim dr As DataRow
            ' Rows(0) throws when no row matches the id; the Catch below reports it and the fields
            ' keep their previous values.
            dr = OffertProductsTableAdapter.GetDataById(m_id).Rows(0)
            If dr Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            'use it
            m_offertId = mc_lng(dr.Item("offert_id"))
            m_prodId = mc_lng(dr.Item("prod_id"))
            ' m_inProdid is the same field as m_inProdId, since names ignore case.
            m_inProdid = mc_lng(dr.Item("in_prod_id"))
            m_netprice = mc_dbl(dr.Item("net_out_price"))
            ' The out_tax column is read through mc_dec and widened into the Double field.
            m_outtax = mc_dec(dr.Item("out_tax"))
            m_quantity = mc_dbl(dr.Item("quantity"))
            m_remark = mc_str(dr.Item("remark"))
            ' Example: in_prod_id 7 loads cProduct_In(7), whose own prod_id, say 12, yields the
            ' cProduct kept here; with in_prod_id 0 the row's prod_id is loaded directly and
            ' prodInDetails stays Nothing.
            If m_inProdId > 0 Then
                m_inProdDetails = New cProduct_In(m_inProdId)
                m_inProdDetails.loadPropertiesById()
                ' If cProduct_In's load exits early or fails, its prodDetails is Nothing, and so
                ' is this field.
                m_prodDetails = m_inProdDetails.prodDetails
            Else
                m_prodDetails = New cProduct(m_prodId)
                m_prodDetails.loadPropertiesById()
            End If

        Catch ex As Exception
            ' Logged through Main.err.appendError and shown, but not rethrown, so the caller
            ' cannot tell a failed load from a successful one.
            Main.err.appendError(ex, "Error while getting offert product data")
            MessageBox.Show("Error while getting offert product data" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
