Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Reporting_Compl_InvoiceAndProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporting_Compl_InvoiceAndProducts As Reporting_Compl_InvoiceAndProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Reporting_Compl_InvoiceAndProducts' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Reporting_Compl_InvoiceAndProducts' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Reporting_Compl_InvoiceAndProduc"& _ 
                            "ts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Reporting_Compl_InvoiceAndProducts' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Reporting_Compl_InvoiceAndProdu"& _ 
                            "cts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Reporting_Compl_InvoiceAndProducts' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Reporting_Compl_InvoiceAndProducts' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Reporting_Compl_InvoiceAndProducts' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Reporting_Compl_InvoiceAndProducts'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Reporting_Compl_InvoiceAndProducts' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentName() As String
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.PaymentNameColumn),String)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.PaymentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrepaidPaymentName() As String
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.PrepaidPaymentNameColumn),String)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.PrepaidPaymentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Out_Product_Id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.Out_Product_IdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Out_Product_Id' in table 'Reporting_Compl_InvoiceAndProducts' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.Out_Product_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Reporting_Compl_InvoiceAndProducts' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.out_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_price' in table 'Reporting_Compl_InvoiceAndProducts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.out_taxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_id' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.Prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prod_id' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.Prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Code' in table 'Reporting_Compl_InvoiceAndProducts' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Reporting_Compl_InvoiceAndProducts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name' in table 'Reporting_Compl_InvoiceAndProducts' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Reporting_Compl_InvoiceAndProducts' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'Reporting_Compl_InvoiceAndProducts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'Reporting_Compl_InvoiceAndProducts' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'Reporting_Compl_InvoiceAndProducts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Reporting_Compl_InvoiceAndProducts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Reporting_Compl_InvoiceAndProducts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Reporting_Compl_InvoiceAndProducts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.war_daysColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
