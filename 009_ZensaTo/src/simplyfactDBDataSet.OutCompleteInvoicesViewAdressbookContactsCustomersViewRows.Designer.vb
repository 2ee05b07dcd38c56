Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Out_CompleteInvoicesViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOut_CompleteInvoicesView As Out_CompleteInvoicesViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Out_CompleteInvoicesView' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Out_CompleteInvoicesView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Out_CompleteInvoicesView' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayTypeName() As String
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.PayTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.PayTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.prepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'Out_CompleteInvoicesView' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'Out_CompleteInvoicesView' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.prepaid_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_amount' in table 'Out_CompleteInvoicesView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.prepaid_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paytype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.prepaid_paytypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paytype' in table 'Out_CompleteInvoicesView' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.prepaid_paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrepaidPaymentName() As String
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.PrepaidPaymentNameColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.PrepaidPaymentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property created_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.created_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'created_datetime' in table 'Out_CompleteInvoicesView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.created_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property altered_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.altered_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'altered_datetime' in table 'Out_CompleteInvoicesView' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.altered_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableOut_CompleteInvoicesView.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispayed_dateNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.payed_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpayed_dateNull()
            Me(Me.tableOut_CompleteInvoicesView.payed_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOut_CompleteInvoicesView.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOut_CompleteInvoicesView.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOut_CompleteInvoicesView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOut_CompleteInvoicesView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOut_CompleteInvoicesView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableOut_CompleteInvoicesView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableOut_CompleteInvoicesView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableOut_CompleteInvoicesView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableOut_CompleteInvoicesView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableOut_CompleteInvoicesView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableOut_CompleteInvoicesView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableOut_CompleteInvoicesView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableOut_CompleteInvoicesView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableOut_CompleteInvoicesView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableOut_CompleteInvoicesView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableOut_CompleteInvoicesView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableOut_CompleteInvoicesView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableOut_CompleteInvoicesView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableOut_CompleteInvoicesView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableOut_CompleteInvoicesView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableOut_CompleteInvoicesView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableOut_CompleteInvoicesView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableOut_CompleteInvoicesView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableOut_CompleteInvoicesView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableOut_CompleteInvoicesView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableOut_CompleteInvoicesView.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableOut_CompleteInvoicesView.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_amountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.prepaid_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_amountNull()
            Me(Me.tableOut_CompleteInvoicesView.prepaid_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paytypeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.prepaid_paytypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paytypeNull()
            Me(Me.tableOut_CompleteInvoicesView.prepaid_paytypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreated_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.created_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreated_datetimeNull()
            Me(Me.tableOut_CompleteInvoicesView.created_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaltered_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesView.altered_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaltered_datetimeNull()
            Me(Me.tableOut_CompleteInvoicesView.altered_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdressbookRow
        Inherits Global.System.Data.DataRow
        
        Private tableAdressbook As AdressbookDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAdressbook = CType(Me.Table,AdressbookDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableAdressbook.idColumn),Long)
            End Get
            Set
                Me(Me.tableAdressbook.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableAdressbook.nameColumn),String)
            End Get
            Set
                Me(Me.tableAdressbook.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property email() As String
            Get
                Return CType(Me(Me.tableAdressbook.emailColumn),String)
            End Get
            Set
                Me(Me.tableAdressbook.emailColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ContactsCustomersViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableContactsCustomersView As ContactsCustomersViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableContactsCustomersView = CType(Me.Table,ContactsCustomersViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableContactsCustomersView.idColumn),Long)
            End Get
            Set
                Me(Me.tableContactsCustomersView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Try 
                    Return CType(Me(Me.tableContactsCustomersView.nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'name' in table 'ContactsCustomersView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableContactsCustomersView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contacttype() As Long
            Get
                Return CType(Me(Me.tableContactsCustomersView.contacttypeColumn),Long)
            End Get
            Set
                Me(Me.tableContactsCustomersView.contacttypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contactName() As String
            Get
                Return CType(Me(Me.tableContactsCustomersView.contactNameColumn),String)
            End Get
            Set
                Me(Me.tableContactsCustomersView.contactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnameNull() As Boolean
            Return Me.IsNull(Me.tableContactsCustomersView.nameColumn)
        End Function
        
    End Class
    
End Class
