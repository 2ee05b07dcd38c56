Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader) 
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema 
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
