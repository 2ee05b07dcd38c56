' Represents one product line of a credit note: the credit note id, an outgoing product id, net
' price, tax, quantity and remark, plus the details of that outgoing product once loaded. The
' constructors first create a dataset and Creditnote_productsTableAdapter through
' initialiseConnections. They then take either only an id, or all values with an id of 0 or a
' given id. loadPropertiesById reads the row for m_id. When that row names an outgoing product, it
' also builds a cProduct_Out for it and calls that object's loadPropertiesById.
Imports SimplyFact.mc_general
Imports System.Windows.Forms

Public Class cProduct_Creditnote
    'variables
    Dim m_id As Long
    Dim m_creditnoteId As Long
    Dim m_outProdId As Long
    Dim m_netprice As Double
    Dim m_tax As Double
    Dim m_remark As String
    Dim m_quantity As Double
    ''' <summary>
    ''' Stays Nothing until loadPropertiesById reads an out_prod_id above 0, so prodOutDetails can
    ''' return Nothing.
    ''' </summary>
    Dim m_outProdDetails As cProduct_Out

    'connections
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    Friend WithEvents CreditnoteProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
    'constructors--------------------------------------------------------------
    Public Sub New(ByVal whichId As Long)
        'gets called when a creditnote_product should be opened
        initialiseConnections()
        m_id = whichId
    End Sub
    Public Sub New(ByVal whichCreditnoteId As Long, ByVal whichOutProdId As Long, whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        'gets called when defining a new creditnote_product
        initialiseConnections()
        ' An id of 0 marks a line not yet stored; loadPropertiesById ignores such a line.
        m_id = 0
        m_creditnoteId = whichCreditnoteId
        m_outProdId = whichOutProdId
        m_netprice = whichNetprice
        m_tax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub
    Public Sub New(ByVal whichId As Long, ByVal whichCreditnoteId As Long, ByVal whichOutProdId As Long, whichNetprice As Double, ByVal whichOutTax As Double, ByVal whichQuantity As Double, ByVal whichRemark As String)
        'gets called when defining a new creditnote_product, with a known id
        initialiseConnections()
        m_id = whichId
        m_creditnoteId = whichCreditnoteId
        m_outProdId = whichOutProdId
        m_netprice = whichNetprice
        m_tax = whichOutTax
        m_quantity = whichQuantity
        m_remark = whichRemark
    End Sub

    'overloads/properties ----------------------------------------------------
    Public ReadOnly Property id() As Long
        Get
            ' Assigning to the property's own name sets its return value.
            id = m_id
        End Get
    End Property
    Public Property creditnoteId() As Long
        Get
            Return (m_creditnoteId)
        End Get
        Set(ByVal value As Long)
            m_creditnoteId = value
        End Set
    End Property
    Public Property outProdId() As Long
        Get
            Return (m_outProdId)
        End Get
        Set(ByVal value As Long)
            m_outProdId = value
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
    Public Property tax() As Double
        Get
            ' Tax and tax are the same name in Visual Basic, so this sets the property's return
            ' value.
            Tax = m_tax
        End Get
        Set(ByVal value As Double)
            m_tax = value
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
    Public ReadOnly Property prodOutDetails() As cProduct_Out
        Get
            Return m_outProdDetails
        End Get
    End Property

    'functions and subs-------------------------------------------------------
    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        CreditnoteProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Creditnote_productsTableAdapter
    End Sub
    Public Sub loadPropertiesById()
        If m_id <= 0 Then Exit Sub
        Try
            Dim dr As DataRow
            ' Rows(0) throws when no row matches the id; the Catch below reports it and the fields
            ' keep their previous values.
            dr = CreditnoteProductsTableAdapter.GetDataById(m_id).Rows(0)
            If dr Is Nothing Then
                MessageBox.Show("Error while fetching desired creditnote datarow")
                Exit Sub
            End If

            'use it
            m_creditnoteId = mc_lng(dr.Item("creditnote_id"))
            m_outProdId = mc_lng(dr.Item("out_prod_id"))
            m_netprice = mc_dbl(dr.Item("net_price"))
            ' The tax column is read through mc_dec and widened into the Double field.
            m_tax = mc_dec(dr.Item("tax"))
            m_quantity = mc_dbl(dr.Item("quantity"))
            m_remark = mc_str(dr.Item("remark"))

            ' For example, out_prod_id 0 leaves m_outProdDetails unset, while 5 creates
            ' cProduct_Out(5) and loads it with its own loadPropertiesById.
            If m_outProdId > 0 Then
                m_outProdDetails = New cProduct_Out(m_outProdId)
                m_outProdDetails.loadPropertiesById()
            End If

        Catch ex As Exception
            ' Logged through Main.err.appendError and shown, but not rethrown, so the caller
            ' continues with whatever fields were set before the failure.
            Main.err.appendError(ex, "Error while getting creditnote product data")
            MessageBox.Show("Error while getting creditnote product data" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
