' Holds one product's codes, name, description, net in and out prices with their tax rates,
' warranty length in years, months and days, and a no-stock-count flag, and can fill them from the
' Products table. Each constructor first creates this instance's own dataset and
' ProductsTableAdapter through initialiseConnections. It then sets the fields to blanks, to a
' given id only, or to all given values. For a stored record, construct with its id and call
' loadPropertiesById, which reads the row for that id, copies each column into a field and
' disposes both connection objects in its Finally block. No member here writes anything back to
' the database.
Imports SimplyFact.mc_general
Imports System.Windows.Forms

Public Class cProduct
    'variables
    Dim m_id As Long
    Dim m_code As String
    Dim m_eanCode As String
    Dim m_name As String
    Dim m_description As String
    Dim m_price_in_net As Double
    Dim m_in_taxrate As Double
    Dim m_price_out_net As Double
    Dim m_out_taxrate As Double
    Dim m_warrantyYears As Decimal
    Dim m_warrantyMonths As Decimal
    Dim m_warrantyDays As Decimal
    ''' <summary>
    ''' Read from the nostockcount column by loadPropertiesById and exposed through nostockCount.
    ''' </summary>
    Dim m_nostockCount As Boolean

    'connections
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    ''' <summary>
    ''' Created per instance by initialiseConnections and released by disposeConnections, so every
    ''' cProduct owns its own dataset and adapter.
    ''' </summary>
    Friend WithEvents ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter

    'constructors--------------------------------------------------------------
    Public Sub New()
        'gets called when defining a new Product
        initialiseConnections()
        ' An id of 0 marks a product not yet stored; loadPropertiesById returns at once for any id
        ' of 0 or below.
        m_id = 0
        m_code = ""
        m_eanCode = ""
        m_name = ""
        m_description = ""
        m_price_in_net = 0.0
        m_in_taxrate = 0.0
        m_price_out_net = 0.0
        m_out_taxrate = 0.0
        m_warrantyYears = 0
        m_warrantyMonths = 0
        m_warrantyDays = 0
        ' Integer 0 converts to False for this Boolean field.
        m_nostockCount = 0
    End Sub
    Public Sub New(ByVal whichId As Long)
        'gets called when a product should be opened
        initialiseConnections()
        ' Only the id is set here, so the string fields stay Nothing rather than empty and the
        ' numbers stay 0 until loadPropertiesById fills them.
        m_id = whichId
    End Sub
    Public Sub New(ByVal Id As Long, ByVal Code As String, ByVal EanCode As String, ByVal Name As String, ByVal Description As String, ByVal Price_in_net As Double, ByVal In_taxrate As Double, ByVal Price_out_net As Double, ByVal Out_taxrate As Double, ByVal WarrantyYears As Decimal, ByVal WarrantyMonths As Decimal, ByVal WarrantyDays As Decimal, ByVal NoStockCount As Boolean)
        'gets called whenever you want to define every property in 1 go
        initialiseConnections()
        m_id = Id
        m_code = Code
        m_eanCode = EanCode
        m_name = Name
        m_description = Description
        m_price_in_net = Price_in_net
        m_in_taxrate = In_taxrate
        m_price_out_net = Price_out_net
        m_out_taxrate = Out_taxrate
        m_warrantyYears = WarrantyYears
        m_warrantyMonths = WarrantyMonths
        m_warrantyDays = WarrantyDays
        m_nostockCount = NoStockCount
    End Sub

    'overloads/properties ----------------------------------------------------
    Public ReadOnly Property id() As Long
        Get
            ' Assigning to the property's own name sets its return value.
            id = m_id
        End Get
    End Property
    Public Property code() As String
        Get
            Return (m_code)
        End Get
        Set(ByVal value As String)
            m_code = value
        End Set
    End Property
    Public Property eanCode() As String
        Get
            Return (m_eanCode)
        End Get
        Set(ByVal value As String)
            m_eanCode = value
        End Set
    End Property
    Public Property name() As String
        Get
            Return (m_name)
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
    Public Property description() As String
        Get
            Return (m_description)
        End Get
        Set(ByVal value As String)
            m_description = value
        End Set
    End Property
    Public Property price_in_net() As Double
        Get
            Return (m_price_in_net)
        End Get
        Set(ByVal value As Double)
            m_price_in_net = value
        End Set
    End Property
    Public Property in_taxrate() As Double
        Get
            Return (m_in_taxrate)
        End Get
        Set(ByVal value As Double)
            m_in_taxrate = value
        End Set
    End Property
    Public Property price_out_net() As Double
        Get
            Return (m_price_out_net)
        End Get
        Set(ByVal value As Double)
            m_price_out_net = value
        End Set
    End Property
    Public Property out_taxrate() As Double
        Get
            Return (m_out_taxrate)
        End Get
        Set(ByVal value As Double)
            m_out_taxrate = value
        End Set
    End Property
    Public Property warranty_years() As Decimal
        Get
            Return (m_warrantyYears)
        End Get
        Set(ByVal value As Decimal)
            m_warrantyYears = value
        End Set
    End Property
    Public Property warranty_months() As Decimal
        Get
            Return (m_warrantyMonths)
        End Get
        Set(ByVal value As Decimal)
            m_warrantyMonths = value
        End Set
    End Property
    Public Property warranty_Days() As Decimal
        Get
            Return (m_warrantyDays)
        End Get
        Set(ByVal value As Decimal)
            m_warrantyDays = value
        End Set
    End Property
    Public Property nostockCount() As Boolean
        Get
            Return (m_nostockCount)
        End Get
        Set(ByVal value As Boolean)
            m_nostockCount = value
        End Set
    End Property
    'functions and subs-------------------------------------------------------

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        ProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.ProductsTableAdapter
    End Sub
    Public Sub disposeConnections()
        Try
            ' An exception from either Dispose is shown in a message box and not rethrown; if the
            ' dataset's Dispose throws, the adapter's Dispose is skipped.
            SimplyfactDBDataSet.Dispose()
            ProductsTableAdapter.Dispose()
        Catch ex As Exception
            MessageBox.Show("error while disposing: " & ex.ToString)
        End Try
    End Sub

    Public Sub loadPropertiesById()
        ' This exit comes before the Try, so an id of 0 or below leaves the connections
        ' undisposed; every path that enters the Try disposes them in Finally.
        If m_id <= 0 Then Exit Sub
        Dim dr As DataRow
        Try
            ' Rows(0) takes the first row returned for the id; if no row matches, indexing throws,
            ' the Catch reports it and the fields keep their previous values.
            dr = ProductsTableAdapter.GetDataById(m_id).Rows(0)
            If dr Is Nothing Then
                MessageBox.Show("Error while fetching desired invoice datarow")
                Exit Sub
            End If

            'use it
            m_code = mc_str(dr.Item("code"))
            m_eanCode = mc_str(dr.Item("eancode"))
            m_name = mc_str(dr.Item("name"))
            m_description = mc_str(dr.Item("description"))
            m_price_in_net = mc_dbl(dr.Item("netinprice"))
            m_in_taxrate = mc_dbl(dr.Item("intaxrate"))
            m_price_out_net = mc_dbl(dr.Item("netoutprice"))
            m_out_taxrate = mc_dbl(dr.Item("outtaxrate"))
            m_warrantyYears = mc_dec(dr.Item("war_years"))
            m_warrantyMonths = mc_dec(dr.Item("war_months"))
            m_warrantyDays = mc_dec(dr.Item("war_days"))
            m_nostockCount = mc_bool(dr.Item("nostockcount"))

        Catch ex As Exception
            ' The error is handed to Main.err.appendError and also shown to the user; nothing is
            ' rethrown, so the caller cannot tell a failed load from a successful one.
            Main.err.appendError(ex, "Error while getting general product data")
            MessageBox.Show("Error while getting general product data" & Microsoft.VisualBasic.vbNewLine & ex.ToString)
        Finally
            ' Runs after success, after the Exit Sub above and after the Catch, so the adapter is
            ' disposed after every load attempt that reaches the Try.
            disposeConnections()
            dr = Nothing
        End Try
    End Sub
End Class
