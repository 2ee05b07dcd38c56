''' <summary>
''' Work fiche with its customer, employee and product lines, read from the database by id.
''' Nothing is read until loadPropertiesById is called.
''' </summary>
Public Class cWorkfiche

#Region "private properties"
    ''' <summary>
    ''' Set once by the constructor and never changed; a value of zero or less makes
    ''' loadPropertiesById return without reading anything.
    ''' </summary>
    Private m_id As Long
    ''' <summary>
    ''' Customer id read from the fiche row and passed to the cCustomer built in loadPropertiesById.
    ''' </summary>
    Private m_customer As Long
    Private m_reg_date As Date
    Private m_is_executed As Boolean
    Private m_is_signed As Boolean
    Private m_employee As Long
    Private m_planned_date As Date
    Private m_work_start As Date
    Private m_work_end As Date
    Private m_problem_description As String
    Private m_problem_solution As String

    ''' <summary>
    ''' Stays Nothing until the product part of loadPropertiesById runs; each call then replaces it
    ''' with a new list.
    ''' </summary>
    Private m_listOfWorkficheProducts As List(Of cProduct)
    ''' <summary>
    ''' Kept parallel to m_listOfWorkficheProducts: the quantity at index i belongs to the product
    ''' at index i.
    ''' </summary>
    Private m_listOfQuantities As List(Of Double)
    ''' <summary>
    ''' Nothing until loadPropertiesById reads the fiche row.
    ''' </summary>
    Private m_completeCustomer As cCustomer
    Private m_completeEmployee As cEmployee

    'database
    Friend WithEvents SimplyfactDBDataSet As ZensaTo.simplyfactDBDataSet
    ''' <summary>
    ''' Each instance creates its own adapters in initialiseConnections, so fiches do not share
    ''' them.
    ''' </summary>
    Friend WithEvents WorkficheTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.WorkficheTableAdapter
    Friend WithEvents WorkficheProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_ProductsTableAdapter
#End Region

    ''' <summary>
    ''' Only prepares the adapters and stores the id, so all other fields keep their defaults until
    ''' loadPropertiesById is called.
    ''' </summary>
    Sub New(ByVal whichId As Long)
        initialiseConnections()
        m_id = whichId
    End Sub

#Region "Public properties"
    Public ReadOnly Property id() As Long
        Get
            Return m_id
        End Get
    End Property
    Public ReadOnly Property reg_date() As Date
        Get
            Return m_reg_date
        End Get
    End Property
    Public ReadOnly Property is_executed() As Boolean
        Get
            Return m_is_executed
        End Get
    End Property
    Public ReadOnly Property is_signed() As Boolean
        Get
            Return m_is_signed
        End Get
    End Property
    Public ReadOnly Property planned_date() As Date
        Get
            Return m_planned_date
        End Get
    End Property
    Public ReadOnly Property work_start() As Date
        Get
            Return m_work_start
        End Get
    End Property
    Public ReadOnly Property work_end() As Date
        Get
            Return m_work_end
        End Get
    End Property
    Public ReadOnly Property problem_description() As String
        Get
            Return m_problem_description
        End Get
    End Property
    Public ReadOnly Property problem_solution() As String
        Get
            Return m_problem_solution
        End Get
    End Property
    ''' <summary>
    ''' The products of the fiche; listOfQuantities holds their quantities in the same order.
    ''' </summary>
    Public ReadOnly Property listOfWorkficheProducts() As List(Of cProduct)
        Get
            ' Returns the field itself, so a caller that changes this list changes the fiche's
            ' list.
            Return m_listOfWorkficheProducts
        End Get
    End Property
    Public ReadOnly Property listOfQuantities() As List(Of Double)
        Get
            Return m_listOfQuantities
        End Get
    End Property
    Public ReadOnly Property completeCustomer() As cCustomer
        Get
            Return m_completeCustomer
        End Get
    End Property
    Public ReadOnly Property completeEmployee() As cEmployee
        Get
            Return m_completeEmployee
        End Get
    End Property
#End Region

    Private Sub initialiseConnections()
        Me.SimplyfactDBDataSet = New ZensaTo.simplyfactDBDataSet
        Me.WorkficheTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.WorkficheTableAdapter
        Me.WorkficheProductsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.Workfiche_ProductsTableAdapter
    End Sub

    Public Sub loadPropertiesById()
        ' With no valid id, the fields keep their defaults and both lists stay Nothing.
        If m_id <= 0 Then Return

        Try
            ' Only the first row is used; if the query returns no rows, this throws and the Catch
            ' below handles it, leaving the fiche fields at their defaults.
            Dim drw_fiche As DataRow = Me.WorkficheTableAdapter.GetDataById(m_id).Rows.Item(0)
            m_customer = mc_lng(drw_fiche.Item("customer"))
            m_reg_date = mc_date(drw_fiche.Item("reg_date"))
            m_is_executed = mc_bool(drw_fiche.Item("is_executed"))
            m_is_signed = mc_bool(drw_fiche.Item("is_signed"))
            m_employee = mc_lng(drw_fiche.Item("employee"))
            m_planned_date = mc_date(drw_fiche.Item("planned_date"))
            m_work_start = mc_date(drw_fiche.Item("work_start"))
            m_work_end = mc_date(drw_fiche.Item("work_end"))
            m_problem_description = mc_str(drw_fiche.Item("problem_description"))
            m_problem_solution = mc_str(drw_fiche.Item("problem_solution"))

            ' The customer is loaded at once, so completeCustomer already has its details when
            ' this method returns.
            m_completeCustomer = New cCustomer(m_customer)
            m_completeCustomer.loadPropertiesById()
            m_completeEmployee = New cEmployee(m_employee)
        Catch ex As Exception
            ' The error is logged and shown but not rethrown, so the product lines are still read
            ' and the caller is not told of the failure.
            Main.err.appendError(ex, "Error while getting work fiche data")
            MessageBox.Show("Error while getting work fiche data" & vbNewLine & ex.ToString)
        End Try

        'the products of the fiche
        Try
            ' New lists on every call keep repeated loads from adding duplicates; a fiche with no
            ' product rows ends up with two empty lists rather than Nothing.
            m_listOfWorkficheProducts = New List(Of cProduct)
            m_listOfQuantities = New List(Of Double)
            For Each drw_fiche_prd As DataRow In Me.WorkficheProductsTableAdapter.GetDataByWorkficheId(m_id).Rows
                Dim wp As New cProduct(mc_lng(drw_fiche_prd.Item("prod_id")))
                wp.loadPropertiesById()
                m_listOfWorkficheProducts.Add(wp)
                ' Each product and its quantity are added in the same pass, so the indexes match.
                ' For example, if the first row has prod_id 7 and quantity 2.5, index 0 holds
                ' product 7 and quantity 2.5.
                m_listOfQuantities.Add(mc_dbl(drw_fiche_prd.Item("quantity")))
            Next
        Catch ex As Exception
            Main.err.appendError(ex, "Error while getting work fiche products")
            MessageBox.Show("Error while getting work fiche products" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
