Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkficheRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkfiche As WorkficheDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswork_endNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.work_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwork_endNull()
            Me(Me.tableWorkfiche.work_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproblem_descriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.problem_descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproblem_descriptionNull()
            Me(Me.tableWorkfiche.problem_descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproblem_solutionNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.problem_solutionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproblem_solutionNull()
            Me(Me.tableWorkfiche.problem_solutionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Workfiche_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkfiche_Products As Workfiche_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkfiche_Products = CType(Me.Table,Workfiche_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_Products.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_Products.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property workfiche_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.workfiche_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'workfiche_id' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.workfiche_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Workfiche_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products1")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products2")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products3")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Workfiche_Products_Workfiche_Products3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableWorkfiche_Products.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isworkfiche_idNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.workfiche_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setworkfiche_idNull()
            Me(Me.tableWorkfiche_Products.workfiche_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableWorkfiche_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableWorkfiche_Products.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableWorkfiche_Products.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableWorkfiche_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Workfiche_CompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkfiche_CompleteProductsView As Workfiche_CompleteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkfiche_CompleteProductsView = CType(Me.Table,Workfiche_CompleteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteProductsView.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Workfiche_CompleteProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property workfiche_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.workfiche_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'workfiche_id' in table 'Workfiche_CompleteProductsView' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.workfiche_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Workfiche_CompleteProductsView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Workfiche_CompleteProductsView' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Workfiche_CompleteProductsView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Workfiche_CompleteProductsView' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Workfiche_CompleteProductsView' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProductsQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.InProductsQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProductsQuantity' in table 'Workfiche_CompleteProductsVi"& _ 
                            "ew' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.InProductsQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'Workfiche_CompleteProductsView' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_in_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.net_in_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_in_price' in table 'Workfiche_CompleteProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.net_in_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'Workfiche_CompleteProductsView' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProductsRemark() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.InProductsRemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProductsRemark' in table 'Workfiche_CompleteProductsView' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.InProductsRemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'Workfiche_CompleteProductsView' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Workfiche_CompleteProductsView' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Workfiche_CompleteProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductNetInPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.ProductNetInPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductNetInPrice' in table 'Workfiche_CompleteProductsView"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.ProductNetInPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductInTaxRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.ProductInTaxRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductInTaxRate' in table 'Workfiche_CompleteProductsView'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.ProductInTaxRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductNetOutPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.ProductNetOutPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductNetOutPrice' in table 'Workfiche_CompleteProductsView' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.ProductNetOutPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductOutTaxRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.ProductOutTaxRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductOutTaxRate' in table 'Workfiche_CompleteProductsView'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.ProductOutTaxRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Workfiche_CompleteProductsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Workfiche_CompleteProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Workfiche_CompleteProductsView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Workfiche_CompleteProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableWorkfiche_CompleteProductsView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isworkfiche_idNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.workfiche_idColumn)
        End Function
        
    End Class
    
End Class
