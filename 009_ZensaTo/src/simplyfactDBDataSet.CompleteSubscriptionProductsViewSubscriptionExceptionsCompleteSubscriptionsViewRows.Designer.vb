Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CompleteSubscriptionProductsViewRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'CompleteSubscriptionProductsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'CompleteSubscriptionProductsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'CompleteSubscriptionProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableCompleteSubscriptionProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_priceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.net_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_priceNull()
            Me(Me.tableCompleteSubscriptionProductsView.net_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxNull()
            Me(Me.tableCompleteSubscriptionProductsView.taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCompleteSubscriptionProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableCompleteSubscriptionProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableCompleteSubscriptionProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableCompleteSubscriptionProductsView.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableCompleteSubscriptionProductsView.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableCompleteSubscriptionProductsView.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableCompleteSubscriptionProductsView.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableCompleteSubscriptionProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableCompleteSubscriptionProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableCompleteSubscriptionProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableCompleteSubscriptionProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Subscription_ExceptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscription_Exceptions As Subscription_ExceptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscription_Exceptions = CType(Me.Table,Subscription_ExceptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSubscription_Exceptions.idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscription_Exceptions.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscription_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Exceptions.subscription_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'subscription_id' in table 'Subscription_Exceptions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Exceptions.subscription_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableSubscription_Exceptions.dateColumn),Date)
            End Get
            Set
                Me(Me.tableSubscription_Exceptions.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Exceptions.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Subscription_Exceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Exceptions.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issubscription_idNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Exceptions.subscription_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsubscription_idNull()
            Me(Me.tableSubscription_Exceptions.subscription_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Exceptions.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableSubscription_Exceptions.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CompleteSubscriptionsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableCompleteSubscriptionsView As CompleteSubscriptionsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompleteSubscriptionsView = CType(Me.Table,CompleteSubscriptionsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.startdateColumn),Date)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property periodcount() As Integer
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.periodcountColumn),Integer)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.periodcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intervalcount() As Integer
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.intervalcountColumn),Integer)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.intervalcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intervalkind() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.intervalkindColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.intervalkindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property topaywithindays() As Integer
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.topaywithindaysColumn),Integer)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.topaywithindaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autocreateinvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.autocreateinvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autocreateinvoice' in table 'CompleteSubscriptionsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autocreateinvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoicecount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.autoinvoicecountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoicecount' in table 'CompleteSubscriptionsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autoinvoicecountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceplusmin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.autoinvoiceplusminColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceplusmin' in table 'CompleteSubscriptionsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autoinvoiceplusminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceprealertcount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertcountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceprealertcount' in table 'CompleteSubscriptionsView'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceprealertkind() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertkindColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceprealertkind' in table 'CompleteSubscriptionsView'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertkindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'CompleteSubscriptionsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property useremark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.useremarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'useremark' in table 'CompleteSubscriptionsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.useremarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'CompleteSubscriptionsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruleprodprices() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.overruleprodpricesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruleprodprices' in table 'CompleteSubscriptionsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.overruleprodpricesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledperiodnetprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.overruledperiodnetpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledperiodnetprice' in table 'CompleteSubscriptionsView' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.overruledperiodnetpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledintervalnetpirce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.overruledintervalnetpirceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledintervalnetpirce' in table 'CompleteSubscriptionsView'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.overruledintervalnetpirceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledvat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionsView.overruledvatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledvat' in table 'CompleteSubscriptionsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.overruledvatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayTypeName() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.PayTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.PayTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoicetimer() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionsView.autoinvoicetimerColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionsView.autoinvoicetimerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautocreateinvoiceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.autocreateinvoiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautocreateinvoiceNull()
            Me(Me.tableCompleteSubscriptionsView.autocreateinvoiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoicecountNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.autoinvoicecountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoicecountNull()
            Me(Me.tableCompleteSubscriptionsView.autoinvoicecountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceplusminNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.autoinvoiceplusminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceplusminNull()
            Me(Me.tableCompleteSubscriptionsView.autoinvoiceplusminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceprealertcountNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.autoinvoiceprealertcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceprealertcountNull()
            Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceprealertkindNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.autoinvoiceprealertkindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceprealertkindNull()
            Me(Me.tableCompleteSubscriptionsView.autoinvoiceprealertkindColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableCompleteSubscriptionsView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsuseremarkNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.useremarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetuseremarkNull()
            Me(Me.tableCompleteSubscriptionsView.useremarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCompleteSubscriptionsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruleprodpricesNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.overruleprodpricesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruleprodpricesNull()
            Me(Me.tableCompleteSubscriptionsView.overruleprodpricesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledperiodnetpriceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.overruledperiodnetpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledperiodnetpriceNull()
            Me(Me.tableCompleteSubscriptionsView.overruledperiodnetpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledintervalnetpirceNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.overruledintervalnetpirceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledintervalnetpirceNull()
            Me(Me.tableCompleteSubscriptionsView.overruledintervalnetpirceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
