' Extends a product with SKU, manufacturer, product family and category, which live in a separate
' ProductsExtensions table keyed by the product id. Depending on the constructor, the extra values
' are passed in directly, loaded from the database after the base product is built, or left for a
' later loadPropertiesById call. Each database read goes through a table adapter that is created
' on demand and disposed in the Finally of the extended load.
Imports ZensaTo

Public Class cExtendedProduct
    Inherits cProduct

    ''' <summary>
    ''' Created by initialiseExtraConnections and disposed at the end of each extended load.
    ''' </summary>
    Friend WithEvents ExtendedProductsTableAdapter As simplyfactDBDataSetTableAdapters.ProductsExtensionsTableAdapter

    Private m_sku As String
    Private m_manufacturer As String
    Private m_productFamily As String
    Private m_category As String

    ''' <summary>
    ''' Sets the extra fields to empty strings rather than leaving them Nothing.
    ''' </summary>
    Sub New()
        MyBase.New()

        m_sku = String.Empty
        m_manufacturer = String.Empty
        m_productFamily = String.Empty
        m_category = String.Empty
    End Sub

    ''' <summary>
    ''' Does no loading, so the extra fields stay Nothing until loadPropertiesById or
    ''' loadExtendedPropertiesById runs.
    ''' </summary>
    Sub New(ByVal whichId As Long)
        MyBase.New(whichId)
    End Sub
    Sub New(ByVal Id As Long, _
            ByVal Code As String, _
            ByVal EanCode As String, _
            ByVal Name As String, _
            ByVal Description As String, _
            ByVal Price_in_net As Double, _
            ByVal In_taxrate As Double, _
            ByVal Price_out_net As Double, _
            ByVal Out_taxrate As Double, _
            ByVal WarrantyYears As Decimal, _
            ByVal WarrantyMonths As Decimal, _
            ByVal WarrantyDays As Decimal, _
            ByVal NoStockCount As Boolean)
        MyBase.new(Id, Code, EanCode, Name, Description, Price_in_net, In_taxrate, Price_out_net, Out_taxrate, WarrantyYears, WarrantyMonths, WarrantyDays, NoStockCount)

        ' If the lookup fails, construction still succeeds, and the extra fields keep whatever was
        ' set before the failure.
        Try
            loadExtendedPropertiesById()
        Catch ex As Exception
        End Try
    End Sub

    Sub New(ByVal Id As Long, _
            ByVal Code As String, _
            ByVal EanCode As String, _
            ByVal Name As String, _
            ByVal Description As String, _
            ByVal Price_in_net As Double, _
            ByVal In_taxrate As Double, _
            ByVal Price_out_net As Double, _
            ByVal Out_taxrate As Double, _
            ByVal WarrantyYears As Decimal, _
            ByVal WarrantyMonths As Decimal, _
            ByVal WarrantyDays As Decimal, _
            ByVal NoStockCount As Boolean, _
            ByVal SKU As String, _
            ByVal Manufacturer As String, _
            ByVal productfamily As String, _
            ByVal category As String)
        MyBase.new(Id, Code, EanCode, Name, Description, Price_in_net, In_taxrate, Price_out_net, Out_taxrate, WarrantyYears, WarrantyMonths, WarrantyDays, NoStockCount)

        ' Values are taken as given, with no database access.
        m_sku = SKU
        m_manufacturer = Manufacturer
        m_productFamily = productfamily
        m_category = category
    End Sub

    Public Property sku() As String
        Get
            Return m_sku
        End Get
        Set(ByVal value As String)
            m_sku = value
        End Set
    End Property
    Public Property manufacturer() As String
        Get
            Return m_manufacturer
        End Get
        Set(ByVal value As String)
            m_manufacturer = value
        End Set
    End Property
    Public Property productFamily() As String
        Get
            Return m_productFamily
        End Get
        Set(ByVal value As String)
            m_productFamily = value
        End Set
    End Property
    Public Property category() As String
        Get
            Return m_category
        End Get
        Set(ByVal value As String)
            m_category = value
        End Set
    End Property


    ''' <summary>
    ''' Creates the adapter first, so the extended load that follows finds it already set and skips
    ''' creating its own. The base properties are loaded before the extension row.
    ''' </summary>
    Public Overloads Sub loadPropertiesById()
        'laad eerst basis
        initialiseExtraConnections()
        MyBase.loadPropertiesById()
        loadExtendedPropertiesByid()
    End Sub

    Public Sub loadExtendedPropertiesById()
        Dim myRow As DataRow
        ' An id of zero or less skips the lookup and leaves the extra fields unchanged.
        If id <= 0 Then
        Else
            If ExtendedProductsTableAdapter Is Nothing Then
                initialiseExtraConnections()
            End If
            Try
                ' An empty result makes Rows(0) throw, so a missing row is handled by the Catch
                ' block below.
                myRow = ExtendedProductsTableAdapter.GetDataById(id).Rows(0)
                If myRow Is Nothing Then
                    MessageBox.Show("Error while fetching desired extra product datarow")
                    Exit Sub
                End If

                ' Copies the four extension columns into the fields.
                m_sku = mc_general.mc_str(myRow.Item("sku"))
                m_manufacturer = mc_general.mc_str(myRow.Item("manufacturer"))
                m_productFamily = mc_general.mc_str(myRow.Item("productfamily"))
                m_category = mc_general.mc_str(myRow.Item("category"))

            Catch ex As Exception
                Main.err.appendError(ex, "Error while getting extra product data")
                MessageBox.Show("Error while getting extra product data" & vbNewLine & ex.ToString)
            Finally
                ' Runs on success, on failure and on the early Exit Sub path.
                disposeExtraConnections()
                myRow = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each call creates a new adapter and replaces the previous reference.
    ''' </summary>
    Private Sub initialiseExtraConnections()
        ExtendedProductsTableAdapter = New simplyfactDBDataSetTableAdapters.ProductsExtensionsTableAdapter
    End Sub
    ''' <summary>
    ''' Errors during disposal are shown to the user instead of being rethrown. This includes the
    ''' case where the adapter was never created.
    ''' </summary>
    Public Sub disposeExtraConnections()
        Try
            ExtendedProductsTableAdapter.Dispose()
        Catch ex As Exception
            MessageBox.Show("error while disposing: " & ex.ToString)
        End Try
    End Sub
End Class
