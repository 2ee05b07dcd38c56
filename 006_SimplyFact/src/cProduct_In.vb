' Represents one incoming product line: invoice and product ids, net price, tax, quantity, serial,
' remark and a manual flag, together with the general cProduct it refers to. Every constructor
' first builds this instance's own dataset and In_ProductsTableAdapter. After the id-only
' constructor, loadPropertiesById checks that a row exists, copies its columns, then creates a
' cProduct for prod_id and loads it. Objects built from values use loadProdDetailsNoId instead,
' which fetches the same product details from m_prodid without reading the In_Products table.
Imports SimplyFact.mc_general
Imports System.Windows.Forms

Public Class cProduct_In
    'variables
    Dim m_id As Long
    Dim m_invid As Long
    Dim m_prodid As Long
    Dim m_netprice As Double
    Dim m_intax As Double
    Dim m_remark As String
    Dim m_quantity As Double
    Dim m_serial As String
    Dim m_manual As Boolean
    ''' <summary>
    ''' Filled by either load method and shared out through prodDetails; Nothing until one of them
    ''' runs.
    ''' </summary>
    Dim m_prodDetails As SimplyFact.cProduct

    'connections
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents InProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter

    'constructors--------------------------------------------------------------
    Public Sub New(ByVal whichId As Long)
        'gets called when a product_in should be opened
        initialiseConnections()
        m_id = whichId
    End Sub
    Public Sub New(ByVal whichProdid As Long, ByVal whichNetprice As Double, ByVal whichInTax As Double, ByVal whichQuantity As Double, ByVal whichSerial As String, ByVal whichRemark As String)
        'gets called when defining a new in_product for a credit note
        initialiseConnections()
        ' An id of 0 marks a line not yet stored, so loadPropertiesById would return at once.
        m_id = 0
        m_prodid = whichProdid
        m_netprice = whichNetprice
        m_intax = whichInTax
        m_quantity = whichQuantity
        m_serial = whichSerial
        m_remark = whichRemark
        ' Both value constructors leave the invoice id at 0 and the manual flag False, from
        ' integer 0.
        m_invid = 0
        m_manual = 0
    End Sub
    Public Sub New(ByVal whichId As Long, ByVal whichProdid As Long, ByVal whichNetprice As Double, ByVal whichInTax As Double, ByVal whichQuantity As Double, ByVal whichSerial As String, ByVal whichRemark As String)
        'gets called when a product_in should be opened for a credit note
        initialiseConnections()
        m_id = whichId
        m_prodid = whichProdid
        m_netprice = whichNetprice
        m_intax = whichInTax
        m_quantity = whichQuantity
        m_serial = whichSerial
        m_remark = whichRemark
        m_invid = 0
        m_manual = 0
    End Sub

    'overloads/properties ----------------------------------------------------
    Public ReadOnly Property id() As Long
        Get
            ' Assigning to the property's own name sets its return value.
            id = m_id
        End Get
    End Property
    Public Property invid() As Long
        Get
            Return (m_invid)
        End Get
        Set(ByVal value As Long)
            m_invid = value
        End Set
    End Property
    Public Property prodid() As Long
        Get
            Return (m_prodid)
        End Get
        Set(ByVal value As Long)
            m_prodid = value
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
    Public Property intax() As Double
        Get
            Return (m_intax)
        End Get
        Set(ByVal value As Double)
            m_intax = value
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
    Public Property serial() As String
        Get
            Return (m_serial)
        End Get
        Set(ByVal value As String)
            m_serial = value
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
    Public Property manual() As Boolean
        Get
            Return (m_manual)
        End Get
        Set(ByVal value As Boolean)
            m_manual = value
        End Set
    End Property
    Public ReadOnly Property prodDetails() As SimplyFact.cProduct
        Get
            Return m_prodDetails
        End Get
    End Property

    'functions and subs-------------------------------------------------------
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        InProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.In_ProductsTableAdapter
    End Sub
    Public Sub loadPropertiesById()
        If m_id <= 0 Then Exit Sub
        Try
            ' Checked first because Rows(0) on an empty result would throw; the table is therefore
            ' queried once here for the count and again on the next line for the row.
            If InProductsTableAdapter.GetDataById(m_id).Rows.Count <= 0 Then
                MessageBox.Show("No corresponding data found for incoming product id = " & m_id)
                Exit Sub
            End If
            Dim dr As DataRow
            dr = InProductsTableAdapter.GetDataById(m_id).Rows(0)
            If dr Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            'use it
            m_invid = mc_lng(dr.Item("inv_id"))
            m_prodid = mc_lng(dr.Item("prod_id"))
            m_netprice = mc_dbl(dr.Item("net_in_price"))
            ' The in_tax column is read through mc_dec and widened into the Double field.
            m_intax = mc_dec(dr.Item("in_tax"))
            m_quantity = mc_dbl(dr.Item("quantity"))
            m_remark = mc_str(dr.Item("remark"))
            m_serial = mc_str(dr.Item("serial"))
            m_manual = mc_bool(dr.Item("manual"))

            ' Created even when prod_id is 0; cProduct's loadPropertiesById then returns at once,
            ' leaving a product whose strings are Nothing.
            m_prodDetails = New cProduct(m_prodid)
            ' cProduct catches and reports its own load errors, so a failure inside it does not
            ' reach this Catch.
            m_prodDetails.loadPropertiesById()
        Catch ex As Exception
            ' Logged through Main.err.appendError and shown, but not rethrown; fields already
            ' copied keep their new values.
            Main.err.appendError(ex, "Error while getting incoming product data")
            MessageBox.Show("Error while getting incoming product data" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub loadProdDetailsNoId()
        ' With no product id set, m_prodDetails keeps whatever it held before.
        If m_prodid <= 0 Then Exit Sub
        Try
            m_prodDetails = New cProduct(m_prodid)
            m_prodDetails.loadPropertiesById()
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting general product data")
            MessageBox.Show("Error while getting general product data" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
