Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CountriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCountries As CountriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCountries = CType(Me.Table,CountriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableCountries.codeColumn),String)
            End Get
            Set
                Me(Me.tableCountries.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCountries.nameColumn),String)
            End Get
            Set
                Me(Me.tableCountries.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCustomersRows() As CustomersRow()
            If (Me.Table.ChildRelations("FK_Customers_Countries") Is Nothing) Then
                Return New CustomersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Customers_Countries")),CustomersRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSuppliersRows() As SuppliersRow()
            If (Me.Table.ChildRelations("FK_Suppliers_Countries") Is Nothing) Then
                Return New SuppliersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Suppliers_Countries")),SuppliersRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCustomersRowsByFK_Customers_Countries1() As CustomersRow()
            If (Me.Table.ChildRelations("FK_Customers_Countries1") Is Nothing) Then
                Return New CustomersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Customers_Countries1")),CustomersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SectorsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSectors As SectorsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSectors = CType(Me.Table,SectorsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSectors.idColumn),Long)
            End Get
            Set
                Me(Me.tableSectors.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableSectors.nameColumn),String)
            End Get
            Set
                Me(Me.tableSectors.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCustomersRows() As CustomersRow()
            If (Me.Table.ChildRelations("FK_Customers_Sectors") Is Nothing) Then
                Return New CustomersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Customers_Sectors")),CustomersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BanksRow
        Inherits Global.System.Data.DataRow
        
        Private tableBanks As BanksDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBanks = CType(Me.Table,BanksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableBanks.idColumn),Long)
            End Get
            Set
                Me(Me.tableBanks.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableBanks.nameColumn),String)
            End Get
            Set
                Me(Me.tableBanks.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bic() As String
            Get
                Try 
                    Return CType(Me(Me.tableBanks.bicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bic' in table 'Banks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBanks.bicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbicNull() As Boolean
            Return Me.IsNull(Me.tableBanks.bicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbicNull()
            Me(Me.tableBanks.bicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCustomersRows() As CustomersRow()
            If (Me.Table.ChildRelations("FK_Customers_Banks") Is Nothing) Then
                Return New CustomersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Customers_Banks")),CustomersRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSuppliersRows() As SuppliersRow()
            If (Me.Table.ChildRelations("FK_Suppliers_Banks") Is Nothing) Then
                Return New SuppliersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Suppliers_Banks")),SuppliersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PaymentTypesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePaymentTypes As PaymentTypesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaymentTypes = CType(Me.Table,PaymentTypesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablePaymentTypes.idColumn),Long)
            End Get
            Set
                Me(Me.tablePaymentTypes.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tablePaymentTypes.nameColumn),String)
            End Get
            Set
                Me(Me.tablePaymentTypes.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCustomersRows() As CustomersRow()
            If (Me.Table.ChildRelations("FK_Customers_PaymentTypes") Is Nothing) Then
                Return New CustomersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Customers_PaymentTypes")),CustomersRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_InvoiceRows() As In_InvoiceRow()
            If (Me.Table.ChildRelations("FK_In_Invoice_PaymentTypes") Is Nothing) Then
                Return New In_InvoiceRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Invoice_PaymentTypes")),In_InvoiceRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOut_InvoiceRows() As Out_InvoiceRow()
            If (Me.Table.ChildRelations("FK_Out_Invoice_PaymentTypes") Is Nothing) Then
                Return New Out_InvoiceRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Out_Invoice_PaymentTypes")),Out_InvoiceRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscriptionsRows() As SubscriptionsRow()
            If (Me.Table.ChildRelations("FK_Subscriptions_PaymentTypes") Is Nothing) Then
                Return New SubscriptionsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscriptions_PaymentTypes")),SubscriptionsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ContactTypesRow
        Inherits Global.System.Data.DataRow
        
        Private tableContactTypes As ContactTypesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableContactTypes = CType(Me.Table,ContactTypesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableContactTypes.idColumn),Long)
            End Get
            Set
                Me(Me.tableContactTypes.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableContactTypes.nameColumn),String)
            End Get
            Set
                Me(Me.tableContactTypes.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetContactsRows() As ContactsRow()
            If (Me.Table.ChildRelations("FK_Contacts_ContactTypes") Is Nothing) Then
                Return New ContactsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Contacts_ContactTypes")),ContactsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSupplierContactsRows() As SupplierContactsRow()
            If (Me.Table.ChildRelations("FK_SupplierContacts_ContactTypes") Is Nothing) Then
                Return New SupplierContactsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SupplierContacts_ContactTypes")),SupplierContactsRow())
            End If
        End Function
    End Class
    
    Partial Public Class CustomersRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCustomers = CType(Me.Table,CustomersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCustomers.idColumn),Long)
            End Get
            Set
                Me(Me.tableCustomers.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableCustomers.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableCustomers.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCustomers.nameColumn),String)
            End Get
            Set
                Me(Me.tableCustomers.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableCustomers.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableCustomers.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableCustomers.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableCustomers.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomers.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Customers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomers.remarksColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class SuppliersRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property suppliersince() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.suppliersinceColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'suppliersince' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.suppliersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSuppliers.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Suppliers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSuppliers.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BanksRow() As BanksRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Suppliers_Banks")),BanksRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Suppliers_Banks"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountriesRow() As CountriesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Suppliers_Countries")),CountriesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Suppliers_Countries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableSuppliers.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableSuppliers.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableSuppliers.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableSuppliers.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableSuppliers.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableSuppliers.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableSuppliers.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssuppliersinceNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.suppliersinceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsuppliersinceNull()
            Me(Me.tableSuppliers.suppliersinceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableSuppliers.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableSuppliers.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableSuppliers.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableSuppliers.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableSuppliers.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSupplierContactsRows() As SupplierContactsRow()
            If (Me.Table.ChildRelations("FK_SupplierContacts_SupplierContacts") Is Nothing) Then
                Return New SupplierContactsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SupplierContacts_SupplierContacts")),SupplierContactsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_InvoiceRows() As In_InvoiceRow()
            If (Me.Table.ChildRelations("FK_In_Invoice_Suppliers") Is Nothing) Then
                Return New In_InvoiceRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Invoice_Suppliers")),In_InvoiceRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProducts As ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProducts = CType(Me.Table,ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableProducts.idColumn),Long)
            End Get
            Set
                Me(Me.tableProducts.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableProducts.codeColumn),String)
            End Get
            Set
                Me(Me.tableProducts.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableProducts.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableProducts.nameColumn),String)
            End Get
            Set
                Me(Me.tableProducts.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableProducts.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProducts.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProducts.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProducts.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProducts.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProducts.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableProducts.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableProducts.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableProducts.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableProducts.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableProducts.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableProducts.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableProducts.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableProducts.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableProducts.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableProducts.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableProducts.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableProducts.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableProducts.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableProducts.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableProducts.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableProducts.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableProducts.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableProducts.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableProducts.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableProducts.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_ProductsRows() As In_ProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products") Is Nothing) Then
                Return New In_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products")),In_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOffert_ProductsRows() As Offert_ProductsRow()
            If (Me.Table.ChildRelations("FK_Offert_Products_Products") Is Nothing) Then
                Return New Offert_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Offert_Products_Products")),Offert_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscription_ProductsRows() As Subscription_ProductsRow()
            If (Me.Table.ChildRelations("FK_Subscription_Products_Products") Is Nothing) Then
                Return New Subscription_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscription_Products_Products")),Subscription_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOrder_ProductsRows() As Order_ProductsRow()
            If (Me.Table.ChildRelations("FK_Order_Products_Order_Products") Is Nothing) Then
                Return New Order_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Order_Products_Order_Products")),Order_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkfiche_ProductsRows() As Workfiche_ProductsRow()
            If (Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products") Is Nothing) Then
                Return New Workfiche_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products")),Workfiche_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetUsedProductsRows() As UsedProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products5") Is Nothing) Then
                Return New UsedProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products5")),UsedProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CurrenciesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCurrencies As CurrenciesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCurrencies = CType(Me.Table,CurrenciesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCurrencies.idColumn),Long)
            End Get
            Set
                Me(Me.tableCurrencies.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCurrencies.nameColumn),String)
            End Get
            Set
                Me(Me.tableCurrencies.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property symbol() As String
            Get
                Return CType(Me(Me.tableCurrencies.symbolColumn),String)
            End Get
            Set
                Me(Me.tableCurrencies.symbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property value() As Double
            Get
                Return CType(Me(Me.tableCurrencies.valueColumn),Double)
            End Get
            Set
                Me(Me.tableCurrencies.valueColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BookyearsRow
        Inherits Global.System.Data.DataRow
        
        Private tableBookyears As BookyearsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBookyears = CType(Me.Table,BookyearsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableBookyears.idColumn),Long)
            End Get
            Set
                Me(Me.tableBookyears.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableBookyears.nameColumn),String)
            End Get
            Set
                Me(Me.tableBookyears.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tableBookyears.startdateColumn),Date)
            End Get
            Set
                Me(Me.tableBookyears.startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enddate() As String
            Get
                Return CType(Me(Me.tableBookyears.enddateColumn),String)
            End Get
            Set
                Me(Me.tableBookyears.enddateColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class In_InvoiceRow
        Inherits Global.System.Data.DataRow
        
        Private tableIn_Invoice As In_InvoiceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIn_Invoice = CType(Me.Table,In_InvoiceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableIn_Invoice.idColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Invoice.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableIn_Invoice.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Invoice.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property supplier() As Long
            Get
                Return CType(Me(Me.tableIn_Invoice.supplierColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Invoice.supplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableIn_Invoice.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_Invoice.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Return CType(Me(Me.tableIn_Invoice.payedColumn),Boolean)
            End Get
            Set
                Me(Me.tableIn_Invoice.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paydate() As Date
            Get
                Return CType(Me(Me.tableIn_Invoice.paydateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_Invoice.paydateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableIn_Invoice.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Invoice.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableIn_Invoice.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_Invoice.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIn_Invoice.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'In_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Invoice.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIn_Invoice.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'In_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Invoice.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIn_Invoice.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'In_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Invoice.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIn_Invoice.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'In_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Invoice.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableIn_Invoice.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'In_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Invoice.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentTypesRow() As PaymentTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Invoice_PaymentTypes")),PaymentTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Invoice_PaymentTypes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SuppliersRow() As SuppliersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Invoice_Suppliers")),SuppliersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Invoice_Suppliers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableIn_Invoice.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableIn_Invoice.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableIn_Invoice.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableIn_Invoice.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableIn_Invoice.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableIn_Invoice.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableIn_Invoice.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableIn_Invoice.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableIn_Invoice.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableIn_Invoice.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class In_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableIn_Products As In_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIn_Products = CType(Me.Table,In_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableIn_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableIn_Products.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableIn_Products.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_in_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIn_Products.net_in_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_in_price' in table 'In_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_Products.net_in_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockProductsViewRow() As StockProductsViewRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products1")),StockProductsViewRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products2")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products3")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products4")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products4"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableIn_Products.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableIn_Products.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableIn_Products.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableIn_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableIn_Products.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableIn_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_in_priceNull() As Boolean
            Return Me.IsNull(Me.tableIn_Products.net_in_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_in_priceNull()
            Me(Me.tableIn_Products.net_in_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOut_ProductsRows() As Out_ProductsRow()
            If (Me.Table.ChildRelations("FK_Out_Products_In_Products") Is Nothing) Then
                Return New Out_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Out_Products_In_Products")),Out_ProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InCompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableInCompleteProductsView As InCompleteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInCompleteProductsView = CType(Me.Table,InCompleteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableInCompleteProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableInCompleteProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableInCompleteProductsView.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableInCompleteProductsView.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'name' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_in_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInCompleteProductsView.net_in_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_in_price' in table 'InCompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInCompleteProductsView.net_in_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableInCompleteProductsView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableInCompleteProductsView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableInCompleteProductsView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableInCompleteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableInCompleteProductsView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableInCompleteProductsView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableInCompleteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnameNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnameNull()
            Me(Me.tableInCompleteProductsView.nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableInCompleteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableInCompleteProductsView.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableInCompleteProductsView.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableInCompleteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableInCompleteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_in_priceNull() As Boolean
            Return Me.IsNull(Me.tableInCompleteProductsView.net_in_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_in_priceNull()
            Me(Me.tableInCompleteProductsView.net_in_priceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Offert_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableOffert_Products As Offert_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOffert_Products = CType(Me.Table,Offert_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOffert_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableOffert_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableOffert_Products.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableOffert_Products.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property offert_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.offert_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'offert_id' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.offert_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert_Products.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Offert_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_Products.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Products_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Products_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockProductsViewRow() As StockProductsViewRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Products_Products1")),StockProductsViewRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Products_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Products_Products2")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Products_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Products_Products3")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Products_Products3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Products_Products4")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Products_Products4"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isoffert_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.offert_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setoffert_idNull()
            Me(Me.tableOffert_Products.offert_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOffert_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableOffert_Products.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOffert_Products.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOffert_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert_Products.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOffert_Products.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Out_InvoiceRow
        Inherits Global.System.Data.DataRow
        
        Private tableOut_Invoice As Out_InvoiceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOut_Invoice = CType(Me.Table,Out_InvoiceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOut_Invoice.idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_Invoice.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableOut_Invoice.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableOut_Invoice.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOut_Invoice.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOut_Invoice.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableOut_Invoice.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_Invoice.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOut_Invoice.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_Invoice.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.payed_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed_date' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.payed_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableOut_Invoice.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableOut_Invoice.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.prepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.prepaid_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_amount' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.prepaid_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paytype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_Invoice.prepaid_paytypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paytype' in table 'Out_Invoice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Invoice.prepaid_paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Out_Invoice_Customer")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Out_Invoice_Customer"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentTypesRow() As PaymentTypesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Out_Invoice_PaymentTypes")),PaymentTypesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Out_Invoice_PaymentTypes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableOut_Invoice.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispayed_dateNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.payed_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpayed_dateNull()
            Me(Me.tableOut_Invoice.payed_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOut_Invoice.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOut_Invoice.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOut_Invoice.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOut_Invoice.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOut_Invoice.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableOut_Invoice.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableOut_Invoice.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_amountNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.prepaid_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_amountNull()
            Me(Me.tableOut_Invoice.prepaid_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paytypeNull() As Boolean
            Return Me.IsNull(Me.tableOut_Invoice.prepaid_paytypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paytypeNull()
            Me(Me.tableOut_Invoice.prepaid_paytypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetInvoiceRemindersRows() As InvoiceRemindersRow()
            If (Me.Table.ChildRelations("FK_InvoiceReminders_Out_Invoice") Is Nothing) Then
                Return New InvoiceRemindersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_InvoiceReminders_Out_Invoice")),InvoiceRemindersRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Out_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableOut_Products As Out_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOut_Products = CType(Me.Table,Out_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOut_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.out_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_price' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.out_taxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property discount_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.discount_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'discount_amount' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.discount_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property discount_percent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_Products.discount_percentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'discount_percent' in table 'Out_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_Products.discount_percentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property In_ProductsRow() As In_ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Out_Products_In_Products")),In_ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Out_Products_In_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockOutViewRow() As StockOutViewRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Out_Products_In_Products1")),StockOutViewRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Out_Products_In_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Out_Products_In_Products2")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Out_Products_In_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableOut_Products.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOut_Products.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOut_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_priceNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_priceNull()
            Me(Me.tableOut_Products.out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOut_Products.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOut_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdiscount_amountNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.discount_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdiscount_amountNull()
            Me(Me.tableOut_Products.discount_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdiscount_percentNull() As Boolean
            Return Me.IsNull(Me.tableOut_Products.discount_percentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdiscount_percentNull()
            Me(Me.tableOut_Products.discount_percentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCreditnote_productsRows() As Creditnote_productsRow()
            If (Me.Table.ChildRelations("FK_Creditnote_products_Creditnote_products") Is Nothing) Then
                Return New Creditnote_productsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Creditnote_products_Creditnote_products")),Creditnote_productsRow())
            End If
        End Function
    End Class
    
    Partial Public Class Out_CompleteInvoicesViewRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOut_CompleteInvoicesView = CType(Me.Table,Out_CompleteInvoicesViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutInvId() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.OutInvIdColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.OutInvIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.payed_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed_date' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.payed_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Out_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesView.del_adress_countryColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class ContactsCustomersViewRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnameNull()
            Me(Me.tableContactsCustomersView.nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class In_CompleteInvoicesViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableIn_CompleteInvoicesView As In_CompleteInvoicesViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIn_CompleteInvoicesView = CType(Me.Table,In_CompleteInvoicesViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.idColumn),Long)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property supplier() As Long
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.supplierColumn),Long)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.supplierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.payedColumn),Boolean)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paydate() As Date
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.paydateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.paydateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableIn_CompleteInvoicesView.nameColumn),String)
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIn_CompleteInvoicesView.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'In_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIn_CompleteInvoicesView.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'In_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIn_CompleteInvoicesView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'In_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIn_CompleteInvoicesView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'In_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableIn_CompleteInvoicesView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'In_CompleteInvoicesView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIn_CompleteInvoicesView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableIn_CompleteInvoicesView.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableIn_CompleteInvoicesView.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableIn_CompleteInvoicesView.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableIn_CompleteInvoicesView.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableIn_CompleteInvoicesView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableIn_CompleteInvoicesView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableIn_CompleteInvoicesView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableIn_CompleteInvoicesView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableIn_CompleteInvoicesView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableIn_CompleteInvoicesView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OffertRow
        Inherits Global.System.Data.DataRow
        
        Private tableOffert As OffertDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOffert = CType(Me.Table,OffertDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOffert.idColumn),Long)
            End Get
            Set
                Me(Me.tableOffert.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOffert.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOffert.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert.order_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'order_id' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.order_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property offert_date() As Date
            Get
                Return CType(Me(Me.tableOffert.offert_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOffert.offert_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOffert.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOffert.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOffert.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOffert.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Offert' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Offert_Customers")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Offert_Customers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isorder_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert.order_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setorder_idNull()
            Me(Me.tableOffert.order_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOffert.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOffert.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOffert.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOffert.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOffert.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOffert.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOffert.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOffert.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOffert.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOffert.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Offert_CompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOffert_CompleteProductsView As Offert_CompleteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOffert_CompleteProductsView = CType(Me.Table,Offert_CompleteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOffert_CompleteProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableOffert_CompleteProductsView.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property offert_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.offert_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'offert_id' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.offert_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.in_quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_quantity' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.in_quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_product_netprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.in_product_netpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_product_netprice' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.in_product_netpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.in_prod_remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_remark' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.in_prod_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableOffert_CompleteProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOffert_CompleteProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.product_netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_netinprice' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.product_netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.product_in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_in_tax' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.product_in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_net_out() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.product_net_outColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_net_out' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.product_net_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.product_out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_out_tax' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.product_out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOffert_CompleteProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Offert_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOffert_CompleteProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOffert_CompleteProductsView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isoffert_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.offert_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setoffert_idNull()
            Me(Me.tableOffert_CompleteProductsView.offert_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOffert_CompleteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableOffert_CompleteProductsView.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOffert_CompleteProductsView.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOffert_CompleteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableOffert_CompleteProductsView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_quantityNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.in_quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_quantityNull()
            Me(Me.tableOffert_CompleteProductsView.in_quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableOffert_CompleteProductsView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_product_netpriceNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.in_product_netpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_product_netpriceNull()
            Me(Me.tableOffert_CompleteProductsView.in_product_netpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableOffert_CompleteProductsView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.in_prod_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_remarkNull()
            Me(Me.tableOffert_CompleteProductsView.in_prod_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableOffert_CompleteProductsView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableOffert_CompleteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableOffert_CompleteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_netinpriceNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.product_netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_netinpriceNull()
            Me(Me.tableOffert_CompleteProductsView.product_netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_in_taxNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.product_in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_in_taxNull()
            Me(Me.tableOffert_CompleteProductsView.product_in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_net_outNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.product_net_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_net_outNull()
            Me(Me.tableOffert_CompleteProductsView.product_net_outColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_out_taxNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.product_out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_out_taxNull()
            Me(Me.tableOffert_CompleteProductsView.product_out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableOffert_CompleteProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableOffert_CompleteProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableOffert_CompleteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableOffert_CompleteProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableOffert_CompleteProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Offerts_CompleteViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOfferts_CompleteView As Offerts_CompleteViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOfferts_CompleteView = CType(Me.Table,Offerts_CompleteViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.order_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'order_id' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.order_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property offert_date() As Date
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.offert_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.offert_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableOfferts_CompleteView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOfferts_CompleteView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Offerts_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOfferts_CompleteView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isorder_idNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.order_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setorder_idNull()
            Me(Me.tableOfferts_CompleteView.order_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOfferts_CompleteView.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOfferts_CompleteView.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOfferts_CompleteView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOfferts_CompleteView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOfferts_CompleteView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableOfferts_CompleteView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableOfferts_CompleteView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableOfferts_CompleteView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableOfferts_CompleteView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableOfferts_CompleteView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableOfferts_CompleteView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableOfferts_CompleteView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableOfferts_CompleteView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableOfferts_CompleteView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableOfferts_CompleteView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableOfferts_CompleteView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableOfferts_CompleteView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableOfferts_CompleteView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableOfferts_CompleteView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableOfferts_CompleteView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableOfferts_CompleteView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableOfferts_CompleteView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableOfferts_CompleteView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableOfferts_CompleteView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableOfferts_CompleteView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableOfferts_CompleteView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CreditnotesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCreditnotes As CreditnotesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCreditnotes = CType(Me.Table,CreditnotesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCreditnotes.idColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnotes.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableCreditnotes.customerColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnotes.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableCreditnotes.dateColumn),Date)
            End Get
            Set
                Me(Me.tableCreditnotes.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnote_nr() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.creditnote_nrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnote_nr' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.creditnote_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Creditnotes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Creditnotes_Customers")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Creditnotes_Customers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableCreditnotes.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCreditnotes.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableCreditnotes.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreditnote_nrNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.creditnote_nrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreditnote_nrNull()
            Me(Me.tableCreditnotes.creditnote_nrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableCreditnotes.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableCreditnotes.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableCreditnotes.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Creditnote_productsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCreditnote_products As Creditnote_productsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCreditnote_products = CType(Me.Table,Creditnote_productsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCreditnote_products.idColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnote_products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnote_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCreditnote_products.creditnote_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnote_id' in table 'Creditnote_products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnote_products.creditnote_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_prod_id() As Long
            Get
                Return CType(Me(Me.tableCreditnote_products.out_prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnote_products.out_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCreditnote_products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Creditnote_products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnote_products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCreditnote_products.net_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_price' in table 'Creditnote_products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnote_products.net_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCreditnote_products.taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tax' in table 'Creditnote_products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnote_products.taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnote_products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Creditnote_products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnote_products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Out_ProductsRow() As Out_ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Creditnote_products_Creditnote_products")),Out_ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Creditnote_products_Creditnote_products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreditnote_idNull() As Boolean
            Return Me.IsNull(Me.tableCreditnote_products.creditnote_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreditnote_idNull()
            Me(Me.tableCreditnote_products.creditnote_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableCreditnote_products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableCreditnote_products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_priceNull() As Boolean
            Return Me.IsNull(Me.tableCreditnote_products.net_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_priceNull()
            Me(Me.tableCreditnote_products.net_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxNull() As Boolean
            Return Me.IsNull(Me.tableCreditnote_products.taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxNull()
            Me(Me.tableCreditnote_products.taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnote_products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCreditnote_products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Complete_CreditnoteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableComplete_CreditnoteProductsView As Complete_CreditnoteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComplete_CreditnoteProductsView = CType(Me.Table,Complete_CreditnoteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditNoteProductId() As Long
            Get
                Return CType(Me(Me.tableComplete_CreditnoteProductsView.CreditNoteProductIdColumn),Long)
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.CreditNoteProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnote_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.creditnote_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnote_id' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.creditnote_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_prod_id() As Long
            Get
                Return CType(Me(Me.tableComplete_CreditnoteProductsView.out_prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.out_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.net_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_price' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.net_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tax' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutInvoiceId() As Long
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.OutInvoiceIdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutInvoiceId' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.OutInvoiceIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProdQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.OutProdQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProdQuantity' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.OutProdQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductId() As Long
            Get
                Return CType(Me(Me.tableComplete_CreditnoteProductsView.ProductIdColumn),Long)
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.ProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableComplete_CreditnoteProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableComplete_CreditnoteProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableComplete_CreditnoteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Complete_CreditnoteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplete_CreditnoteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreditnote_idNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.creditnote_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreditnote_idNull()
            Me(Me.tableComplete_CreditnoteProductsView.creditnote_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableComplete_CreditnoteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_priceNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.net_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_priceNull()
            Me(Me.tableComplete_CreditnoteProductsView.net_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxNull()
            Me(Me.tableComplete_CreditnoteProductsView.taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableComplete_CreditnoteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutInvoiceIdNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.OutInvoiceIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutInvoiceIdNull()
            Me(Me.tableComplete_CreditnoteProductsView.OutInvoiceIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableComplete_CreditnoteProductsView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProdQuantityNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.OutProdQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProdQuantityNull()
            Me(Me.tableComplete_CreditnoteProductsView.OutProdQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableComplete_CreditnoteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableComplete_CreditnoteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableComplete_CreditnoteProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableComplete_CreditnoteProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableComplete_CreditnoteProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableComplete_CreditnoteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableComplete_CreditnoteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class Creditnotes_CompleteViewRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCreditnotes_CompleteView = CType(Me.Table,Creditnotes_CompleteViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditnoteId() As Long
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.CreditnoteIdColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.CreditnoteIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.dateColumn),Date)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.nameColumn),String)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableCreditnotes_CompleteView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnotes_CompleteView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Creditnotes_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnotes_CompleteView.adress_zipColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class CompleteSubscriptionsViewRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoverruledvatNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionsView.overruledvatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoverruledvatNull()
            Me(Me.tableCompleteSubscriptionsView.overruledvatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Out_CompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOut_CompleteProductsView As Out_CompleteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOut_CompleteProductsView = CType(Me.Table,Out_CompleteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.out_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_price' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.out_taxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_id() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteProductsView.InProd_idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.InProd_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prod_id() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteProductsView.Prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.Prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableOut_CompleteProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOut_CompleteProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property In_Quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.In_QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'In_Quantity' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.In_QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_InvId() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.InProd_InvIdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_InvId' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.InProd_InvIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_netinprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.InProd_netinpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_netinprice' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.InProd_netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProd_intax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.InProd_intaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InProd_intax' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.InProd_intaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.OutProd_remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_remark' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.OutProd_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_discount_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.OutProd_discount_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_discount_amount' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.OutProd_discount_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_discount_percent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteProductsView.OutProd_discount_percentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_discount_percent' in table 'Out_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteProductsView.OutProd_discount_percentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableOut_CompleteProductsView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOut_CompleteProductsView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOut_CompleteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_priceNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_priceNull()
            Me(Me.tableOut_CompleteProductsView.out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOut_CompleteProductsView.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableOut_CompleteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableOut_CompleteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableOut_CompleteProductsView.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableOut_CompleteProductsView.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableOut_CompleteProductsView.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableOut_CompleteProductsView.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableOut_CompleteProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableOut_CompleteProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableOut_CompleteProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableOut_CompleteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIn_QuantityNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.In_QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIn_QuantityNull()
            Me(Me.tableOut_CompleteProductsView.In_QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableOut_CompleteProductsView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOut_CompleteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_InvIdNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.InProd_InvIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_InvIdNull()
            Me(Me.tableOut_CompleteProductsView.InProd_InvIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_netinpriceNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.InProd_netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_netinpriceNull()
            Me(Me.tableOut_CompleteProductsView.InProd_netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_intaxNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.InProd_intaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_intaxNull()
            Me(Me.tableOut_CompleteProductsView.InProd_intaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableOut_CompleteProductsView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.OutProd_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_remarkNull()
            Me(Me.tableOut_CompleteProductsView.OutProd_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_discount_amountNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.OutProd_discount_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_discount_amountNull()
            Me(Me.tableOut_CompleteProductsView.OutProd_discount_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_discount_percentNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteProductsView.OutProd_discount_percentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_discount_percentNull()
            Me(Me.tableOut_CompleteProductsView.OutProd_discount_percentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InvoiceRemindersRow
        Inherits Global.System.Data.DataRow
        
        Private tableInvoiceReminders As InvoiceRemindersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInvoiceReminders = CType(Me.Table,InvoiceRemindersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableInvoiceReminders.idColumn),Long)
            End Get
            Set
                Me(Me.tableInvoiceReminders.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableInvoiceReminders.dateColumn),Date)
            End Get
            Set
                Me(Me.tableInvoiceReminders.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_inv_id() As Long
            Get
                Return CType(Me(Me.tableInvoiceReminders.out_inv_idColumn),Long)
            End Get
            Set
                Me(Me.tableInvoiceReminders.out_inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInvoiceReminders.surchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'surcharge' in table 'InvoiceReminders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInvoiceReminders.surchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Out_InvoiceRow() As Out_InvoiceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_InvoiceReminders_Out_Invoice")),Out_InvoiceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_InvoiceReminders_Out_Invoice"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssurchargeNull() As Boolean
            Return Me.IsNull(Me.tableInvoiceReminders.surchargeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsurchargeNull()
            Me(Me.tableInvoiceReminders.surchargeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class directdebitsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledirectdebits As directdebitsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledirectdebits = CType(Me.Table,directdebitsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tabledirectdebits.idColumn),Long)
            End Get
            Set
                Me(Me.tabledirectdebits.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitnr() As String
            Get
                Return CType(Me(Me.tabledirectdebits.debitnrColumn),String)
            End Get
            Set
                Me(Me.tabledirectdebits.debitnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tabledirectdebits.customerColumn),Long)
            End Get
            Set
                Me(Me.tabledirectdebits.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitkey() As String
            Get
                Return CType(Me(Me.tabledirectdebits.debitkeyColumn),String)
            End Get
            Set
                Me(Me.tabledirectdebits.debitkeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tabledirectdebits.startdateColumn),Date)
            End Get
            Set
                Me(Me.tabledirectdebits.startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnr() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledirectdebits.creditnrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnr' in table 'directdebits' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledirectdebits.creditnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_customers_directdebits")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_customers_directdebits"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscreditnrNull() As Boolean
            Return Me.IsNull(Me.tabledirectdebits.creditnrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcreditnrNull()
            Me(Me.tabledirectdebits.creditnrColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DirectDebits_CompleteViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableDirectDebits_CompleteView As DirectDebits_CompleteViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDirectDebits_CompleteView = CType(Me.Table,DirectDebits_CompleteViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.idColumn),Long)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitnr() As String
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.debitnrColumn),String)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.debitnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitkey() As String
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.debitkeyColumn),String)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.debitkeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.startdateColumn),Date)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerId() As Long
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.CustomerIdColumn),Long)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.CustomerIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.nameColumn),String)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnr() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.creditnrColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditnr' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.creditnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnumber() As String
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.creditnumberColumn),String)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.creditnumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditiban() As String
            Get
                Return CType(Me(Me.tableDirectDebits_CompleteView.creditibanColumn),String)
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.creditibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableDirectDebits_CompleteView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'DirectDebits_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDirectDebits_CompleteView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableDirectDebits_CompleteView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableDirectDebits_CompleteView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableDirectDebits_CompleteView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableDirectDebits_CompleteView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableDirectDebits_CompleteView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableDirectDebits_CompleteView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableDirectDebits_CompleteView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableDirectDebits_CompleteView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableDirectDebits_CompleteView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableDirectDebits_CompleteView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableDirectDebits_CompleteView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableDirectDebits_CompleteView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDirectDebits_CompleteView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableDirectDebits_CompleteView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableDirectDebits_CompleteView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableDirectDebits_CompleteView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableDirectDebits_CompleteView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableDirectDebits_CompleteView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableDirectDebits_CompleteView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableDirectDebits_CompleteView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscreditnrNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.creditnrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcreditnrNull()
            Me(Me.tableDirectDebits_CompleteView.creditnrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableDirectDebits_CompleteView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableDirectDebits_CompleteView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class directdebits_SmallByCustomerRow
        Inherits Global.System.Data.DataRow
        
        Private tabledirectdebits_SmallByCustomer As directdebits_SmallByCustomerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledirectdebits_SmallByCustomer = CType(Me.Table,directdebits_SmallByCustomerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tabledirectdebits_SmallByCustomer.idColumn),Long)
            End Get
            Set
                Me(Me.tabledirectdebits_SmallByCustomer.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitnr() As String
            Get
                Return CType(Me(Me.tabledirectdebits_SmallByCustomer.debitnrColumn),String)
            End Get
            Set
                Me(Me.tabledirectdebits_SmallByCustomer.debitnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property debitkey() As String
            Get
                Return CType(Me(Me.tabledirectdebits_SmallByCustomer.debitkeyColumn),String)
            End Get
            Set
                Me(Me.tabledirectdebits_SmallByCustomer.debitkeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startdate() As Date
            Get
                Return CType(Me(Me.tabledirectdebits_SmallByCustomer.startdateColumn),Date)
            End Get
            Set
                Me(Me.tabledirectdebits_SmallByCustomer.startdateColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Customer_HolidaysRow
        Inherits Global.System.Data.DataRow
        
        Private tableCustomer_Holidays As Customer_HolidaysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCustomer_Holidays = CType(Me.Table,Customer_HolidaysDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCustomer_Holidays.idColumn),Long)
            End Get
            Set
                Me(Me.tableCustomer_Holidays.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCustomer_Holidays.customerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'customer' in table 'Customer_Holidays' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer_Holidays.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableCustomer_Holidays.dateColumn),Date)
            End Get
            Set
                Me(Me.tableCustomer_Holidays.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer_Holidays.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Customer_Holidays' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer_Holidays.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscustomerNull() As Boolean
            Return Me.IsNull(Me.tableCustomer_Holidays.customerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcustomerNull()
            Me(Me.tableCustomer_Holidays.customerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCustomer_Holidays.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCustomer_Holidays.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OrderRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrder As OrderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrder = CType(Me.Table,OrderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOrder.idColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOrder.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_date() As Date
            Get
                Return CType(Me(Me.tableOrder.order_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOrder.order_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expectation_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrder.expectation_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expectation_date' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.expectation_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delivered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder.deliveredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delivered' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.deliveredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property deliverynote_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder.deliverynote_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'deliverynote_id' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.deliverynote_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder.invoice_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invoice_id' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.invoice_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder.prepaidColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property isprepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder.isprepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isprepaid' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.isprepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrder.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paymenttype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder.prepaid_paymenttypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paymenttype' in table 'Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder.prepaid_paymenttypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Customers")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Customers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isexpectation_dateNull() As Boolean
            Return Me.IsNull(Me.tableOrder.expectation_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setexpectation_dateNull()
            Me(Me.tableOrder.expectation_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOrder.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOrder.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOrder.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOrder.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOrder.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOrder.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOrder.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOrder.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOrder.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOrder.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdeliveredNull() As Boolean
            Return Me.IsNull(Me.tableOrder.deliveredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdeliveredNull()
            Me(Me.tableOrder.deliveredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdeliverynote_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder.deliverynote_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdeliverynote_idNull()
            Me(Me.tableOrder.deliverynote_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinvoice_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder.invoice_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinvoice_idNull()
            Me(Me.tableOrder.invoice_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOrder.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableOrder.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsisprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOrder.isprepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetisprepaidNull()
            Me(Me.tableOrder.isprepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableOrder.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableOrder.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paymenttypeNull() As Boolean
            Return Me.IsNull(Me.tableOrder.prepaid_paymenttypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paymenttypeNull()
            Me(Me.tableOrder.prepaid_paymenttypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Order_ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrder_Products As Order_ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrder_Products = CType(Me.Table,Order_ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOrder_Products.idColumn),Long)
            End Get
            Set
                Me(Me.tableOrder_Products.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableOrder_Products.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableOrder_Products.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.order_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'order_id' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.order_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_Products.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Order_Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_Products.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Products_Order_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Products_Order_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockProductsViewRow() As StockProductsViewRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Products_Order_Products1")),StockProductsViewRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Products_Order_Products1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Products_Order_Products2")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Products_Order_Products2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Products_Order_Products3")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Products_Order_Products3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedProductsRow() As UsedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Order_Products_Order_Products4")),UsedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Order_Products_Order_Products4"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOrder_Products.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isorder_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.order_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setorder_idNull()
            Me(Me.tableOrder_Products.order_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOrder_Products.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableOrder_Products.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOrder_Products.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOrder_Products.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOrder_Products.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Order_CompleteProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrder_CompleteProductsView As Order_CompleteProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrder_CompleteProductsView = CType(Me.Table,Order_CompleteProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOrder_CompleteProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableOrder_CompleteProductsView.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.order_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'order_id' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.order_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_out_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.net_out_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_out_price' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.net_out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.in_quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_quantity' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.in_quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_product_netprice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.in_product_netpriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_product_netprice' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.in_product_netpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.in_prod_remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_remark' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.in_prod_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableOrder_CompleteProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOrder_CompleteProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.product_netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_netinprice' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.product_netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.product_in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_in_tax' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.product_in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_net_out() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.product_net_outColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_net_out' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.product_net_outColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_out_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.product_out_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_out_tax' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.product_out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrder_CompleteProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'Order_CompleteProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrder_CompleteProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableOrder_CompleteProductsView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isorder_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.order_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setorder_idNull()
            Me(Me.tableOrder_CompleteProductsView.order_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableOrder_CompleteProductsView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_out_priceNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.net_out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_out_priceNull()
            Me(Me.tableOrder_CompleteProductsView.net_out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableOrder_CompleteProductsView.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOrder_CompleteProductsView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableOrder_CompleteProductsView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_quantityNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.in_quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_quantityNull()
            Me(Me.tableOrder_CompleteProductsView.in_quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableOrder_CompleteProductsView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_product_netpriceNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.in_product_netpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_product_netpriceNull()
            Me(Me.tableOrder_CompleteProductsView.in_product_netpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableOrder_CompleteProductsView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.in_prod_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_remarkNull()
            Me(Me.tableOrder_CompleteProductsView.in_prod_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableOrder_CompleteProductsView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableOrder_CompleteProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableOrder_CompleteProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_netinpriceNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.product_netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_netinpriceNull()
            Me(Me.tableOrder_CompleteProductsView.product_netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_in_taxNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.product_in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_in_taxNull()
            Me(Me.tableOrder_CompleteProductsView.product_in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_net_outNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.product_net_outColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_net_outNull()
            Me(Me.tableOrder_CompleteProductsView.product_net_outColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_out_taxNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.product_out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_out_taxNull()
            Me(Me.tableOrder_CompleteProductsView.product_out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableOrder_CompleteProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableOrder_CompleteProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableOrder_CompleteProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableOrder_CompleteProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableOrder_CompleteProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Orders_CompleteViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrders_CompleteView As Orders_CompleteViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrders_CompleteView = CType(Me.Table,Orders_CompleteViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOrders_CompleteView.idColumn),Long)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOrders_CompleteView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_date() As Date
            Get
                Return CType(Me(Me.tableOrders_CompleteView.order_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.order_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expectation_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.expectation_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expectation_date' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.expectation_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delivered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.deliveredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delivered' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.deliveredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property deliverynote_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.deliverynote_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'deliverynote_id' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.deliverynote_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.invoice_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invoice_id' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.invoice_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.prepaidColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableOrders_CompleteView.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOrders_CompleteView.nameColumn),String)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableOrders_CompleteView.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.vatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vat' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.vatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_street' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_zip' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_city' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adress_country' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_street() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.del_adress_streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_street' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.del_adress_streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.del_adress_zipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_zip' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.del_adress_zipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_city() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.del_adress_cityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_city' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.del_adress_cityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del_adress_country() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.del_adress_countryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del_adress_country' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.del_adress_countryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customersince() As Date
            Get
                Return CType(Me(Me.tableOrders_CompleteView.customersinceColumn),Date)
            End Get
            Set
                Me(Me.tableOrders_CompleteView.customersinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sector() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.sectorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sector' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.sectorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankaccount() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.bankaccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankaccount' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.bankaccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankiban() As String
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.bankibanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankiban' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.bankibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bankbank() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.bankbankColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankbank' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.bankbankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentmethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.paymentmethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentmethod' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.paymentmethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property isprepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.isprepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isprepaid' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.isprepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paymenttype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOrders_CompleteView.prepaid_paymenttypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paymenttype' in table 'Orders_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOrders_CompleteView.prepaid_paymenttypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isexpectation_dateNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.expectation_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setexpectation_dateNull()
            Me(Me.tableOrders_CompleteView.expectation_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableOrders_CompleteView.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableOrders_CompleteView.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableOrders_CompleteView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableOrders_CompleteView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOrders_CompleteView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdeliveredNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.deliveredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdeliveredNull()
            Me(Me.tableOrders_CompleteView.deliveredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdeliverynote_idNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.deliverynote_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdeliverynote_idNull()
            Me(Me.tableOrders_CompleteView.deliverynote_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinvoice_idNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.invoice_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinvoice_idNull()
            Me(Me.tableOrders_CompleteView.invoice_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableOrders_CompleteView.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableOrders_CompleteView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableOrders_CompleteView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableOrders_CompleteView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableOrders_CompleteView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableOrders_CompleteView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableOrders_CompleteView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableOrders_CompleteView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableOrders_CompleteView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableOrders_CompleteView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableOrders_CompleteView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableOrders_CompleteView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableOrders_CompleteView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableOrders_CompleteView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableOrders_CompleteView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableOrders_CompleteView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableOrders_CompleteView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableOrders_CompleteView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableOrders_CompleteView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableOrders_CompleteView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableOrders_CompleteView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsisprepaidNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.isprepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetisprepaidNull()
            Me(Me.tableOrders_CompleteView.isprepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableOrders_CompleteView.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paymenttypeNull() As Boolean
            Return Me.IsNull(Me.tableOrders_CompleteView.prepaid_paymenttypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paymenttypeNull()
            Me(Me.tableOrders_CompleteView.prepaid_paymenttypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CreditnrsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCreditnrs As CreditnrsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCreditnrs = CType(Me.Table,CreditnrsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCreditnrs.idColumn),Long)
            End Get
            Set
                Me(Me.tableCreditnrs.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditnr() As String
            Get
                Return CType(Me(Me.tableCreditnrs.creditnrColumn),String)
            End Get
            Set
                Me(Me.tableCreditnrs.creditnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditiban() As String
            Get
                Return CType(Me(Me.tableCreditnrs.creditibanColumn),String)
            End Get
            Set
                Me(Me.tableCreditnrs.creditibanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCreditnrs.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Creditnrs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCreditnrs.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableCreditnrs.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableCreditnrs.remarkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class Reporting_Compl_InvoiceAndProductsRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporting_Compl_InvoiceAndProducts = CType(Me.Table,Reporting_Compl_InvoiceAndProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutInvId() As Long
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.OutInvIdColumn),Long)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.OutInvIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.customerColumn),Long)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.payed_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed_date' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.payed_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_amount' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paytype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_paytypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paytype' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.prepaid_paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.idColumn),Long)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enabled() As Boolean
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.enabledColumn),Boolean)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.enabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'Reporting_Compl_InvoiceAndProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableReporting_Compl_InvoiceAndProducts.nameColumn),String)
            End Get
            Set
                Me(Me.tableReporting_Compl_InvoiceAndProducts.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIn_QuantityNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.In_QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIn_QuantityNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.In_QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_RemarkNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.Product_RemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_RemarkNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.Product_RemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_InvIdNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.InProd_InvIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_InvIdNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_InvIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_netinpriceNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.InProd_netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_netinpriceNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProd_intaxNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.InProd_intaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProd_intaxNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.InProd_intaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_remarkNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_remarkNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_discount_amountNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_discount_amountNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_discount_percentNull() As Boolean
            Return Me.IsNull(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_percentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_discount_percentNull()
            Me(Me.tableReporting_Compl_InvoiceAndProducts.OutProd_discount_percentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class StockViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableStockView As StockViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStockView = CType(Me.Table,StockViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableStockView.idColumn),Long)
            End Get
            Set
                Me(Me.tableStockView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Return CType(Me(Me.tableStockView.prod_idColumn),Long)
            End Get
            Set
                Me(Me.tableStockView.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStockView.inv_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inv_id' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.inv_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStockView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_Id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutProd_IdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_Id' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutProd_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_Invid() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutProd_InvidColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_Invid' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutProd_InvidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStockView.in_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_prod_id' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.in_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_Quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutProd_QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_Quantity' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutProd_QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_tax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.out_taxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_tax' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.out_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutProd_Remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutProd_RemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutProd_Remark' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutProd_RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStockView.out_prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_prod_id' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.out_prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.net_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_price' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.net_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tax' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'code' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'name' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStockView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCreditQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockView.TotalCreditQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCreditQuantity' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.TotalCreditQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_in_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.net_in_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_in_price' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.net_in_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property out_price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.out_priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'out_price' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.out_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutTotalNet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutTotalNetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutTotalNet' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutTotalNetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutTotalVat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutTotalVatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutTotalVat' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutTotalVatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutTotalComplete() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.OutTotalCompleteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutTotalComplete' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.OutTotalCompleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InTotalNet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.InTotalNetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InTotalNet' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.InTotalNetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InTotalVat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.InTotalVatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InTotalVat' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.InTotalVatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InTotalComplete() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockView.InTotalCompleteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InTotalComplete' in table 'StockView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockView.InTotalCompleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinv_idNull() As Boolean
            Return Me.IsNull(Me.tableStockView.inv_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinv_idNull()
            Me(Me.tableStockView.inv_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableStockView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableStockView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableStockView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableStockView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableStockView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableStockView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableStockView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableStockView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableStockView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableStockView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_IdNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutProd_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_IdNull()
            Me(Me.tableStockView.OutProd_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_InvidNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutProd_InvidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_InvidNull()
            Me(Me.tableStockView.OutProd_InvidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableStockView.in_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_prod_idNull()
            Me(Me.tableStockView.in_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_QuantityNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutProd_QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_QuantityNull()
            Me(Me.tableStockView.OutProd_QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_taxNull() As Boolean
            Return Me.IsNull(Me.tableStockView.out_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_taxNull()
            Me(Me.tableStockView.out_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutProd_RemarkNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutProd_RemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutProd_RemarkNull()
            Me(Me.tableStockView.OutProd_RemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_prod_idNull() As Boolean
            Return Me.IsNull(Me.tableStockView.out_prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_prod_idNull()
            Me(Me.tableStockView.out_prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_priceNull() As Boolean
            Return Me.IsNull(Me.tableStockView.net_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_priceNull()
            Me(Me.tableStockView.net_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxNull() As Boolean
            Return Me.IsNull(Me.tableStockView.taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxNull()
            Me(Me.tableStockView.taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableStockView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableStockView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableStockView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableStockView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnameNull() As Boolean
            Return Me.IsNull(Me.tableStockView.nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnameNull()
            Me(Me.tableStockView.nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableStockView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableStockView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableStockView.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableStockView.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableStockView.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableStockView.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableStockView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableStockView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalCreditQuantityNull() As Boolean
            Return Me.IsNull(Me.tableStockView.TotalCreditQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalCreditQuantityNull()
            Me(Me.tableStockView.TotalCreditQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_in_priceNull() As Boolean
            Return Me.IsNull(Me.tableStockView.net_in_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_in_priceNull()
            Me(Me.tableStockView.net_in_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isout_priceNull() As Boolean
            Return Me.IsNull(Me.tableStockView.out_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setout_priceNull()
            Me(Me.tableStockView.out_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutTotalNetNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutTotalNetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutTotalNetNull()
            Me(Me.tableStockView.OutTotalNetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutTotalVatNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutTotalVatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutTotalVatNull()
            Me(Me.tableStockView.OutTotalVatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutTotalCompleteNull() As Boolean
            Return Me.IsNull(Me.tableStockView.OutTotalCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutTotalCompleteNull()
            Me(Me.tableStockView.OutTotalCompleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInTotalNetNull() As Boolean
            Return Me.IsNull(Me.tableStockView.InTotalNetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInTotalNetNull()
            Me(Me.tableStockView.InTotalNetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInTotalVatNull() As Boolean
            Return Me.IsNull(Me.tableStockView.InTotalVatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInTotalVatNull()
            Me(Me.tableStockView.InTotalVatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInTotalCompleteNull() As Boolean
            Return Me.IsNull(Me.tableStockView.InTotalCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInTotalCompleteNull()
            Me(Me.tableStockView.InTotalCompleteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class StockOutViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableStockOutView As StockOutViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStockOutView = CType(Me.Table,StockOutViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableStockOutView.idColumn),Long)
            End Get
            Set
                Me(Me.tableStockOutView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.quantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'quantity' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.quantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SoldProducts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.SoldProductsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SoldProducts' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.SoldProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditProductsQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.CreditProductsQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditProductsQuantity' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.CreditProductsQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableQuantity() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.AvailableQuantityColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableQuantity' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.AvailableQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property in_tax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.in_taxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'in_tax' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.in_taxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.manualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manual' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.manualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableStockOutView.codeColumn),String)
            End Get
            Set
                Me(Me.tableStockOutView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableStockOutView.nameColumn),String)
            End Get
            Set
                Me(Me.tableStockOutView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serial() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.serialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'serial' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.serialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property net_in_price() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockOutView.net_in_priceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'net_in_price' in table 'StockOutView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockOutView.net_in_priceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsquantityNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.quantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetquantityNull()
            Me(Me.tableStockOutView.quantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSoldProductsNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.SoldProductsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSoldProductsNull()
            Me(Me.tableStockOutView.SoldProductsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditProductsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.CreditProductsQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditProductsQuantityNull()
            Me(Me.tableStockOutView.CreditProductsQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableQuantityNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.AvailableQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableQuantityNull()
            Me(Me.tableStockOutView.AvailableQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isin_taxNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.in_taxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setin_taxNull()
            Me(Me.tableStockOutView.in_taxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableStockOutView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanualNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.manualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanualNull()
            Me(Me.tableStockOutView.manualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableStockOutView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableStockOutView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableStockOutView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsserialNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.serialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetserialNull()
            Me(Me.tableStockOutView.serialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnet_in_priceNull() As Boolean
            Return Me.IsNull(Me.tableStockOutView.net_in_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnet_in_priceNull()
            Me(Me.tableStockOutView.net_in_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOut_ProductsRows() As Out_ProductsRow()
            If (Me.Table.ChildRelations("FK_Out_Products_In_Products1") Is Nothing) Then
                Return New Out_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Out_Products_In_Products1")),Out_ProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class StockProductsViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableStockProductsView As StockProductsViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStockProductsView = CType(Me.Table,StockProductsViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableStockProductsView.idColumn),Long)
            End Get
            Set
                Me(Me.tableStockProductsView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableStockProductsView.codeColumn),String)
            End Get
            Set
                Me(Me.tableStockProductsView.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableStockProductsView.nameColumn),String)
            End Get
            Set
                Me(Me.tableStockProductsView.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalInProducts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.TotalInProductsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalInProducts' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.TotalInProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalOutProducts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.TotalOutProductsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOutProducts' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.TotalOutProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditProductsQuantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.CreditProductsQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditProductsQuantity' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.CreditProductsQuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalAvailable() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStockProductsView.TotalAvailableColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalAvailable' in table 'StockProductsView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStockProductsView.TotalAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableStockProductsView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableStockProductsView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableStockProductsView.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableStockProductsView.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableStockProductsView.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableStockProductsView.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableStockProductsView.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableStockProductsView.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableStockProductsView.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableStockProductsView.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalInProductsNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.TotalInProductsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalInProductsNull()
            Me(Me.tableStockProductsView.TotalInProductsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalOutProductsNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.TotalOutProductsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalOutProductsNull()
            Me(Me.tableStockProductsView.TotalOutProductsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditProductsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.CreditProductsQuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditProductsQuantityNull()
            Me(Me.tableStockProductsView.CreditProductsQuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalAvailableNull() As Boolean
            Return Me.IsNull(Me.tableStockProductsView.TotalAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalAvailableNull()
            Me(Me.tableStockProductsView.TotalAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_ProductsRows() As In_ProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products1") Is Nothing) Then
                Return New In_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products1")),In_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOffert_ProductsRows() As Offert_ProductsRow()
            If (Me.Table.ChildRelations("FK_Offert_Products_Products1") Is Nothing) Then
                Return New Offert_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Offert_Products_Products1")),Offert_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscription_ProductsRows() As Subscription_ProductsRow()
            If (Me.Table.ChildRelations("FK_Subscription_Products_Products1") Is Nothing) Then
                Return New Subscription_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscription_Products_Products1")),Subscription_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOrder_ProductsRows() As Order_ProductsRow()
            If (Me.Table.ChildRelations("FK_Order_Products_Order_Products1") Is Nothing) Then
                Return New Order_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Order_Products_Order_Products1")),Order_ProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class IllegalStockViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableIllegalStockView As IllegalStockViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIllegalStockView = CType(Me.Table,IllegalStockViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableIllegalStockView.idColumn),Long)
            End Get
            Set
                Me(Me.tableIllegalStockView.idColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SoldViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableSoldView As SoldViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSoldView = CType(Me.Table,SoldViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSoldView.idColumn),Long)
            End Get
            Set
                Me(Me.tableSoldView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableSoldView.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableSoldView.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableSoldView.customerColumn),Long)
            End Get
            Set
                Me(Me.tableSoldView.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableSoldView.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableSoldView.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableSoldView.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableSoldView.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.payed_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed_date' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.payed_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableSoldView.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableSoldView.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property percent_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.percent_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'percent_discount' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.percent_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property amount_discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.amount_discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'amount_discount' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.amount_discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property taxfree() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.taxfreeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxfree' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.taxfreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_remark() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.use_remarkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_remark' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.use_remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.prepaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.prepaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.prepaid_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_date' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.prepaid_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.prepaid_amountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_amount' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.prepaid_amountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prepaid_paytype() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.prepaid_paytypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prepaid_paytype' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.prepaid_paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotalNet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.SubTotalNetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotalNet' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.SubTotalNetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotalVat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.SubTotalVatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotalVat' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.SubTotalVatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotalComplete() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldView.SubTotalCompleteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotalComplete' in table 'SoldView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldView.SubTotalCompleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableSoldView.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispayed_dateNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.payed_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpayed_dateNull()
            Me(Me.tableSoldView.payed_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispercent_discountNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.percent_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpercent_discountNull()
            Me(Me.tableSoldView.percent_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isamount_discountNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.amount_discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setamount_discountNull()
            Me(Me.tableSoldView.amount_discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstaxfreeNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.taxfreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettaxfreeNull()
            Me(Me.tableSoldView.taxfreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_remarkNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.use_remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_remarkNull()
            Me(Me.tableSoldView.use_remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableSoldView.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprepaidNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.prepaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprepaidNull()
            Me(Me.tableSoldView.prepaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_dateNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.prepaid_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_dateNull()
            Me(Me.tableSoldView.prepaid_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_amountNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.prepaid_amountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_amountNull()
            Me(Me.tableSoldView.prepaid_amountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprepaid_paytypeNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.prepaid_paytypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprepaid_paytypeNull()
            Me(Me.tableSoldView.prepaid_paytypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalNetNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.SubTotalNetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalNetNull()
            Me(Me.tableSoldView.SubTotalNetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalVatNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.SubTotalVatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalVatNull()
            Me(Me.tableSoldView.SubTotalVatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalCompleteNull() As Boolean
            Return Me.IsNull(Me.tableSoldView.SubTotalCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalCompleteNull()
            Me(Me.tableSoldView.SubTotalCompleteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OutInvoiceWithRemindersRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutInvoiceWithReminders As OutInvoiceWithRemindersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutInvoiceWithReminders = CType(Me.Table,OutInvoiceWithRemindersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOutInvoiceWithReminders.idColumn),Long)
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOutInvoiceWithReminders.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutInvoiceWithReminders.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'OutInvoiceWithReminders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReminderId() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOutInvoiceWithReminders.ReminderIdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReminderId' in table 'OutInvoiceWithReminders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.ReminderIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOutInvoiceWithReminders.dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'date' in table 'OutInvoiceWithReminders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableOutInvoiceWithReminders.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableOutInvoiceWithReminders.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableOutInvoiceWithReminders.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableOutInvoiceWithReminders.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReminderIdNull() As Boolean
            Return Me.IsNull(Me.tableOutInvoiceWithReminders.ReminderIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReminderIdNull()
            Me(Me.tableOutInvoiceWithReminders.ReminderIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdateNull() As Boolean
            Return Me.IsNull(Me.tableOutInvoiceWithReminders.dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdateNull()
            Me(Me.tableOutInvoiceWithReminders.dateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class subscription_products_pausedRow
        Inherits Global.System.Data.DataRow
        
        Private tablesubscription_products_paused As subscription_products_pausedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesubscription_products_paused = CType(Me.Table,subscription_products_pausedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablesubscription_products_paused.idColumn),Long)
            End Get
            Set
                Me(Me.tablesubscription_products_paused.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscriptionprod_id() As Long
            Get
                Return CType(Me(Me.tablesubscription_products_paused.subscriptionprod_idColumn),Long)
            End Get
            Set
                Me(Me.tablesubscription_products_paused.subscriptionprod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inpause() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablesubscription_products_paused.inpauseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inpause' in table 'subscription_products_paused' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablesubscription_products_paused.inpauseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tablesubscription_products_paused.dateColumn),Date)
            End Get
            Set
                Me(Me.tablesubscription_products_paused.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsinpauseNull() As Boolean
            Return Me.IsNull(Me.tablesubscription_products_paused.inpauseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetinpauseNull()
            Me(Me.tablesubscription_products_paused.inpauseColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CompleteSubscriptionProductsPausedViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableCompleteSubscriptionProductsPausedView As CompleteSubscriptionProductsPausedViewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompleteSubscriptionProductsPausedView = CType(Me.Table,CompleteSubscriptionProductsPausedViewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscription_id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.subscription_idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.subscription_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscriptionprod_id() As Long
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.subscriptionprod_idColumn),Long)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.subscriptionprod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inpause() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.inpauseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'inpause' in table 'CompleteSubscriptionProductsPausedView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.inpauseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As Date
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.dateColumn),Date)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property productcode() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.productcodeColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.productcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'CompleteSubscriptionProductsPausedView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property productname() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.productnameColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.productnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'CompleteSubscriptionProductsPausedView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customercode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.customercodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'customercode' in table 'CompleteSubscriptionProductsPausedView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.customercodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customername() As String
            Get
                Return CType(Me(Me.tableCompleteSubscriptionProductsPausedView.customernameColumn),String)
            End Get
            Set
                Me(Me.tableCompleteSubscriptionProductsPausedView.customernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsinpauseNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsPausedView.inpauseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetinpauseNull()
            Me(Me.tableCompleteSubscriptionProductsPausedView.inpauseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsPausedView.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableCompleteSubscriptionProductsPausedView.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsPausedView.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableCompleteSubscriptionProductsPausedView.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscustomercodeNull() As Boolean
            Return Me.IsNull(Me.tableCompleteSubscriptionProductsPausedView.customercodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcustomercodeNull()
            Me(Me.tableCompleteSubscriptionProductsPausedView.customercodeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EmployeesRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployees As EmployeesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployees = CType(Me.Table,EmployeesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableEmployees.idColumn),Long)
            End Get
            Set
                Me(Me.tableEmployees.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property firstname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployees.firstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'firstname' in table 'Employees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployees.firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lastname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployees.lastnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastname' in table 'Employees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployees.lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property employeenr() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployees.employeenrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'employeenr' in table 'Employees' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployees.employeenrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfirstnameNull() As Boolean
            Return Me.IsNull(Me.tableEmployees.firstnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfirstnameNull()
            Me(Me.tableEmployees.firstnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslastnameNull() As Boolean
            Return Me.IsNull(Me.tableEmployees.lastnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlastnameNull()
            Me(Me.tableEmployees.lastnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsemployeenrNull() As Boolean
            Return Me.IsNull(Me.tableEmployees.employeenrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetemployeenrNull()
            Me(Me.tableEmployees.employeenrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkficheRows() As WorkficheRow()
            If (Me.Table.ChildRelations("FK_workfiche_Employees") Is Nothing) Then
                Return New WorkficheRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_workfiche_Employees")),WorkficheRow())
            End If
        End Function
    End Class
    
    Partial Public Class WorkficheRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkfiche = CType(Me.Table,WorkficheDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableWorkfiche.idColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableWorkfiche.customerColumn),Long)
            End Get
            Set
                Me(Me.tableWorkfiche.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reg_date() As Date
            Get
                Return CType(Me(Me.tableWorkfiche.reg_dateColumn),Date)
            End Get
            Set
                Me(Me.tableWorkfiche.reg_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_executed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.is_executedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_executed' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.is_executedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property is_signed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.is_signedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'is_signed' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.is_signedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property employee() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.employeeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'employee' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.employeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property planned_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.planned_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'planned_date' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.planned_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property work_start() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.work_startColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'work_start' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.work_startColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property work_end() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.work_endColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'work_end' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.work_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property problem_description() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.problem_descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'problem_description' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.problem_descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property problem_solution() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche.problem_solutionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'problem_solution' in table 'Workfiche' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche.problem_solutionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomersRow() As CustomersRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_workfiche_Customers")),CustomersRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_workfiche_Customers"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeesRow() As EmployeesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_workfiche_Employees")),EmployeesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_workfiche_Employees"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_executedNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.is_executedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_executedNull()
            Me(Me.tableWorkfiche.is_executedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_signedNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.is_signedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_signedNull()
            Me(Me.tableWorkfiche.is_signedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsemployeeNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.employeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetemployeeNull()
            Me(Me.tableWorkfiche.employeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isplanned_dateNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.planned_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setplanned_dateNull()
            Me(Me.tableWorkfiche.planned_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswork_startNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche.work_startColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwork_startNull()
            Me(Me.tableWorkfiche.work_startColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class Workfiche_CompleteViewRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentterm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.paymenttermColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentterm' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.paymenttermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymentdiscount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.paymentdiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymentdiscount' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.paymentdiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paymenttax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.paymenttaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paymenttax' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.paymenttaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.EmployeeFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeFirstName' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.EmployeeFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.EmployeeLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeLastName' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.EmployeeLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property employeenr() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkfiche_CompleteView.employeenrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'employeenr' in table 'Workfiche_CompleteView' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkfiche_CompleteView.employeenrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_executedNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.is_executedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_executedNull()
            Me(Me.tableWorkfiche_CompleteView.is_executedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isis_signedNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.is_signedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setis_signedNull()
            Me(Me.tableWorkfiche_CompleteView.is_signedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsemployeeNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.employeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetemployeeNull()
            Me(Me.tableWorkfiche_CompleteView.employeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isplanned_dateNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.planned_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setplanned_dateNull()
            Me(Me.tableWorkfiche_CompleteView.planned_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswork_startNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.work_startColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwork_startNull()
            Me(Me.tableWorkfiche_CompleteView.work_startColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswork_endNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.work_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwork_endNull()
            Me(Me.tableWorkfiche_CompleteView.work_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproblem_descriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.problem_descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproblem_descriptionNull()
            Me(Me.tableWorkfiche_CompleteView.problem_descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproblem_solutionNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.problem_solutionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproblem_solutionNull()
            Me(Me.tableWorkfiche_CompleteView.problem_solutionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodeNull()
            Me(Me.tableWorkfiche_CompleteView.codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableWorkfiche_CompleteView.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvatNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.vatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvatNull()
            Me(Me.tableWorkfiche_CompleteView.vatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_streetNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_streetNull()
            Me(Me.tableWorkfiche_CompleteView.adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_zipNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_zipNull()
            Me(Me.tableWorkfiche_CompleteView.adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_cityNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_cityNull()
            Me(Me.tableWorkfiche_CompleteView.adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadress_countryNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadress_countryNull()
            Me(Me.tableWorkfiche_CompleteView.adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_streetNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.del_adress_streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_streetNull()
            Me(Me.tableWorkfiche_CompleteView.del_adress_streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_zipNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.del_adress_zipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_zipNull()
            Me(Me.tableWorkfiche_CompleteView.del_adress_zipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_cityNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.del_adress_cityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_cityNull()
            Me(Me.tableWorkfiche_CompleteView.del_adress_cityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdel_adress_countryNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.del_adress_countryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdel_adress_countryNull()
            Me(Me.tableWorkfiche_CompleteView.del_adress_countryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssectorNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.sectorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsectorNull()
            Me(Me.tableWorkfiche_CompleteView.sectorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.remarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableWorkfiche_CompleteView.remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankaccountNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.bankaccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankaccountNull()
            Me(Me.tableWorkfiche_CompleteView.bankaccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankibanNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.bankibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankibanNull()
            Me(Me.tableWorkfiche_CompleteView.bankibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbankbankNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.bankbankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbankbankNull()
            Me(Me.tableWorkfiche_CompleteView.bankbankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentmethodNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.paymentmethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentmethodNull()
            Me(Me.tableWorkfiche_CompleteView.paymentmethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttermNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.paymenttermColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttermNull()
            Me(Me.tableWorkfiche_CompleteView.paymenttermColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymentdiscountNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.paymentdiscountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymentdiscountNull()
            Me(Me.tableWorkfiche_CompleteView.paymentdiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaymenttaxNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.paymenttaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaymenttaxNull()
            Me(Me.tableWorkfiche_CompleteView.paymenttaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.EmployeeFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeFirstNameNull()
            Me(Me.tableWorkfiche_CompleteView.EmployeeFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeLastNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.EmployeeLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeLastNameNull()
            Me(Me.tableWorkfiche_CompleteView.EmployeeLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsemployeenrNull() As Boolean
            Return Me.IsNull(Me.tableWorkfiche_CompleteView.employeenrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetemployeenrNull()
            Me(Me.tableWorkfiche_CompleteView.employeenrColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SubscriptionUniqueProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscriptionUniqueProducts As SubscriptionUniqueProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscriptionUniqueProducts = CType(Me.Table,SubscriptionUniqueProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_id() As Long
            Get
                Return CType(Me(Me.tableSubscriptionUniqueProducts.product_idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptionUniqueProducts.product_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableSubscriptionUniqueProducts.codeColumn),String)
            End Get
            Set
                Me(Me.tableSubscriptionUniqueProducts.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptionUniqueProducts.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'SubscriptionUniqueProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptionUniqueProducts.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableSubscriptionUniqueProducts.nameColumn),String)
            End Get
            Set
                Me(Me.tableSubscriptionUniqueProducts.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubscriptionUniqueProducts.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'SubscriptionUniqueProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubscriptionUniqueProducts.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptionUniqueProducts.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableSubscriptionUniqueProducts.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableSubscriptionUniqueProducts.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableSubscriptionUniqueProducts.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SubscriptionIdsViewByProductRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscriptionIdsViewByProduct As SubscriptionIdsViewByProductDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscriptionIdsViewByProduct = CType(Me.Table,SubscriptionIdsViewByProductDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subscription_id() As Long
            Get
                Return CType(Me(Me.tableSubscriptionIdsViewByProduct.subscription_idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptionIdsViewByProduct.subscription_idColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SubscriptionsIdByDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubscriptionsIdByDate As SubscriptionsIdByDateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubscriptionsIdByDate = CType(Me.Table,SubscriptionsIdByDateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableSubscriptionsIdByDate.idColumn),Long)
            End Get
            Set
                Me(Me.tableSubscriptionsIdByDate.idColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class protectionRow
        Inherits Global.System.Data.DataRow
        
        Private tableprotection As protectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableprotection = CType(Me.Table,protectionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property user_protection() As String
            Get
                Try 
                    Return CType(Me(Me.tableprotection.user_protectionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'user_protection' in table 'protection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableprotection.user_protectionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property master_protection() As String
            Get
                Try 
                    Return CType(Me(Me.tableprotection.master_protectionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'master_protection' in table 'protection' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableprotection.master_protectionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuser_protectionNull() As Boolean
            Return Me.IsNull(Me.tableprotection.user_protectionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuser_protectionNull()
            Me(Me.tableprotection.user_protectionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismaster_protectionNull() As Boolean
            Return Me.IsNull(Me.tableprotection.master_protectionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmaster_protectionNull()
            Me(Me.tableprotection.master_protectionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductsExtensionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductsExtensions As ProductsExtensionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductsExtensions = CType(Me.Table,ProductsExtensionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableProductsExtensions.idColumn),Long)
            End Get
            Set
                Me(Me.tableProductsExtensions.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sku() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductsExtensions.skuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sku' in table 'ProductsExtensions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductsExtensions.skuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductsExtensions.manufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manufacturer' in table 'ProductsExtensions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductsExtensions.manufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property productfamily() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductsExtensions.productfamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'productfamily' in table 'ProductsExtensions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductsExtensions.productfamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property category() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductsExtensions.categoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'category' in table 'ProductsExtensions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductsExtensions.categoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsskuNull() As Boolean
            Return Me.IsNull(Me.tableProductsExtensions.skuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetskuNull()
            Me(Me.tableProductsExtensions.skuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanufacturerNull() As Boolean
            Return Me.IsNull(Me.tableProductsExtensions.manufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanufacturerNull()
            Me(Me.tableProductsExtensions.manufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductfamilyNull() As Boolean
            Return Me.IsNull(Me.tableProductsExtensions.productfamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductfamilyNull()
            Me(Me.tableProductsExtensions.productfamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscategoryNull() As Boolean
            Return Me.IsNull(Me.tableProductsExtensions.categoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcategoryNull()
            Me(Me.tableProductsExtensions.categoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_ProductsRows() As In_ProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products2") Is Nothing) Then
                Return New In_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products2")),In_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOffert_ProductsRows() As Offert_ProductsRow()
            If (Me.Table.ChildRelations("FK_Offert_Products_Products2") Is Nothing) Then
                Return New Offert_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Offert_Products_Products2")),Offert_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscription_ProductsRows() As Subscription_ProductsRow()
            If (Me.Table.ChildRelations("FK_Subscription_Products_Products2") Is Nothing) Then
                Return New Subscription_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscription_Products_Products2")),Subscription_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOrder_ProductsRows() As Order_ProductsRow()
            If (Me.Table.ChildRelations("FK_Order_Products_Order_Products2") Is Nothing) Then
                Return New Order_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Order_Products_Order_Products2")),Order_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkfiche_ProductsRows() As Workfiche_ProductsRow()
            If (Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products1") Is Nothing) Then
                Return New Workfiche_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products1")),Workfiche_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetUsedProductsRows() As UsedProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products6") Is Nothing) Then
                Return New UsedProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products6")),UsedProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ExtendedProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableExtendedProducts As ExtendedProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExtendedProducts = CType(Me.Table,ExtendedProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableExtendedProducts.idColumn),Long)
            End Get
            Set
                Me(Me.tableExtendedProducts.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property code() As String
            Get
                Return CType(Me(Me.tableExtendedProducts.codeColumn),String)
            End Get
            Set
                Me(Me.tableExtendedProducts.codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eancode() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.eancodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eancode' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.eancodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableExtendedProducts.nameColumn),String)
            End Get
            Set
                Me(Me.tableExtendedProducts.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.descriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'description' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netinprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.netinpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netinprice' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.netinpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.intaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intaxrate' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.intaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property netoutprice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.netoutpriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'netoutprice' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.netoutpriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property outtaxrate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.outtaxrateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'outtaxrate' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.outtaxrateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_years() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.war_yearsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_years' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.war_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_months() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.war_monthsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_months' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.war_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property war_days() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.war_daysColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'war_days' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.war_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nostockcount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.nostockcountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nostockcount' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.nostockcountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sku() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.skuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sku' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.skuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.manufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'manufacturer' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.manufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property productfamily() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.productfamilyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'productfamily' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.productfamilyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property category() As String
            Get
                Try 
                    Return CType(Me(Me.tableExtendedProducts.categoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'category' in table 'ExtendedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExtendedProducts.categoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseancodeNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.eancodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteancodeNull()
            Me(Me.tableExtendedProducts.eancodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescriptionNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.descriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescriptionNull()
            Me(Me.tableExtendedProducts.descriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetinpriceNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.netinpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetinpriceNull()
            Me(Me.tableExtendedProducts.netinpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsintaxrateNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.intaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetintaxrateNull()
            Me(Me.tableExtendedProducts.intaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnetoutpriceNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.netoutpriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnetoutpriceNull()
            Me(Me.tableExtendedProducts.netoutpriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsouttaxrateNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.outtaxrateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetouttaxrateNull()
            Me(Me.tableExtendedProducts.outtaxrateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_yearsNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.war_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_yearsNull()
            Me(Me.tableExtendedProducts.war_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_monthsNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.war_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_monthsNull()
            Me(Me.tableExtendedProducts.war_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswar_daysNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.war_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwar_daysNull()
            Me(Me.tableExtendedProducts.war_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnostockcountNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.nostockcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnostockcountNull()
            Me(Me.tableExtendedProducts.nostockcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsskuNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.skuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetskuNull()
            Me(Me.tableExtendedProducts.skuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmanufacturerNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.manufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmanufacturerNull()
            Me(Me.tableExtendedProducts.manufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductfamilyNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.productfamilyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductfamilyNull()
            Me(Me.tableExtendedProducts.productfamilyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscategoryNull() As Boolean
            Return Me.IsNull(Me.tableExtendedProducts.categoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcategoryNull()
            Me(Me.tableExtendedProducts.categoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_ProductsRows() As In_ProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products3") Is Nothing) Then
                Return New In_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products3")),In_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOffert_ProductsRows() As Offert_ProductsRow()
            If (Me.Table.ChildRelations("FK_Offert_Products_Products3") Is Nothing) Then
                Return New Offert_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Offert_Products_Products3")),Offert_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscription_ProductsRows() As Subscription_ProductsRow()
            If (Me.Table.ChildRelations("FK_Subscription_Products_Products3") Is Nothing) Then
                Return New Subscription_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscription_Products_Products3")),Subscription_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOrder_ProductsRows() As Order_ProductsRow()
            If (Me.Table.ChildRelations("FK_Order_Products_Order_Products3") Is Nothing) Then
                Return New Order_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Order_Products_Order_Products3")),Order_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkfiche_ProductsRows() As Workfiche_ProductsRow()
            If (Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products2") Is Nothing) Then
                Return New Workfiche_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products2")),Workfiche_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetUsedProductsRows() As UsedProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products7") Is Nothing) Then
                Return New UsedProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products7")),UsedProductsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class accountant_mailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableaccountant_mails As accountant_mailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaccountant_mails = CType(Me.Table,accountant_mailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableaccountant_mails.idColumn),Long)
            End Get
            Set
                Me(Me.tableaccountant_mails.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_id() As Long
            Get
                Return CType(Me(Me.tableaccountant_mails.invoice_idColumn),Long)
            End Get
            Set
                Me(Me.tableaccountant_mails.invoice_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_type() As String
            Get
                Return CType(Me(Me.tableaccountant_mails.invoice_typeColumn),String)
            End Get
            Set
                Me(Me.tableaccountant_mails.invoice_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property accountant_mail() As String
            Get
                Return CType(Me(Me.tableaccountant_mails.accountant_mailColumn),String)
            End Get
            Set
                Me(Me.tableaccountant_mails.accountant_mailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sent_date() As Date
            Get
                Return CType(Me(Me.tableaccountant_mails.sent_dateColumn),Date)
            End Get
            Set
                Me(Me.tableaccountant_mails.sent_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mail_result() As String
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails.mail_resultColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mail_result' in table 'accountant_mails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails.mail_resultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismail_resultNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails.mail_resultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmail_resultNull()
            Me(Me.tableaccountant_mails.mail_resultColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class accountant_mails_extendedRow
        Inherits Global.System.Data.DataRow
        
        Private tableaccountant_mails_extended As accountant_mails_extendedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaccountant_mails_extended = CType(Me.Table,accountant_mails_extendedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mail_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.mail_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mail_id' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.mail_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.invoice_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invoice_id' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.invoice_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property invoice_type() As String
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.invoice_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invoice_type' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.invoice_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property accountant_mail() As String
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.accountant_mailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accountant_mail' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.accountant_mailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sent_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.sent_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sent_date' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.sent_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mail_result() As String
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.mail_resultColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mail_result' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.mail_resultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property altered_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.altered_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'altered_datetime' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.altered_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property created_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableaccountant_mails_extended.created_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'created_datetime' in table 'accountant_mails_extended' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableaccountant_mails_extended.created_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismail_idNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.mail_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmail_idNull()
            Me(Me.tableaccountant_mails_extended.mail_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinvoice_idNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.invoice_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinvoice_idNull()
            Me(Me.tableaccountant_mails_extended.invoice_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isinvoice_typeNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.invoice_typeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setinvoice_typeNull()
            Me(Me.tableaccountant_mails_extended.invoice_typeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaccountant_mailNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.accountant_mailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaccountant_mailNull()
            Me(Me.tableaccountant_mails_extended.accountant_mailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issent_dateNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.sent_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsent_dateNull()
            Me(Me.tableaccountant_mails_extended.sent_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismail_resultNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.mail_resultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmail_resultNull()
            Me(Me.tableaccountant_mails_extended.mail_resultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaltered_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.altered_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaltered_datetimeNull()
            Me(Me.tableaccountant_mails_extended.altered_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreated_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableaccountant_mails_extended.created_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreated_datetimeNull()
            Me(Me.tableaccountant_mails_extended.created_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Out_CompleteInvoicesUnsendRow
        Inherits Global.System.Data.DataRow
        
        Private tableOut_CompleteInvoicesUnsend As Out_CompleteInvoicesUnsendDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOut_CompleteInvoicesUnsend = CType(Me.Table,Out_CompleteInvoicesUnsendDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutInvId() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.OutInvIdColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.OutInvIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_nr() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.inv_nrColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.inv_nrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property customer() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.customerColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.customerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inv_date() As Date
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.inv_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.inv_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exp_date() As Date
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.exp_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.exp_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.payedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.payedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property payed_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.payed_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payed_date' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.payed_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paytype() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.paytypeColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.paytypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.remarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.remarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.idColumn),Long)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.nameColumn),String)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dutable() As Boolean
            Get
                Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.dutableColumn),Boolean)
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.dutableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.contactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contact' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.contactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property created_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.created_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'created_datetime' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.created_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property altered_datetime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableOut_CompleteInvoicesUnsend.altered_datetimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'altered_datetime' in table 'Out_CompleteInvoicesUnsend' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOut_CompleteInvoicesUnsend.altered_datetimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspayedNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.payedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpayedNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.payedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispayed_dateNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.payed_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpayed_dateNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.payed_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarkNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.remarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarkNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.remarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontactNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.contactColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontactNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.contactColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreated_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.created_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreated_datetimeNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.created_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isaltered_datetimeNull() As Boolean
            Return Me.IsNull(Me.tableOut_CompleteInvoicesUnsend.altered_datetimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setaltered_datetimeNull()
            Me(Me.tableOut_CompleteInvoicesUnsend.altered_datetimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GeodataRow
        Inherits Global.System.Data.DataRow
        
        Private tableGeodata As GeodataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGeodata = CType(Me.Table,GeodataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property country_code() As String
            Get
                Return CType(Me(Me.tableGeodata.country_codeColumn),String)
            End Get
            Set
                Me(Me.tableGeodata.country_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property postal_code() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.postal_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postal_code' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.postal_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property place_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.place_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'place_name' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.place_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_place_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_place_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_place_1' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_place_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_code_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_code_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_code_1' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_code_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_place_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_place_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_place_2' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_place_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_code_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_code_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_code_2' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_code_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_place_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_place_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_place_3' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_place_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_code_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.sub_code_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sub_code_3' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.sub_code_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property latitude() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.latitudeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'latitude' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.latitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longitude() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.longitudeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longitude' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.longitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precision() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGeodata.precisionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precision' in table 'Geodata' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGeodata.precisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispostal_codeNull() As Boolean
            Return Me.IsNull(Me.tableGeodata.postal_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpostal_codeNull()
            Me(Me.tableGeodata.postal_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isplace_nameNull() As Boolean
            Return Me.IsNull(Me.tableGeodata.place_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setplace_nameNull()
            Me(Me.tableGeodata.place_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_place_1Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_place_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_place_1Null()
            Me(Me.tableGeodata.sub_place_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_code_1Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_code_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_code_1Null()
            Me(Me.tableGeodata.sub_code_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_place_2Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_place_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_place_2Null()
            Me(Me.tableGeodata.sub_place_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_code_2Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_code_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_code_2Null()
            Me(Me.tableGeodata.sub_code_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_place_3Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_place_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_place_3Null()
            Me(Me.tableGeodata.sub_place_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issub_code_3Null() As Boolean
            Return Me.IsNull(Me.tableGeodata.sub_code_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsub_code_3Null()
            Me(Me.tableGeodata.sub_code_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslatitudeNull() As Boolean
            Return Me.IsNull(Me.tableGeodata.latitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlatitudeNull()
            Me(Me.tableGeodata.latitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongitudeNull() As Boolean
            Return Me.IsNull(Me.tableGeodata.longitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongitudeNull()
            Me(Me.tableGeodata.longitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecisionNull() As Boolean
            Return Me.IsNull(Me.tableGeodata.precisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecisionNull()
            Me(Me.tableGeodata.precisionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UsedProductsRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsedProducts As UsedProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsedProducts = CType(Me.Table,UsedProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableUsedProducts.idColumn),Long)
            End Get
            Set
                Me(Me.tableUsedProducts.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUsedProducts.prod_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_id' in table 'UsedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsedProducts.prod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUsedProducts.prod_id1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_id1' in table 'UsedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsedProducts.prod_id1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUsedProducts.prod_id2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_id2' in table 'UsedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsedProducts.prod_id2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product_id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUsedProducts.product_idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product_id' in table 'UsedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsedProducts.product_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prod_id3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableUsedProducts.prod_id3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prod_id3' in table 'UsedProducts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsedProducts.prod_id3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products5")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products5"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductsExtensionsRow() As ProductsExtensionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products6")),ProductsExtensionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products6"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedProductsRow() As ExtendedProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_In_Products_Products7")),ExtendedProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_In_Products_Products7"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprod_idNull() As Boolean
            Return Me.IsNull(Me.tableUsedProducts.prod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprod_idNull()
            Me(Me.tableUsedProducts.prod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprod_id1Null() As Boolean
            Return Me.IsNull(Me.tableUsedProducts.prod_id1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprod_id1Null()
            Me(Me.tableUsedProducts.prod_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprod_id2Null() As Boolean
            Return Me.IsNull(Me.tableUsedProducts.prod_id2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprod_id2Null()
            Me(Me.tableUsedProducts.prod_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduct_idNull() As Boolean
            Return Me.IsNull(Me.tableUsedProducts.product_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduct_idNull()
            Me(Me.tableUsedProducts.product_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprod_id3Null() As Boolean
            Return Me.IsNull(Me.tableUsedProducts.prod_id3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprod_id3Null()
            Me(Me.tableUsedProducts.prod_id3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetIn_ProductsRows() As In_ProductsRow()
            If (Me.Table.ChildRelations("FK_In_Products_Products4") Is Nothing) Then
                Return New In_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_In_Products_Products4")),In_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOffert_ProductsRows() As Offert_ProductsRow()
            If (Me.Table.ChildRelations("FK_Offert_Products_Products4") Is Nothing) Then
                Return New Offert_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Offert_Products_Products4")),Offert_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubscription_ProductsRows() As Subscription_ProductsRow()
            If (Me.Table.ChildRelations("FK_Subscription_Products_Products4") Is Nothing) Then
                Return New Subscription_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Subscription_Products_Products4")),Subscription_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOrder_ProductsRows() As Order_ProductsRow()
            If (Me.Table.ChildRelations("FK_Order_Products_Order_Products4") Is Nothing) Then
                Return New Order_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Order_Products_Order_Products4")),Order_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkfiche_ProductsRows() As Workfiche_ProductsRow()
            If (Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products3") Is Nothing) Then
                Return New Workfiche_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Workfiche_Products_Workfiche_Products3")),Workfiche_ProductsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOut_ProductsRows() As Out_ProductsRow()
            If (Me.Table.ChildRelations("FK_Out_Products_In_Products2") Is Nothing) Then
                Return New Out_ProductsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Out_Products_In_Products2")),Out_ProductsRow())
            End If
        End Function
    End Class
    
End Class
