Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Creditnotes_CompleteViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableCreditnotes_CompleteView As Creditnotes_CompleteViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Creditnotes_CompleteView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Creditnotes_CompleteView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Creditnotes_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Creditnotes_CompleteView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Creditnotes_CompleteView' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Creditnotes_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Creditnotes_CompleteView' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Creditnotes_CompleteView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Creditnotes_CompleteView' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnote_nr() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.creditnote_nrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnote_nr' in table 'Creditnotes_CompleteView' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.creditnote_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableCreditnotes_CompleteView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCreditnotes_CompleteView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableCreditnotes_CompleteView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableCreditnotes_CompleteView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableCreditnotes_CompleteView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableCreditnotes_CompleteView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableCreditnotes_CompleteView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableCreditnotes_CompleteView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableCreditnotes_CompleteView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableCreditnotes_CompleteView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableCreditnotes_CompleteView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableCreditnotes_CompleteView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableCreditnotes_CompleteView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableCreditnotes_CompleteView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableCreditnotes_CompleteView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableCreditnotes_CompleteView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableCreditnotes_CompleteView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableCreditnotes_CompleteView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableCreditnotes_CompleteView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableCreditnotes_CompleteView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableCreditnotes_CompleteView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableCreditnotes_CompleteView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableCreditnotes_CompleteView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreditnote_nrNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes_CompleteView.creditnote_nrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreditnote_nrNull()
            Me(Me.tableCreditnotes_CompleteView.creditnote_nrColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SubscriptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscriptions As SubscriptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscriptions = CType(Me.Table,SubscriptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSubscriptions.idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptions.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableSubscriptions.customerColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptions.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tableSubscriptions.startdateColumn),Date)
            End Get
            Set
                Me(Me.tableSubscriptions.startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property periodcount() As Integer
            Get
                Return CType(Me(Me.tableSubscriptions.periodcountColumn),Integer)
            End Get
            Set
                Me(Me.tableSubscriptions.periodcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intervalcount() As Integer
            Get
                Return CType(Me(Me.tableSubscriptions.intervalcountColumn),Integer)
            End Get
            Set
                Me(Me.tableSubscriptions.intervalcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intervalkind() As String
            Get
                Return CType(Me(Me.tableSubscriptions.intervalkindColumn),String)
            End Get
            Set
                Me(Me.tableSubscriptions.intervalkindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableSubscriptions.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptions.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property topaywithindays() As Integer
            Get
                Return CType(Me(Me.tableSubscriptions.topaywithindaysColumn),Integer)
            End Get
            Set
                Me(Me.tableSubscriptions.topaywithindaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autocreateinvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autocreateinvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autocreateinvoice' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autocreateinvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoicecount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autoinvoicecountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoicecount' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autoinvoicecountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceplusmin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autoinvoiceplusminColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceplusmin' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autoinvoiceplusminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autoinvoiceprealertkind() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.autoinvoiceprealertkindColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'autoinvoiceprealertkind' in table 'Subscriptions' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.autoinvoiceprealertkindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property useremark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.useremarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'useremark' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.useremarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptions.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Subscriptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptions.remarkColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
