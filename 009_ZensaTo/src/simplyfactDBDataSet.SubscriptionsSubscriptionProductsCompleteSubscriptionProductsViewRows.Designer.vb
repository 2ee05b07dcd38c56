Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SubscriptionsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruleprodprices() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.overruleprodpricesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruleprodprices' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.overruleprodpricesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledperiodnetprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.overruledperiodnetpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledperiodnetprice' in table 'Subscriptions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.overruledperiodnetpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledintervalnetpirce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.overruledintervalnetpirceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledintervalnetpirce' in table 'Subscriptions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.overruledintervalnetpirceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property overruledvat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.overruledvatColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overruledvat' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.overruledvatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceprealertcount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autoinvoiceprealertcountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceprealertcount' in table 'Subscriptions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autoinvoiceprealertcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoicetimer() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autoinvoicetimerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoicetimer' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autoinvoicetimerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directdebit() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.directdebitColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directdebit' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.directdebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscriptions_Customers")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscriptions_Customers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentTypesRow() As PaymentTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscriptions_PaymentTypes")),PaymentTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscriptions_PaymentTypes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautocreateinvoiceNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autocreateinvoiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautocreateinvoiceNull()
            Me(Me.tableSubscriptions.autocreateinvoiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoicecountNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autoinvoicecountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoicecountNull()
            Me(Me.tableSubscriptions.autoinvoicecountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceplusminNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autoinvoiceplusminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceplusminNull()
            Me(Me.tableSubscriptions.autoinvoiceplusminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceprealertkindNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autoinvoiceprealertkindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceprealertkindNull()
            Me(Me.tableSubscriptions.autoinvoiceprealertkindColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableSubscriptions.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsuseremarkNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.useremarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetuseremarkNull()
            Me(Me.tableSubscriptions.useremarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableSubscriptions.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruleprodpricesNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.overruleprodpricesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruleprodpricesNull()
            Me(Me.tableSubscriptions.overruleprodpricesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledperiodnetpriceNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.overruledperiodnetpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledperiodnetpriceNull()
            Me(Me.tableSubscriptions.overruledperiodnetpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledintervalnetpirceNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.overruledintervalnetpirceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledintervalnetpirceNull()
            Me(Me.tableSubscriptions.overruledintervalnetpirceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledvatNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.overruledvatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledvatNull()
            Me(Me.tableSubscriptions.overruledvatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoiceprealertcountNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autoinvoiceprealertcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoiceprealertcountNull()
            Me(Me.tableSubscriptions.autoinvoiceprealertcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsautoinvoicetimerNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.autoinvoicetimerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetautoinvoicetimerNull()
            Me(Me.tableSubscriptions.autoinvoicetimerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectdebitNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptions.directdebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectdebitNull()
            Me(Me.tableSubscriptions.directdebitColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Subscription_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscription_Products As Subscription_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscription_Products = CType(Me.Table,Subscription_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSubscription_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscription_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscription_id() As Long
            Get
                Return CType(Me(Me.tableSubscription_Products.subscription_idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscription_Products.subscription_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_id() As Long
            Get
                Return CType(Me(Me.tableSubscription_Products.product_idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscription_Products.product_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Subscription_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Products.taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tax' in table 'Subscription_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Products.taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Subscription_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSubscription_Products.net_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_price' in table 'Subscription_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscription_Products.net_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscription_Products_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscription_Products_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockProductsViewRow() As StockProductsViewRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscription_Products_Products1")),StockProductsViewRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscription_Products_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscription_Products_Products2")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscription_Products_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscription_Products_Products3")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscription_Products_Products3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Subscription_Products_Products4")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Subscription_Products_Products4"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableSubscription_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Products.taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxNull()
            Me(Me.tableSubscription_Products.taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableSubscription_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_priceNull() As Boolean
            Return Me.IsNull(Me.tableSubscription_Products.net_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_priceNull()
            Me(Me.tableSubscription_Products.net_priceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CompleteSubscriptionProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableCompleteSubscriptionProductsView As CompleteSubscriptionProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompleteSubscriptionProductsView = CType(Me.Table,CompleteSubscriptionProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscription_id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsView.subscription_idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.subscription_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsView.product_idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.product_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'CompleteSubscriptionProductsView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.net_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_price' in table 'CompleteSubscriptionProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.net_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tax' in table 'CompleteSubscriptionProductsView' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'CompleteSubscriptionProductsView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'CompleteSubscriptionProductsView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'CompleteSubscriptionProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'CompleteSubscriptionProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'CompleteSubscriptionProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'CompleteSubscriptionProductsView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'CompleteSubscriptionProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'CompleteSubscriptionProductsView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsView.war_yearsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
