Partial Public Class simplyfactDBDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCountries = CType(MyBase.Tables("Countries"),CountriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCountries) Is Nothing) Then
                Me.tableCountries.InitVars
            End If
        End If
        Me.tableSectors = CType(MyBase.Tables("Sectors"),SectorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSectors) Is Nothing) Then
                Me.tableSectors.InitVars
            End If
        End If
        Me.tableBanks = CType(MyBase.Tables("Banks"),BanksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBanks) Is Nothing) Then
                Me.tableBanks.InitVars
            End If
        End If
        Me.tablePaymentTypes = CType(MyBase.Tables("PaymentTypes"),PaymentTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaymentTypes) Is Nothing) Then
                Me.tablePaymentTypes.InitVars
            End If
        End If
        Me.tableContactTypes = CType(MyBase.Tables("ContactTypes"),ContactTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContactTypes) Is Nothing) Then
                Me.tableContactTypes.InitVars
            End If
        End If
        Me.tableCustomers = CType(MyBase.Tables("Customers"),CustomersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomers) Is Nothing) Then
                Me.tableCustomers.InitVars
            End If
        End If
        Me.tableContacts = CType(MyBase.Tables("Contacts"),ContactsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContacts) Is Nothing) Then
                Me.tableContacts.InitVars
            End If
        End If
        Me.tableSupplierContacts = CType(MyBase.Tables("SupplierContacts"),SupplierContactsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplierContacts) Is Nothing) Then
                Me.tableSupplierContacts.InitVars
            End If
        End If
        Me.tableSuppliers = CType(MyBase.Tables("Suppliers"),SuppliersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSuppliers) Is Nothing) Then
                Me.tableSuppliers.InitVars
            End If
        End If
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProducts) Is Nothing) Then
                Me.tableProducts.InitVars
            End If
        End If
        Me.tableCurrencies = CType(MyBase.Tables("Currencies"),CurrenciesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCurrencies) Is Nothing) Then
                Me.tableCurrencies.InitVars
            End If
        End If
        Me.tableBookyears = CType(MyBase.Tables("Bookyears"),BookyearsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBookyears) Is Nothing) Then
                Me.tableBookyears.InitVars
            End If
        End If
        Me.tableIn_Invoice = CType(MyBase.Tables("In_Invoice"),In_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIn_Invoice) Is Nothing) Then
                Me.tableIn_Invoice.InitVars
            End If
        End If
        Me.tableIn_Products = CType(MyBase.Tables("In_Products"),In_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIn_Products) Is Nothing) Then
                Me.tableIn_Products.InitVars
            End If
        End If
        Me.tableInCompleteProductsView = CType(MyBase.Tables("InCompleteProductsView"),InCompleteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInCompleteProductsView) Is Nothing) Then
                Me.tableInCompleteProductsView.InitVars
            End If
        End If
        Me.tableOffert_Products = CType(MyBase.Tables("Offert_Products"),Offert_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOffert_Products) Is Nothing) Then
                Me.tableOffert_Products.InitVars
            End If
        End If
        Me.tableOut_Invoice = CType(MyBase.Tables("Out_Invoice"),Out_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOut_Invoice) Is Nothing) Then
                Me.tableOut_Invoice.InitVars
            End If
        End If
        Me.tableOut_Products = CType(MyBase.Tables("Out_Products"),Out_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOut_Products) Is Nothing) Then
                Me.tableOut_Products.InitVars
            End If
        End If
        Me.tableOut_CompleteInvoicesView = CType(MyBase.Tables("Out_CompleteInvoicesView"),Out_CompleteInvoicesViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOut_CompleteInvoicesView) Is Nothing) Then
                Me.tableOut_CompleteInvoicesView.InitVars
            End If
        End If
        Me.tableAdressbook = CType(MyBase.Tables("Adressbook"),AdressbookDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdressbook) Is Nothing) Then
                Me.tableAdressbook.InitVars
            End If
        End If
        Me.tableContactsCustomersView = CType(MyBase.Tables("ContactsCustomersView"),ContactsCustomersViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContactsCustomersView) Is Nothing) Then
                Me.tableContactsCustomersView.InitVars
            End If
        End If
        Me.tableIn_CompleteInvoicesView = CType(MyBase.Tables("In_CompleteInvoicesView"),In_CompleteInvoicesViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIn_CompleteInvoicesView) Is Nothing) Then
                Me.tableIn_CompleteInvoicesView.InitVars
            End If
        End If
        Me.tableOffert = CType(MyBase.Tables("Offert"),OffertDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOffert) Is Nothing) Then
                Me.tableOffert.InitVars
            End If
        End If
        Me.tableOffert_CompleteProductsView = CType(MyBase.Tables("Offert_CompleteProductsView"),Offert_CompleteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOffert_CompleteProductsView) Is Nothing) Then
                Me.tableOffert_CompleteProductsView.InitVars
            End If
        End If
        Me.tableOfferts_CompleteView = CType(MyBase.Tables("Offerts_CompleteView"),Offerts_CompleteViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOfferts_CompleteView) Is Nothing) Then
                Me.tableOfferts_CompleteView.InitVars
            End If
        End If
        Me.tableCreditnotes = CType(MyBase.Tables("Creditnotes"),CreditnotesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCreditnotes) Is Nothing) Then
                Me.tableCreditnotes.InitVars
            End If
        End If
        Me.tableCreditnote_products = CType(MyBase.Tables("Creditnote_products"),Creditnote_productsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCreditnote_products) Is Nothing) Then
                Me.tableCreditnote_products.InitVars
            End If
        End If
        Me.tableComplete_CreditnoteProductsView = CType(MyBase.Tables("Complete_CreditnoteProductsView"),Complete_CreditnoteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComplete_CreditnoteProductsView) Is Nothing) Then
                Me.tableComplete_CreditnoteProductsView.InitVars
            End If
        End If
        Me.tableCreditnotes_CompleteView = CType(MyBase.Tables("Creditnotes_CompleteView"),Creditnotes_CompleteViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCreditnotes_CompleteView) Is Nothing) Then
                Me.tableCreditnotes_CompleteView.InitVars
            End If
        End If
        Me.tableSubscriptions = CType(MyBase.Tables("Subscriptions"),SubscriptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscriptions) Is Nothing) Then
                Me.tableSubscriptions.InitVars
            End If
        End If
        Me.tableSubscription_Products = CType(MyBase.Tables("Subscription_Products"),Subscription_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscription_Products) Is Nothing) Then
                Me.tableSubscription_Products.InitVars
            End If
        End If
        Me.tableCompleteSubscriptionProductsView = CType(MyBase.Tables("CompleteSubscriptionProductsView"),CompleteSubscriptionProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompleteSubscriptionProductsView) Is Nothing) Then
                Me.tableCompleteSubscriptionProductsView.InitVars
            End If
        End If
        Me.tableSubscription_Exceptions = CType(MyBase.Tables("Subscription_Exceptions"),Subscription_ExceptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscription_Exceptions) Is Nothing) Then
                Me.tableSubscription_Exceptions.InitVars
            End If
        End If
        Me.tableCompleteSubscriptionsView = CType(MyBase.Tables("CompleteSubscriptionsView"),CompleteSubscriptionsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompleteSubscriptionsView) Is Nothing) Then
                Me.tableCompleteSubscriptionsView.InitVars
            End If
        End If
        Me.tableOut_CompleteProductsView = CType(MyBase.Tables("Out_CompleteProductsView"),Out_CompleteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOut_CompleteProductsView) Is Nothing) Then
                Me.tableOut_CompleteProductsView.InitVars
            End If
        End If
        Me.tableInvoiceReminders = CType(MyBase.Tables("InvoiceReminders"),InvoiceRemindersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInvoiceReminders) Is Nothing) Then
                Me.tableInvoiceReminders.InitVars
            End If
        End If
        Me.tabledirectdebits = CType(MyBase.Tables("directdebits"),directdebitsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledirectdebits) Is Nothing) Then
                Me.tabledirectdebits.InitVars
            End If
        End If
        Me.tableDirectDebits_CompleteView = CType(MyBase.Tables("DirectDebits_CompleteView"),DirectDebits_CompleteViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDirectDebits_CompleteView) Is Nothing) Then
                Me.tableDirectDebits_CompleteView.InitVars
            End If
        End If
        Me.tabledirectdebits_SmallByCustomer = CType(MyBase.Tables("directdebits_SmallByCustomer"),directdebits_SmallByCustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledirectdebits_SmallByCustomer) Is Nothing) Then
                Me.tabledirectdebits_SmallByCustomer.InitVars
            End If
        End If
        Me.tableCustomer_Holidays = CType(MyBase.Tables("Customer_Holidays"),Customer_HolidaysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomer_Holidays) Is Nothing) Then
                Me.tableCustomer_Holidays.InitVars
            End If
        End If
        Me.tableOrder = CType(MyBase.Tables("Order"),OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrder) Is Nothing) Then
                Me.tableOrder.InitVars
            End If
        End If
        Me.tableOrder_Products = CType(MyBase.Tables("Order_Products"),Order_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrder_Products) Is Nothing) Then
                Me.tableOrder_Products.InitVars
            End If
        End If
        Me.tableOrder_CompleteProductsView = CType(MyBase.Tables("Order_CompleteProductsView"),Order_CompleteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrder_CompleteProductsView) Is Nothing) Then
                Me.tableOrder_CompleteProductsView.InitVars
            End If
        End If
        Me.tableOrders_CompleteView = CType(MyBase.Tables("Orders_CompleteView"),Orders_CompleteViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrders_CompleteView) Is Nothing) Then
                Me.tableOrders_CompleteView.InitVars
            End If
        End If
        Me.tableCreditnrs = CType(MyBase.Tables("Creditnrs"),CreditnrsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCreditnrs) Is Nothing) Then
                Me.tableCreditnrs.InitVars
            End If
        End If
        Me.tableReporting_Compl_InvoiceAndProducts = CType(MyBase.Tables("Reporting_Compl_InvoiceAndProducts"),Reporting_Compl_InvoiceAndProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporting_Compl_InvoiceAndProducts) Is Nothing) Then
                Me.tableReporting_Compl_InvoiceAndProducts.InitVars
            End If
        End If
        Me.tableStockView = CType(MyBase.Tables("StockView"),StockViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStockView) Is Nothing) Then
                Me.tableStockView.InitVars
            End If
        End If
        Me.tableStockOutView = CType(MyBase.Tables("StockOutView"),StockOutViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStockOutView) Is Nothing) Then
                Me.tableStockOutView.InitVars
            End If
        End If
        Me.tableStockProductsView = CType(MyBase.Tables("StockProductsView"),StockProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStockProductsView) Is Nothing) Then
                Me.tableStockProductsView.InitVars
            End If
        End If
        Me.tableIllegalStockView = CType(MyBase.Tables("IllegalStockView"),IllegalStockViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIllegalStockView) Is Nothing) Then
                Me.tableIllegalStockView.InitVars
            End If
        End If
        Me.tableSoldView = CType(MyBase.Tables("SoldView"),SoldViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSoldView) Is Nothing) Then
                Me.tableSoldView.InitVars
            End If
        End If
        Me.tableOutInvoiceWithReminders = CType(MyBase.Tables("OutInvoiceWithReminders"),OutInvoiceWithRemindersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutInvoiceWithReminders) Is Nothing) Then
                Me.tableOutInvoiceWithReminders.InitVars
            End If
        End If
        Me.tablesubscription_products_paused = CType(MyBase.Tables("subscription_products_paused"),subscription_products_pausedDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesubscription_products_paused) Is Nothing) Then
                Me.tablesubscription_products_paused.InitVars
            End If
        End If
        Me.tableCompleteSubscriptionProductsPausedView = CType(MyBase.Tables("CompleteSubscriptionProductsPausedView"),CompleteSubscriptionProductsPausedViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompleteSubscriptionProductsPausedView) Is Nothing) Then
                Me.tableCompleteSubscriptionProductsPausedView.InitVars
            End If
        End If
        Me.tableEmployees = CType(MyBase.Tables("Employees"),EmployeesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployees) Is Nothing) Then
                Me.tableEmployees.InitVars
            End If
        End If
        Me.tableWorkfiche = CType(MyBase.Tables("Workfiche"),WorkficheDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkfiche) Is Nothing) Then
                Me.tableWorkfiche.InitVars
            End If
        End If
        Me.tableWorkfiche_Products = CType(MyBase.Tables("Workfiche_Products"),Workfiche_ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkfiche_Products) Is Nothing) Then
                Me.tableWorkfiche_Products.InitVars
            End If
        End If
        Me.tableWorkfiche_CompleteProductsView = CType(MyBase.Tables("Workfiche_CompleteProductsView"),Workfiche_CompleteProductsViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkfiche_CompleteProductsView) Is Nothing) Then
                Me.tableWorkfiche_CompleteProductsView.InitVars
            End If
        End If
        Me.tableWorkfiche_CompleteView = CType(MyBase.Tables("Workfiche_CompleteView"),Workfiche_CompleteViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkfiche_CompleteView) Is Nothing) Then
                Me.tableWorkfiche_CompleteView.InitVars
            End If
        End If
        Me.tableSubscriptionUniqueProducts = CType(MyBase.Tables("SubscriptionUniqueProducts"),SubscriptionUniqueProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscriptionUniqueProducts) Is Nothing) Then
                Me.tableSubscriptionUniqueProducts.InitVars
            End If
        End If
        Me.tableSubscriptionIdsViewByProduct = CType(MyBase.Tables("SubscriptionIdsViewByProduct"),SubscriptionIdsViewByProductDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscriptionIdsViewByProduct) Is Nothing) Then
                Me.tableSubscriptionIdsViewByProduct.InitVars
            End If
        End If
        Me.tableSubscriptionsIdByDate = CType(MyBase.Tables("SubscriptionsIdByDate"),SubscriptionsIdByDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubscriptionsIdByDate) Is Nothing) Then
                Me.tableSubscriptionsIdByDate.InitVars
            End If
        End If
        Me.tableprotection = CType(MyBase.Tables("protection"),protectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprotection) Is Nothing) Then
                Me.tableprotection.InitVars
            End If
        End If
        Me.tableProductsExtensions = CType(MyBase.Tables("ProductsExtensions"),ProductsExtensionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductsExtensions) Is Nothing) Then
                Me.tableProductsExtensions.InitVars
            End If
        End If
        Me.tableExtendedProducts = CType(MyBase.Tables("ExtendedProducts"),ExtendedProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExtendedProducts) Is Nothing) Then
                Me.tableExtendedProducts.InitVars
            End If
        End If
        Me.tableaccountant_mails = CType(MyBase.Tables("accountant_mails"),accountant_mailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaccountant_mails) Is Nothing) Then
                Me.tableaccountant_mails.InitVars
            End If
        End If
        Me.tableaccountant_mails_extended = CType(MyBase.Tables("accountant_mails_extended"),accountant_mails_extendedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaccountant_mails_extended) Is Nothing) Then
                Me.tableaccountant_mails_extended.InitVars
            End If
        End If
        Me.tableOut_CompleteInvoicesUnsend = CType(MyBase.Tables("Out_CompleteInvoicesUnsend"),Out_CompleteInvoicesUnsendDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOut_CompleteInvoicesUnsend) Is Nothing) Then
                Me.tableOut_CompleteInvoicesUnsend.InitVars
            End If
        End If
        Me.tableGeodata = CType(MyBase.Tables("Geodata"),GeodataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGeodata) Is Nothing) Then
                Me.tableGeodata.InitVars
            End If
        End If
        Me.tableUsedProducts = CType(MyBase.Tables("UsedProducts"),UsedProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsedProducts) Is Nothing) Then
                Me.tableUsedProducts.InitVars
            End If
        End If
        Me.relationFK_Customers_Banks = Me.Relations("FK_Customers_Banks")
        Me.relationFK_Customers_Countries = Me.Relations("FK_Customers_Countries")
        Me.relationFK_Customers_PaymentTypes = Me.Relations("FK_Customers_PaymentTypes")
        Me.relationFK_Customers_Sectors = Me.Relations("FK_Customers_Sectors")
        Me.relationFK_Contacts_Contacts = Me.Relations("FK_Contacts_Contacts")
        Me.relationFK_Contacts_ContactTypes = Me.Relations("FK_Contacts_ContactTypes")
        Me.relationFK_SupplierContacts_ContactTypes = Me.Relations("FK_SupplierContacts_ContactTypes")
        Me.relationFK_SupplierContacts_SupplierContacts = Me.Relations("FK_SupplierContacts_SupplierContacts")
        Me.relationFK_Suppliers_Banks = Me.Relations("FK_Suppliers_Banks")
        Me.relationFK_Suppliers_Countries = Me.Relations("FK_Suppliers_Countries")
        Me.relationFK_Customers_Countries1 = Me.Relations("FK_Customers_Countries1")
        Me.relationFK_In_Invoice_PaymentTypes = Me.Relations("FK_In_Invoice_PaymentTypes")
        Me.relationFK_In_Invoice_Suppliers = Me.Relations("FK_In_Invoice_Suppliers")
        Me.relationFK_In_Products_Products = Me.Relations("FK_In_Products_Products")
        Me.relationFK_Offert_Products_Products = Me.Relations("FK_Offert_Products_Products")
        Me.relationFK_Out_Invoice_Customer = Me.Relations("FK_Out_Invoice_Customer")
        Me.relationFK_Out_Invoice_PaymentTypes = Me.Relations("FK_Out_Invoice_PaymentTypes")
        Me.relationFK_Out_Products_In_Products = Me.Relations("FK_Out_Products_In_Products")
        Me.relationFK_Offert_Customers = Me.Relations("FK_Offert_Customers")
        Me.relationFK_Creditnotes_Customers = Me.Relations("FK_Creditnotes_Customers")
        Me.relationFK_Creditnote_products_Creditnote_products = Me.Relations("FK_Creditnote_products_Creditnote_products")
        Me.relationFK_Subscriptions_Customers = Me.Relations("FK_Subscriptions_Customers")
        Me.relationFK_Subscriptions_PaymentTypes = Me.Relations("FK_Subscriptions_PaymentTypes")
        Me.relationFK_Subscription_Products_Products = Me.Relations("FK_Subscription_Products_Products")
        Me.relationFK_customers_directdebits = Me.Relations("FK_customers_directdebits")
        Me.relationFK_Order_Customers = Me.Relations("FK_Order_Customers")
        Me.relationFK_Order_Products_Order_Products = Me.Relations("FK_Order_Products_Order_Products")
        Me.relationFK_InvoiceReminders_Out_Invoice = Me.Relations("FK_InvoiceReminders_Out_Invoice")
        Me.relationFK_Out_Products_In_Products1 = Me.Relations("FK_Out_Products_In_Products1")
        Me.relationFK_In_Products_Products1 = Me.Relations("FK_In_Products_Products1")
        Me.relationFK_Offert_Products_Products1 = Me.Relations("FK_Offert_Products_Products1")
        Me.relationFK_Subscription_Products_Products1 = Me.Relations("FK_Subscription_Products_Products1")
        Me.relationFK_Order_Products_Order_Products1 = Me.Relations("FK_Order_Products_Order_Products1")
        Me.relationFK_workfiche_Customers = Me.Relations("FK_workfiche_Customers")
        Me.relationFK_workfiche_Employees = Me.Relations("FK_workfiche_Employees")
        Me.relationFK_Workfiche_Products_Workfiche_Products = Me.Relations("FK_Workfiche_Products_Workfiche_Products")
        Me.relationFK_In_Products_Products2 = Me.Relations("FK_In_Products_Products2")
        Me.relationFK_Offert_Products_Products2 = Me.Relations("FK_Offert_Products_Products2")
        Me.relationFK_Subscription_Products_Products2 = Me.Relations("FK_Subscription_Products_Products2")
        Me.relationFK_Order_Products_Order_Products2 = Me.Relations("FK_Order_Products_Order_Products2")
        Me.relationFK_Workfiche_Products_Workfiche_Products1 = Me.Relations("FK_Workfiche_Products_Workfiche_Products1")
        Me.relationFK_In_Products_Products3 = Me.Relations("FK_In_Products_Products3")
        Me.relationFK_Offert_Products_Products3 = Me.Relations("FK_Offert_Products_Products3")
        Me.relationFK_Subscription_Products_Products3 = Me.Relations("FK_Subscription_Products_Products3")
        Me.relationFK_Order_Products_Order_Products3 = Me.Relations("FK_Order_Products_Order_Products3")
        Me.relationFK_Workfiche_Products_Workfiche_Products2 = Me.Relations("FK_Workfiche_Products_Workfiche_Products2")
        Me.relationFK_In_Products_Products4 = Me.Relations("FK_In_Products_Products4")
        Me.relationFK_Offert_Products_Products4 = Me.Relations("FK_Offert_Products_Products4")
        Me.relationFK_Subscription_Products_Products4 = Me.Relations("FK_Subscription_Products_Products4")
        Me.relationFK_Order_Products_Order_Products4 = Me.Relations("FK_Order_Products_Order_Products4")
        Me.relationFK_Workfiche_Products_Workfiche_Products3 = Me.Relations("FK_Workfiche_Products_Workfiche_Products3")
        Me.relationFK_Out_Products_In_Products2 = Me.Relations("FK_Out_Products_In_Products2")
        Me.relationFK_In_Products_Products5 = Me.Relations("FK_In_Products_Products5")
        Me.relationFK_In_Products_Products6 = Me.Relations("FK_In_Products_Products6")
        Me.relationFK_In_Products_Products7 = Me.Relations("FK_In_Products_Products7")
    End Sub
    
End Class
