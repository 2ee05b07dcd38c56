'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("simplyfactDBDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCountries As CountriesDataTable
    
    Private tableSectors As SectorsDataTable
    
    Private tableBanks As BanksDataTable
    
    Private tablePaymentTypes As PaymentTypesDataTable
    
    Private tableContactTypes As ContactTypesDataTable
    
    Private tableCustomers As CustomersDataTable
    
    Private tableContacts As ContactsDataTable
    
    Private tableSupplierContacts As SupplierContactsDataTable
    
    Private tableSuppliers As SuppliersDataTable
    
    Private tableProducts As ProductsDataTable
    
    Private tableCurrencies As CurrenciesDataTable
    
    Private tableBookyears As BookyearsDataTable
    
    Private tableIn_Invoice As In_InvoiceDataTable
    
    Private tableIn_Products As In_ProductsDataTable
    
    Private tableInCompleteProductsView As InCompleteProductsViewDataTable
    
    Private tableOffert_Products As Offert_ProductsDataTable
    
    Private tableOut_Invoice As Out_InvoiceDataTable
    
    Private tableOut_Products As Out_ProductsDataTable
    
    Private tableOut_CompleteInvoicesView As Out_CompleteInvoicesViewDataTable
    
    Private tableAdressbook As AdressbookDataTable
    
    Private tableContactsCustomersView As ContactsCustomersViewDataTable
    
    Private tableIn_CompleteInvoicesView As In_CompleteInvoicesViewDataTable
    
    Private tableOffert As OffertDataTable
    
    Private tableOffert_CompleteProductsView As Offert_CompleteProductsViewDataTable
    
    Private tableOfferts_CompleteView As Offerts_CompleteViewDataTable
    
    Private tableCreditnotes As CreditnotesDataTable
    
    Private tableCreditnote_products As Creditnote_productsDataTable
    
    Private tableComplete_CreditnoteProductsView As Complete_CreditnoteProductsViewDataTable
    
    Private tableCreditnotes_CompleteView As Creditnotes_CompleteViewDataTable
    
    Private tableSubscriptions As SubscriptionsDataTable
    
    Private tableSubscription_Products As Subscription_ProductsDataTable
    
    Private tableCompleteSubscriptionProductsView As CompleteSubscriptionProductsViewDataTable
    
    Private tableSubscription_Exceptions As Subscription_ExceptionsDataTable
    
    Private tableCompleteSubscriptionsView As CompleteSubscriptionsViewDataTable
    
    Private tableOut_CompleteProductsView As Out_CompleteProductsViewDataTable
    
    Private tableInvoiceReminders As InvoiceRemindersDataTable
    
    Private tabledirectdebits As directdebitsDataTable
    
    Private tableDirectDebits_CompleteView As DirectDebits_CompleteViewDataTable
    
    Private tabledirectdebits_SmallByCustomer As directdebits_SmallByCustomerDataTable
    
    Private tableCustomer_Holidays As Customer_HolidaysDataTable
    
    Private tableOrder As OrderDataTable
    
    Private tableOrder_Products As Order_ProductsDataTable
    
    Private tableOrder_CompleteProductsView As Order_CompleteProductsViewDataTable
    
    Private tableOrders_CompleteView As Orders_CompleteViewDataTable
    
    Private tableCreditnrs As CreditnrsDataTable
    
    Private tableReporting_Compl_InvoiceAndProducts As Reporting_Compl_InvoiceAndProductsDataTable
    
    Private tableStockView As StockViewDataTable
    
    Private tableStockOutView As StockOutViewDataTable
    
    Private tableStockProductsView As StockProductsViewDataTable
    
    Private tableIllegalStockView As IllegalStockViewDataTable
    
    Private tableSoldView As SoldViewDataTable
    
    Private tableOutInvoiceWithReminders As OutInvoiceWithRemindersDataTable
    
    Private tablesubscription_products_paused As subscription_products_pausedDataTable
    
    Private tableCompleteSubscriptionProductsPausedView As CompleteSubscriptionProductsPausedViewDataTable
    
    Private tableEmployees As EmployeesDataTable
    
    Private tableWorkfiche As WorkficheDataTable
    
    Private tableWorkfiche_Products As Workfiche_ProductsDataTable
    
    Private tableWorkfiche_CompleteProductsView As Workfiche_CompleteProductsViewDataTable
    
    Private tableWorkfiche_CompleteView As Workfiche_CompleteViewDataTable
    
    Private tableSubscriptionUniqueProducts As SubscriptionUniqueProductsDataTable
    
    Private tableSubscriptionIdsViewByProduct As SubscriptionIdsViewByProductDataTable
    
    Private tableSubscriptionsIdByDate As SubscriptionsIdByDateDataTable
    
    Private tableprotection As protectionDataTable
    
    Private tableProductsExtensions As ProductsExtensionsDataTable
    
    Private tableExtendedProducts As ExtendedProductsDataTable
    
    Private tableaccountant_mails As accountant_mailsDataTable
    
    Private tableaccountant_mails_extended As accountant_mails_extendedDataTable
    
    Private tableOut_CompleteInvoicesUnsend As Out_CompleteInvoicesUnsendDataTable
    
    Private tableGeodata As GeodataDataTable
    
    Private tableUsedProducts As UsedProductsDataTable
    
    Private relationFK_Customers_Banks As Global.System.Data.DataRelation
    
    Private relationFK_Customers_Countries As Global.System.Data.DataRelation
    
    Private relationFK_Customers_PaymentTypes As Global.System.Data.DataRelation
    
    Private relationFK_Customers_Sectors As Global.System.Data.DataRelation
    
    Private relationFK_Contacts_Contacts As Global.System.Data.DataRelation
    
    Private relationFK_Contacts_ContactTypes As Global.System.Data.DataRelation
    
    Private relationFK_SupplierContacts_ContactTypes As Global.System.Data.DataRelation
    
    Private relationFK_SupplierContacts_SupplierContacts As Global.System.Data.DataRelation
    
    Private relationFK_Suppliers_Banks As Global.System.Data.DataRelation
    
    Private relationFK_Suppliers_Countries As Global.System.Data.DataRelation
    
    Private relationFK_Customers_Countries1 As Global.System.Data.DataRelation
    
    Private relationFK_In_Invoice_PaymentTypes As Global.System.Data.DataRelation
    
    Private relationFK_In_Invoice_Suppliers As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Products_Products As Global.System.Data.DataRelation
    
    Private relationFK_Out_Invoice_Customer As Global.System.Data.DataRelation
    
    Private relationFK_Out_Invoice_PaymentTypes As Global.System.Data.DataRelation
    
    Private relationFK_Out_Products_In_Products As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Customers As Global.System.Data.DataRelation
    
    Private relationFK_Creditnotes_Customers As Global.System.Data.DataRelation
    
    Private relationFK_Creditnote_products_Creditnote_products As Global.System.Data.DataRelation
    
    Private relationFK_Subscriptions_Customers As Global.System.Data.DataRelation
    
    Private relationFK_Subscriptions_PaymentTypes As Global.System.Data.DataRelation
    
    Private relationFK_Subscription_Products_Products As Global.System.Data.DataRelation
    
    Private relationFK_customers_directdebits As Global.System.Data.DataRelation
    
    Private relationFK_Order_Customers As Global.System.Data.DataRelation
    
    Private relationFK_Order_Products_Order_Products As Global.System.Data.DataRelation
    
    Private relationFK_InvoiceReminders_Out_Invoice As Global.System.Data.DataRelation
    
    Private relationFK_Out_Products_In_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Products_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_Subscription_Products_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_Order_Products_Order_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_workfiche_Customers As Global.System.Data.DataRelation
    
    Private relationFK_workfiche_Employees As Global.System.Data.DataRelation
    
    Private relationFK_Workfiche_Products_Workfiche_Products As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Products_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_Subscription_Products_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_Order_Products_Order_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_Workfiche_Products_Workfiche_Products1 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products3 As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Products_Products3 As Global.System.Data.DataRelation
    
    Private relationFK_Subscription_Products_Products3 As Global.System.Data.DataRelation
    
    Private relationFK_Order_Products_Order_Products3 As Global.System.Data.DataRelation
    
    Private relationFK_Workfiche_Products_Workfiche_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products4 As Global.System.Data.DataRelation
    
    Private relationFK_Offert_Products_Products4 As Global.System.Data.DataRelation
    
    Private relationFK_Subscription_Products_Products4 As Global.System.Data.DataRelation
    
    Private relationFK_Order_Products_Order_Products4 As Global.System.Data.DataRelation
    
    Private relationFK_Workfiche_Products_Workfiche_Products3 As Global.System.Data.DataRelation
    
    Private relationFK_Out_Products_In_Products2 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products5 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products6 As Global.System.Data.DataRelation
    
    Private relationFK_In_Products_Products7 As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Countries")) Is Nothing) Then
                MyBase.Tables.Add(New CountriesDataTable(ds.Tables("Countries")))
            End If
            If (Not (ds.Tables("Sectors")) Is Nothing) Then
                MyBase.Tables.Add(New SectorsDataTable(ds.Tables("Sectors")))
            End If
            If (Not (ds.Tables("Banks")) Is Nothing) Then
                MyBase.Tables.Add(New BanksDataTable(ds.Tables("Banks")))
            End If
            If (Not (ds.Tables("PaymentTypes")) Is Nothing) Then
                MyBase.Tables.Add(New PaymentTypesDataTable(ds.Tables("PaymentTypes")))
            End If
            If (Not (ds.Tables("ContactTypes")) Is Nothing) Then
                MyBase.Tables.Add(New ContactTypesDataTable(ds.Tables("ContactTypes")))
            End If
            If (Not (ds.Tables("Customers")) Is Nothing) Then
                MyBase.Tables.Add(New CustomersDataTable(ds.Tables("Customers")))
            End If
            If (Not (ds.Tables("Contacts")) Is Nothing) Then
                MyBase.Tables.Add(New ContactsDataTable(ds.Tables("Contacts")))
            End If
            If (Not (ds.Tables("SupplierContacts")) Is Nothing) Then
                MyBase.Tables.Add(New SupplierContactsDataTable(ds.Tables("SupplierContacts")))
            End If
            If (Not (ds.Tables("Suppliers")) Is Nothing) Then
                MyBase.Tables.Add(New SuppliersDataTable(ds.Tables("Suppliers")))
            End If
            If (Not (ds.Tables("Products")) Is Nothing) Then
                MyBase.Tables.Add(New ProductsDataTable(ds.Tables("Products")))
            End If
            If (Not (ds.Tables("Currencies")) Is Nothing) Then
                MyBase.Tables.Add(New CurrenciesDataTable(ds.Tables("Currencies")))
            End If
            If (Not (ds.Tables("Bookyears")) Is Nothing) Then
                MyBase.Tables.Add(New BookyearsDataTable(ds.Tables("Bookyears")))
            End If
            If (Not (ds.Tables("In_Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New In_InvoiceDataTable(ds.Tables("In_Invoice")))
            End If
            If (Not (ds.Tables("In_Products")) Is Nothing) Then
                MyBase.Tables.Add(New In_ProductsDataTable(ds.Tables("In_Products")))
            End If
            If (Not (ds.Tables("InCompleteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New InCompleteProductsViewDataTable(ds.Tables("InCompleteProductsView")))
            End If
            If (Not (ds.Tables("Offert_Products")) Is Nothing) Then
                MyBase.Tables.Add(New Offert_ProductsDataTable(ds.Tables("Offert_Products")))
            End If
            If (Not (ds.Tables("Out_Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Out_InvoiceDataTable(ds.Tables("Out_Invoice")))
            End If
            If (Not (ds.Tables("Out_Products")) Is Nothing) Then
                MyBase.Tables.Add(New Out_ProductsDataTable(ds.Tables("Out_Products")))
            End If
            If (Not (ds.Tables("Out_CompleteInvoicesView")) Is Nothing) Then
                MyBase.Tables.Add(New Out_CompleteInvoicesViewDataTable(ds.Tables("Out_CompleteInvoicesView")))
            End If
            If (Not (ds.Tables("Adressbook")) Is Nothing) Then
                MyBase.Tables.Add(New AdressbookDataTable(ds.Tables("Adressbook")))
            End If
            If (Not (ds.Tables("ContactsCustomersView")) Is Nothing) Then
                MyBase.Tables.Add(New ContactsCustomersViewDataTable(ds.Tables("ContactsCustomersView")))
            End If
            If (Not (ds.Tables("In_CompleteInvoicesView")) Is Nothing) Then
                MyBase.Tables.Add(New In_CompleteInvoicesViewDataTable(ds.Tables("In_CompleteInvoicesView")))
            End If
            If (Not (ds.Tables("Offert")) Is Nothing) Then
                MyBase.Tables.Add(New OffertDataTable(ds.Tables("Offert")))
            End If
            If (Not (ds.Tables("Offert_CompleteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New Offert_CompleteProductsViewDataTable(ds.Tables("Offert_CompleteProductsView")))
            End If
            If (Not (ds.Tables("Offerts_CompleteView")) Is Nothing) Then
                MyBase.Tables.Add(New Offerts_CompleteViewDataTable(ds.Tables("Offerts_CompleteView")))
            End If
            If (Not (ds.Tables("Creditnotes")) Is Nothing) Then
                MyBase.Tables.Add(New CreditnotesDataTable(ds.Tables("Creditnotes")))
            End If
            If (Not (ds.Tables("Creditnote_products")) Is Nothing) Then
                MyBase.Tables.Add(New Creditnote_productsDataTable(ds.Tables("Creditnote_products")))
            End If
            If (Not (ds.Tables("Complete_CreditnoteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New Complete_CreditnoteProductsViewDataTable(ds.Tables("Complete_CreditnoteProductsView")))
            End If
            If (Not (ds.Tables("Creditnotes_CompleteView")) Is Nothing) Then
                MyBase.Tables.Add(New Creditnotes_CompleteViewDataTable(ds.Tables("Creditnotes_CompleteView")))
            End If
            If (Not (ds.Tables("Subscriptions")) Is Nothing) Then
                MyBase.Tables.Add(New SubscriptionsDataTable(ds.Tables("Subscriptions")))
            End If
            If (Not (ds.Tables("Subscription_Products")) Is Nothing) Then
                MyBase.Tables.Add(New Subscription_ProductsDataTable(ds.Tables("Subscription_Products")))
            End If
            If (Not (ds.Tables("CompleteSubscriptionProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New CompleteSubscriptionProductsViewDataTable(ds.Tables("CompleteSubscriptionProductsView")))
            End If
            If (Not (ds.Tables("Subscription_Exceptions")) Is Nothing) Then
                MyBase.Tables.Add(New Subscription_ExceptionsDataTable(ds.Tables("Subscription_Exceptions")))
            End If
            If (Not (ds.Tables("CompleteSubscriptionsView")) Is Nothing) Then
                MyBase.Tables.Add(New CompleteSubscriptionsViewDataTable(ds.Tables("CompleteSubscriptionsView")))
            End If
            If (Not (ds.Tables("Out_CompleteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New Out_CompleteProductsViewDataTable(ds.Tables("Out_CompleteProductsView")))
            End If
            If (Not (ds.Tables("InvoiceReminders")) Is Nothing) Then
                MyBase.Tables.Add(New InvoiceRemindersDataTable(ds.Tables("InvoiceReminders")))
            End If
            If (Not (ds.Tables("directdebits")) Is Nothing) Then
                MyBase.Tables.Add(New directdebitsDataTable(ds.Tables("directdebits")))
            End If
            If (Not (ds.Tables("DirectDebits_CompleteView")) Is Nothing) Then
                MyBase.Tables.Add(New DirectDebits_CompleteViewDataTable(ds.Tables("DirectDebits_CompleteView")))
            End If
            If (Not (ds.Tables("directdebits_SmallByCustomer")) Is Nothing) Then
                MyBase.Tables.Add(New directdebits_SmallByCustomerDataTable(ds.Tables("directdebits_SmallByCustomer")))
            End If
            If (Not (ds.Tables("Customer_Holidays")) Is Nothing) Then
                MyBase.Tables.Add(New Customer_HolidaysDataTable(ds.Tables("Customer_Holidays")))
            End If
            If (Not (ds.Tables("Order")) Is Nothing) Then
                MyBase.Tables.Add(New OrderDataTable(ds.Tables("Order")))
            End If
            If (Not (ds.Tables("Order_Products")) Is Nothing) Then
                MyBase.Tables.Add(New Order_ProductsDataTable(ds.Tables("Order_Products")))
            End If
            If (Not (ds.Tables("Order_CompleteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New Order_CompleteProductsViewDataTable(ds.Tables("Order_CompleteProductsView")))
            End If
            If (Not (ds.Tables("Orders_CompleteView")) Is Nothing) Then
                MyBase.Tables.Add(New Orders_CompleteViewDataTable(ds.Tables("Orders_CompleteView")))
            End If
            If (Not (ds.Tables("Creditnrs")) Is Nothing) Then
                MyBase.Tables.Add(New CreditnrsDataTable(ds.Tables("Creditnrs")))
            End If
            If (Not (ds.Tables("Reporting_Compl_InvoiceAndProducts")) Is Nothing) Then
                MyBase.Tables.Add(New Reporting_Compl_InvoiceAndProductsDataTable(ds.Tables("Reporting_Compl_InvoiceAndProducts")))
            End If
            If (Not (ds.Tables("StockView")) Is Nothing) Then
                MyBase.Tables.Add(New StockViewDataTable(ds.Tables("StockView")))
            End If
            If (Not (ds.Tables("StockOutView")) Is Nothing) Then
                MyBase.Tables.Add(New StockOutViewDataTable(ds.Tables("StockOutView")))
            End If
            If (Not (ds.Tables("StockProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New StockProductsViewDataTable(ds.Tables("StockProductsView")))
            End If
            If (Not (ds.Tables("IllegalStockView")) Is Nothing) Then
                MyBase.Tables.Add(New IllegalStockViewDataTable(ds.Tables("IllegalStockView")))
            End If
            If (Not (ds.Tables("SoldView")) Is Nothing) Then
                MyBase.Tables.Add(New SoldViewDataTable(ds.Tables("SoldView")))
            End If
            If (Not (ds.Tables("OutInvoiceWithReminders")) Is Nothing) Then
                MyBase.Tables.Add(New OutInvoiceWithRemindersDataTable(ds.Tables("OutInvoiceWithReminders")))
            End If
            If (Not (ds.Tables("subscription_products_paused")) Is Nothing) Then
                MyBase.Tables.Add(New subscription_products_pausedDataTable(ds.Tables("subscription_products_paused")))
            End If
            If (Not (ds.Tables("CompleteSubscriptionProductsPausedView")) Is Nothing) Then
                MyBase.Tables.Add(New CompleteSubscriptionProductsPausedViewDataTable(ds.Tables("CompleteSubscriptionProductsPausedView")))
            End If
            If (Not (ds.Tables("Employees")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeesDataTable(ds.Tables("Employees")))
            End If
            If (Not (ds.Tables("Workfiche")) Is Nothing) Then
                MyBase.Tables.Add(New WorkficheDataTable(ds.Tables("Workfiche")))
            End If
            If (Not (ds.Tables("Workfiche_Products")) Is Nothing) Then
                MyBase.Tables.Add(New Workfiche_ProductsDataTable(ds.Tables("Workfiche_Products")))
            End If
            If (Not (ds.Tables("Workfiche_CompleteProductsView")) Is Nothing) Then
                MyBase.Tables.Add(New Workfiche_CompleteProductsViewDataTable(ds.Tables("Workfiche_CompleteProductsView")))
            End If
            If (Not (ds.Tables("Workfiche_CompleteView")) Is Nothing) Then
                MyBase.Tables.Add(New Workfiche_CompleteViewDataTable(ds.Tables("Workfiche_CompleteView")))
            End If
            If (Not (ds.Tables("SubscriptionUniqueProducts")) Is Nothing) Then
                MyBase.Tables.Add(New SubscriptionUniqueProductsDataTable(ds.Tables("SubscriptionUniqueProducts")))
            End If
            If (Not (ds.Tables("SubscriptionIdsViewByProduct")) Is Nothing) Then
                MyBase.Tables.Add(New SubscriptionIdsViewByProductDataTable(ds.Tables("SubscriptionIdsViewByProduct")))
            End If
            If (Not (ds.Tables("SubscriptionsIdByDate")) Is Nothing) Then
                MyBase.Tables.Add(New SubscriptionsIdByDateDataTable(ds.Tables("SubscriptionsIdByDate")))
            End If
            If (Not (ds.Tables("protection")) Is Nothing) Then
                MyBase.Tables.Add(New protectionDataTable(ds.Tables("protection")))
            End If
            If (Not (ds.Tables("ProductsExtensions")) Is Nothing) Then
                MyBase.Tables.Add(New ProductsExtensionsDataTable(ds.Tables("ProductsExtensions")))
            End If
            If (Not (ds.Tables("ExtendedProducts")) Is Nothing) Then
                MyBase.Tables.Add(New ExtendedProductsDataTable(ds.Tables("ExtendedProducts")))
            End If
            If (Not (ds.Tables("accountant_mails")) Is Nothing) Then
                MyBase.Tables.Add(New accountant_mailsDataTable(ds.Tables("accountant_mails")))
            End If
            If (Not (ds.Tables("accountant_mails_extended")) Is Nothing) Then
                MyBase.Tables.Add(New accountant_mails_extendedDataTable(ds.Tables("accountant_mails_extended")))
            End If
            If (Not (ds.Tables("Out_CompleteInvoicesUnsend")) Is Nothing) Then
                MyBase.Tables.Add(New Out_CompleteInvoicesUnsendDataTable(ds.Tables("Out_CompleteInvoicesUnsend")))
            End If
            If (Not (ds.Tables("Geodata")) Is Nothing) Then
                MyBase.Tables.Add(New GeodataDataTable(ds.Tables("Geodata")))
            End If
            If (Not (ds.Tables("UsedProducts")) Is Nothing) Then
                MyBase.Tables.Add(New UsedProductsDataTable(ds.Tables("UsedProducts")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Countries() As CountriesDataTable
        Get
            Return Me.tableCountries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sectors() As SectorsDataTable
        Get
            Return Me.tableSectors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Banks() As BanksDataTable
        Get
            Return Me.tableBanks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PaymentTypes() As PaymentTypesDataTable
        Get
            Return Me.tablePaymentTypes
        End Get
    End Property
    
End Class
