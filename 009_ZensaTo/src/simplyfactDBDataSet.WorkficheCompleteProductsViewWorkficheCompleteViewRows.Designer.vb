Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Workfiche_CompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setworkfiche_idNull()
            Me(Me.tableWorkfiche_CompleteProductsView.workfiche_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableWorkfiche_CompleteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableWorkfiche_CompleteProductsView.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableWorkfiche_CompleteProductsView.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableWorkfiche_CompleteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableWorkfiche_CompleteProductsView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProductsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.InProductsQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProductsQuantityNull()
            Me(Me.tableWorkfiche_CompleteProductsView.InProductsQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableWorkfiche_CompleteProductsView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_in_priceNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.net_in_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_in_priceNull()
            Me(Me.tableWorkfiche_CompleteProductsView.net_in_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableWorkfiche_CompleteProductsView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProductsRemarkNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.InProductsRemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProductsRemarkNull()
            Me(Me.tableWorkfiche_CompleteProductsView.InProductsRemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableWorkfiche_CompleteProductsView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableWorkfiche_CompleteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableWorkfiche_CompleteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNetInPriceNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.ProductNetInPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNetInPriceNull()
            Me(Me.tableWorkfiche_CompleteProductsView.ProductNetInPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductInTaxRateNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.ProductInTaxRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductInTaxRateNull()
            Me(Me.tableWorkfiche_CompleteProductsView.ProductInTaxRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNetOutPriceNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.ProductNetOutPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNetOutPriceNull()
            Me(Me.tableWorkfiche_CompleteProductsView.ProductNetOutPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductOutTaxRateNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.ProductOutTaxRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductOutTaxRateNull()
            Me(Me.tableWorkfiche_CompleteProductsView.ProductOutTaxRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableWorkfiche_CompleteProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableWorkfiche_CompleteProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableWorkfiche_CompleteProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableWorkfiche_CompleteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Workfiche_CompleteViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkfiche_CompleteView As Workfiche_CompleteViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkfiche_CompleteView = CType(Me.Table,Workfiche_CompleteViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkFicheId() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.WorkFicheIdColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.WorkFicheIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reg_date() As Date
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.reg_dateColumn),Date)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.reg_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_executed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.is_executedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_executed' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.is_executedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_signed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.is_signedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_signed' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.is_signedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property employee() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.employeeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'employee' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.employeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property planned_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.planned_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'planned_date' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.planned_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property work_start() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.work_startColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'work_start' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.work_startColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property work_end() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.work_endColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'work_end' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.work_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property problem_description() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.problem_descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'problem_description' in table 'Workfiche_CompleteView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.problem_descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property problem_solution() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.problem_solutionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'problem_solution' in table 'Workfiche_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.problem_solutionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.nameColumn),String)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Workfiche_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Workfiche_CompleteView' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Workfiche_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableWorkfiche_CompleteView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.paymentmethodColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
