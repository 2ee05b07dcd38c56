Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Reporting_Compl_InvoiceAndProductsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property In_Quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.In_QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In_Quantity' in table 'Reporting_Compl_InvoiceAndProducts' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.In_QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_RemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Remark' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_InvId() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_InvIdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_InvId' in table 'Reporting_Compl_InvoiceAndProducts' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_InvIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_netinprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_netinpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_netinprice' in table 'Reporting_Compl_InvoiceAndProduc"& _ 
                            "ts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_intax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_intaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_intax' in table 'Reporting_Compl_InvoiceAndProducts' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_intaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_remark' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_discount_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_discount_amount' in table 'Reporting_Compl_InvoiceAnd"& _ 
                            "Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_discount_percent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_percentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_discount_percent' in table 'Reporting_Compl_InvoiceAn"& _ 
                            "dProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_percentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispayed_dateNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.payed_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpayed_dateNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.payed_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_amountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_amountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paytypeNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_paytypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paytypeNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_paytypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOut_Product_IdNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.Out_Product_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOut_Product_IdNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.Out_Product_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_priceNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_priceNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_idNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.InProd_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_idNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProd_idNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.Prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProd_idNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.Prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_CodeNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.Product_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_CodeNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_NameNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.Product_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_NameNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.outtaxrateColumn)
        End Function
        
    End Class
    
End Class
