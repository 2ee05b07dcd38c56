Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    
    ''' <summary>
    ''' Handlers with this signature return nothing and receive the sender typed only as Object, so
    ''' a handler must cast the sender before using anything specific to it. The second argument
    ''' carries the Countries row and the action together.
    ''' </summary>
    Public Delegate Sub CountriesRowChangeEventHandler(ByVal sender As Object, ByVal e As CountriesRowChangeEvent)
    
    ''' <summary>
    ''' Matches handlers that receive a SectorsRowChangeEvent. Because this is a Sub delegate, a
    ''' multicast chain runs every attached handler in subscription order. If one handler throws,
    ''' the handlers after it are skipped.
    ''' </summary>
    Public Delegate Sub SectorsRowChangeEventHandler(ByVal sender As Object, ByVal e As SectorsRowChangeEvent)
    
    ''' <summary>
    ''' The signature pairs an untyped sender with BanksRowChangeEvent. Callers read e.Row as a
    ''' BanksRow directly, with no cast from a general row type.
    ''' </summary>
    Public Delegate Sub BanksRowChangeEventHandler(ByVal sender As Object, ByVal e As BanksRowChangeEvent)
    
    ''' <summary>
    ''' Being nested in simplyfactDBDataSet, this type is named from outside as
    ''' simplyfactDBDataSet.PaymentTypesRowChangeEventHandler.
    ''' </summary>
    Public Delegate Sub PaymentTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As PaymentTypesRowChangeEvent)
    
    ''' <summary>
    ''' A method bound to this delegate must take exactly an Object and a
    ''' ContactTypesRowChangeEvent. A handler written for plain EventArgs does not convert to it
    ''' implicitly under the shown declarations.
    ''' </summary>
    Public Delegate Sub ContactTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As ContactTypesRowChangeEvent)
    
    ''' <summary>
    ''' The handler's e gives both the CustomersRow involved and the DataRowAction recorded for it.
    ''' Both values were fixed when the argument object was built.
    ''' </summary>
    Public Delegate Sub CustomersRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomersRowChangeEvent)
    
    ''' <summary>
    ''' Handlers for Contacts rows get the same two-argument shape as every other delegate in this
    ''' file. Only the type of e differs from one delegate to the next.
    ''' </summary>
    Public Delegate Sub ContactsRowChangeEventHandler(ByVal sender As Object, ByVal e As ContactsRowChangeEvent)
    
    ''' <summary>
    ''' Because the sender is an Object, code that needs the raising object has to test or cast it
    ''' first. With Option Strict Off, a careless late-bound call on it still compiles and fails
    ''' only at run time.
    ''' </summary>
    Public Delegate Sub SupplierContactsRowChangeEventHandler(ByVal sender As Object, ByVal e As SupplierContactsRowChangeEvent)
    
    ''' <summary>
    ''' Same shape as the other handlers, bound to SuppliersRowChangeEvent. Swapping in a different
    ''' args type breaks every handler method written against this one.
    ''' </summary>
    Public Delegate Sub SuppliersRowChangeEventHandler(ByVal sender As Object, ByVal e As SuppliersRowChangeEvent)
    
    ''' <summary>
    ''' A ProductsRowChangeEvent is the only argument type accepted here. The row inside it comes
    ''' back already typed as ProductsRow.
    ''' </summary>
    Public Delegate Sub ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for Currencies row notifications. When several handlers are combined, each one
    ''' receives the same e instance.
    ''' </summary>
    Public Delegate Sub CurrenciesRowChangeEventHandler(ByVal sender As Object, ByVal e As CurrenciesRowChangeEvent)
    
    ''' <summary>
    ''' Bookyears handlers receive the row and the action. The action value is passed through
    ''' unchecked by the args class below.
    ''' </summary>
    Public Delegate Sub BookyearsRowChangeEventHandler(ByVal sender As Object, ByVal e As BookyearsRowChangeEvent)
    
    ''' <summary>
    ''' Signature for In_Invoice row notifications. The name is used exactly as declared, underscore
    ''' included.
    ''' </summary>
    Public Delegate Sub In_InvoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As In_InvoiceRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with In_ProductsRowChangeEvent. Because this is a Sub, any value a handler computes is
    ''' lost unless the handler stores it elsewhere.
    ''' </summary>
    Public Delegate Sub In_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As In_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for InCompleteProductsView rows. It has the same two parameters as the other
    ''' handlers in this file.
    ''' </summary>
    Public Delegate Sub InCompleteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As InCompleteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Handlers for Offert_Products rows. Removing a handler from a combined delegate requires the
    ''' same method and target that were added.
    ''' </summary>
    Public Delegate Sub Offert_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Offert_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Out_Invoice handler signature. The e argument cannot be altered by a handler, because its
    ''' two properties are read-only.
    ''' </summary>
    Public Delegate Sub Out_InvoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As Out_InvoiceRowChangeEvent)
    
    ''' <summary>
    ''' For Out_Products row notifications. Handlers share one args object, so every handler sees
    ''' the same row and action.
    ''' </summary>
    Public Delegate Sub Out_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Out_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for Out_CompleteInvoicesView rows. It is typed against the matching args class
    ''' defined later in this file.
    ''' </summary>
    Public Delegate Sub Out_CompleteInvoicesViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Out_CompleteInvoicesViewRowChangeEvent)
    
    ''' <summary>
    ''' Handler shape for Adressbook rows; the spelling of the name is used as it stands.
    ''' </summary>
    Public Delegate Sub AdressbookRowChangeEventHandler(ByVal sender As Object, ByVal e As AdressbookRowChangeEvent)
    
    ''' <summary>
    ''' ContactsCustomersView handlers receive an Object sender and the typed args.
    ''' </summary>
    Public Delegate Sub ContactsCustomersViewRowChangeEventHandler(ByVal sender As Object, ByVal e As ContactsCustomersViewRowChangeEvent)
    
    ''' <summary>
    ''' Signature for In_CompleteInvoicesView row notifications.
    ''' </summary>
    Public Delegate Sub In_CompleteInvoicesViewRowChangeEventHandler(ByVal sender As Object, ByVal e As In_CompleteInvoicesViewRowChangeEvent)
    
    ''' <summary>
    ''' Handlers for Offert rows take OffertRowChangeEvent. Its Row property is typed as OffertRow.
    ''' </summary>
    Public Delegate Sub OffertRowChangeEventHandler(ByVal sender As Object, ByVal e As OffertRowChangeEvent)
    
    ''' <summary>
    ''' Delegate bound to Offert_CompleteProductsViewRowChangeEvent.
    ''' </summary>
    Public Delegate Sub Offert_CompleteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Offert_CompleteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Offerts_CompleteView handlers. Note the plural Offerts here, against the singular Offert in
    ''' the neighbouring names.
    ''' </summary>
    Public Delegate Sub Offerts_CompleteViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Offerts_CompleteViewRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for Creditnotes rows.
    ''' </summary>
    Public Delegate Sub CreditnotesRowChangeEventHandler(ByVal sender As Object, ByVal e As CreditnotesRowChangeEvent)
    
    ''' <summary>
    ''' Creditnote_products handlers; the lower-case products is part of the type name as declared.
    ''' </summary>
    Public Delegate Sub Creditnote_productsRowChangeEventHandler(ByVal sender As Object, ByVal e As Creditnote_productsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for Complete_CreditnoteProductsView row notifications.
    ''' </summary>
    Public Delegate Sub Complete_CreditnoteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Complete_CreditnoteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Creditnotes_CompleteView handlers receive the typed row and the action.
    ''' </summary>
    Public Delegate Sub Creditnotes_CompleteViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Creditnotes_CompleteViewRowChangeEvent)
    
    ''' <summary>
    ''' Signature for Subscriptions row notifications.
    ''' </summary>
    Public Delegate Sub SubscriptionsRowChangeEventHandler(ByVal sender As Object, ByVal e As SubscriptionsRowChangeEvent)
    
    ''' <summary>
    ''' Subscription_Products handlers take the matching args class below.
    ''' </summary>
    Public Delegate Sub Subscription_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Subscription_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for CompleteSubscriptionProductsView rows.
    ''' </summary>
    Public Delegate Sub CompleteSubscriptionProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As CompleteSubscriptionProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Subscription_Exceptions handlers. As with every delegate here, the sender parameter is typed
    ''' only as Object.
    ''' </summary>
    Public Delegate Sub Subscription_ExceptionsRowChangeEventHandler(ByVal sender As Object, ByVal e As Subscription_ExceptionsRowChangeEvent)
    
    ''' <summary>
    ''' Handler shape for CompleteSubscriptionsView rows.
    ''' </summary>
    Public Delegate Sub CompleteSubscriptionsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As CompleteSubscriptionsViewRowChangeEvent)
    
    ''' <summary>
    ''' Out_CompleteProductsView handlers receive the typed args.
    ''' </summary>
    Public Delegate Sub Out_CompleteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Out_CompleteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Signature for InvoiceReminders row notifications.
    ''' </summary>
    Public Delegate Sub InvoiceRemindersRowChangeEventHandler(ByVal sender As Object, ByVal e As InvoiceRemindersRowChangeEvent)
    
    ''' <summary>
    ''' Lower-case directdebits is the exact type name. Handlers must use this spelling, even though
    ''' a delegate named DirectDebits_CompleteView sits beside it.
    ''' </summary>
    Public Delegate Sub directdebitsRowChangeEventHandler(ByVal sender As Object, ByVal e As directdebitsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for DirectDebits_CompleteView rows. It is a separate type from
    ''' directdebitsRowChangeEventHandler, and neither converts to the other.
    ''' </summary>
    Public Delegate Sub DirectDebits_CompleteViewRowChangeEventHandler(ByVal sender As Object, ByVal e As DirectDebits_CompleteViewRowChangeEvent)
    
    ''' <summary>
    ''' directdebits_SmallByCustomer handlers take the matching args class.
    ''' </summary>
    Public Delegate Sub directdebits_SmallByCustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As directdebits_SmallByCustomerRowChangeEvent)
    
    ''' <summary>
    ''' Customer_Holidays row notification signature.
    ''' </summary>
    Public Delegate Sub Customer_HolidaysRowChangeEventHandler(ByVal sender As Object, ByVal e As Customer_HolidaysRowChangeEvent)
    
    ''' <summary>
    ''' Handlers for Order rows. Inside simplyfactDBDataSet the name Order refers to these nested
    ''' types, not to any keyword.
    ''' </summary>
    Public Delegate Sub OrderRowChangeEventHandler(ByVal sender As Object, ByVal e As OrderRowChangeEvent)
    
    ''' <summary>
    ''' Order_Products handlers receive Order_ProductsRowChangeEvent.
    ''' </summary>
    Public Delegate Sub Order_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Order_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for Order_CompleteProductsView rows.
    ''' </summary>
    Public Delegate Sub Order_CompleteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Order_CompleteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Orders_CompleteView handlers, plural Orders as declared.
    ''' </summary>
    Public Delegate Sub Orders_CompleteViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Orders_CompleteViewRowChangeEvent)
    
    ''' <summary>
    ''' Signature for Creditnrs row notifications.
    ''' </summary>
    Public Delegate Sub CreditnrsRowChangeEventHandler(ByVal sender As Object, ByVal e As CreditnrsRowChangeEvent)
    
    ''' <summary>
    ''' Reporting_Compl_InvoiceAndProducts handlers receive the typed args below.
    ''' </summary>
    Public Delegate Sub Reporting_Compl_InvoiceAndProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Reporting_Compl_InvoiceAndProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for StockView row notifications.
    ''' </summary>
    Public Delegate Sub StockViewRowChangeEventHandler(ByVal sender As Object, ByVal e As StockViewRowChangeEvent)
    
    ''' <summary>
    ''' StockOutView handlers take StockOutViewRowChangeEvent.
    ''' </summary>
    Public Delegate Sub StockOutViewRowChangeEventHandler(ByVal sender As Object, ByVal e As StockOutViewRowChangeEvent)
    
    ''' <summary>
    ''' Signature for StockProductsView rows.
    ''' </summary>
    Public Delegate Sub StockProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As StockProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' IllegalStockView handlers receive the row and the action.
    ''' </summary>
    Public Delegate Sub IllegalStockViewRowChangeEventHandler(ByVal sender As Object, ByVal e As IllegalStockViewRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for SoldView row notifications.
    ''' </summary>
    Public Delegate Sub SoldViewRowChangeEventHandler(ByVal sender As Object, ByVal e As SoldViewRowChangeEvent)
    
    ''' <summary>
    ''' OutInvoiceWithReminders handlers take the matching args class.
    ''' </summary>
    Public Delegate Sub OutInvoiceWithRemindersRowChangeEventHandler(ByVal sender As Object, ByVal e As OutInvoiceWithRemindersRowChangeEvent)
    
    ''' <summary>
    ''' Lower-case subscription_products_paused is the exact name. It is a different type from
    ''' Subscription_ProductsRowChangeEventHandler.
    ''' </summary>
    Public Delegate Sub subscription_products_pausedRowChangeEventHandler(ByVal sender As Object, ByVal e As subscription_products_pausedRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for CompleteSubscriptionProductsPausedView rows.
    ''' </summary>
    Public Delegate Sub CompleteSubscriptionProductsPausedViewRowChangeEventHandler(ByVal sender As Object, ByVal e As CompleteSubscriptionProductsPausedViewRowChangeEvent)
    
    ''' <summary>
    ''' Employees row notification signature.
    ''' </summary>
    Public Delegate Sub EmployeesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeesRowChangeEvent)
    
    ''' <summary>
    ''' Workfiche handlers receive WorkficheRowChangeEvent.
    ''' </summary>
    Public Delegate Sub WorkficheRowChangeEventHandler(ByVal sender As Object, ByVal e As WorkficheRowChangeEvent)
    
    ''' <summary>
    ''' Workfiche_Products handlers; the args type is declared below.
    ''' </summary>
    Public Delegate Sub Workfiche_ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As Workfiche_ProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for Workfiche_CompleteProductsView rows.
    ''' </summary>
    Public Delegate Sub Workfiche_CompleteProductsViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Workfiche_CompleteProductsViewRowChangeEvent)
    
    ''' <summary>
    ''' Workfiche_CompleteView handler signature.
    ''' </summary>
    Public Delegate Sub Workfiche_CompleteViewRowChangeEventHandler(ByVal sender As Object, ByVal e As Workfiche_CompleteViewRowChangeEvent)
    
    ''' <summary>
    ''' SubscriptionUniqueProducts handlers receive the typed row and the action.
    ''' </summary>
    Public Delegate Sub SubscriptionUniqueProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As SubscriptionUniqueProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for SubscriptionIdsViewByProduct rows.
    ''' </summary>
    Public Delegate Sub SubscriptionIdsViewByProductRowChangeEventHandler(ByVal sender As Object, ByVal e As SubscriptionIdsViewByProductRowChangeEvent)
    
    ''' <summary>
    ''' SubscriptionsIdByDate handlers take the matching args class.
    ''' </summary>
    Public Delegate Sub SubscriptionsIdByDateRowChangeEventHandler(ByVal sender As Object, ByVal e As SubscriptionsIdByDateRowChangeEvent)
    
    ''' <summary>
    ''' Lower-case protection is the type name as declared; handlers receive
    ''' protectionRowChangeEvent.
    ''' </summary>
    Public Delegate Sub protectionRowChangeEventHandler(ByVal sender As Object, ByVal e As protectionRowChangeEvent)
    
    ''' <summary>
    ''' Signature for ProductsExtensions rows, distinct from the ExtendedProducts delegate that
    ''' follows.
    ''' </summary>
    Public Delegate Sub ProductsExtensionsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductsExtensionsRowChangeEvent)
    
    ''' <summary>
    ''' ExtendedProducts handlers; do not confuse this with ProductsExtensions just above.
    ''' </summary>
    Public Delegate Sub ExtendedProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As ExtendedProductsRowChangeEvent)
    
    ''' <summary>
    ''' Delegate for accountant_mails rows, in lower case as declared.
    ''' </summary>
    Public Delegate Sub accountant_mailsRowChangeEventHandler(ByVal sender As Object, ByVal e As accountant_mailsRowChangeEvent)
    
    ''' <summary>
    ''' accountant_mails_extended handlers, a separate type from the accountant_mails delegate.
    ''' </summary>
    Public Delegate Sub accountant_mails_extendedRowChangeEventHandler(ByVal sender As Object, ByVal e As accountant_mails_extendedRowChangeEvent)
    
    ''' <summary>
    ''' Out_CompleteInvoicesUnsend handlers; the spelling Unsend is part of the name.
    ''' </summary>
    Public Delegate Sub Out_CompleteInvoicesUnsendRowChangeEventHandler(ByVal sender As Object, ByVal e As Out_CompleteInvoicesUnsendRowChangeEvent)
    
    ''' <summary>
    ''' Signature for Geodata row notifications.
    ''' </summary>
    Public Delegate Sub GeodataRowChangeEventHandler(ByVal sender As Object, ByVal e As GeodataRowChangeEvent)
    
    ''' <summary>
    ''' UsedProducts handlers, the last delegate declared in this file. Each delegate here pairs
    ''' with one args class below.
    ''' </summary>
    Public Delegate Sub UsedProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As UsedProductsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CountriesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the Countries row passed to the constructor. It is set only there and exposed only
        ''' through Row, so the field cannot be rebound after construction.
        ''' </summary>
        Private eventRow As CountriesRow
        
        ''' <summary>
        ''' Stores the DataRowAction exactly as given. No value is checked or normalised, so any
        ''' flag combination passes through unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' DebuggerNonUserCode makes a debugger using Just My Code step over this constructor, so
        ''' breakpoints placed here may not be hit in that mode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CountriesRow, ByVal action As Global.System.Data.DataRowAction)
            ' Runs the parameterless EventArgs constructor. Writing it out does the same as
            ' leaving it implicit.
            MyBase.New
            ' There is no Nothing check on row. A caller passing Nothing gets an args object whose
            ' Row returns Nothing, and handlers must allow for that.
            Me.eventRow = row
            ' For example, passing DataRowAction.Add, whose value is 16, makes Action return 16.
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CountriesRow
            Get
                ' Returns the stored row already typed as CountriesRow, so handlers need no cast.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns whatever action was stored. Since DataRowAction is a flags enum, compare
                ' with And rather than = when a combined value is possible.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SectorsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Field for the Sectors row. It is private and assigned only in the constructor, so Row
        ''' always reports the constructor's argument.
        ''' </summary>
        Private eventRow As SectorsRow
        
        ''' <summary>
        ''' The action field has no default other than the enum's zero, which is
        ''' DataRowAction.Nothing, and the constructor always overwrites it.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger attribute hides this constructor from step-in when Just My Code is enabled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SectorsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Kept without validation. A Nothing row is accepted silently here.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SectorsRow
            Get
                ' Strongly typed result; the row comes back exactly as handed to the constructor.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The raw stored value. For example, 2 Or 32, which is Change combined with
                ' ChangeOriginal, comes back as 34, and 34 = Change is False.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BanksRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the Banks row. No member other than the constructor writes to it.
        ''' </summary>
        Private eventRow As BanksRow
        
        ''' <summary>
        ''' Action value for the Banks event, kept exactly as passed in.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both arguments are taken as they arrive; neither is checked for Nothing or for range.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BanksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BanksRow
            Get
                ' Gives handlers the BanksRow directly, with no conversion from a general row
                ' type.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only access; a handler cannot change the action another handler will see.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PaymentTypesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Field backing Row for PaymentTypes events. It is written once, in the constructor.
        ''' </summary>
        Private eventRow As PaymentTypesRow
        
        ''' <summary>
        ''' DataRowAction for this event. Unnamed numeric values cast into the enum are stored too.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Just My Code stepping skips this constructor because of the attribute on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PaymentTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            ' Stored verbatim. Passing DataRowAction.Delete, value 1, makes Action return 1.
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PaymentTypesRow
            Get
                ' Returns the PaymentTypesRow as typed; it is Nothing if Nothing was passed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Only a getter exists, so the action is fixed for the lifetime of this args
                ' object.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ContactTypesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Backing field for the ContactTypes row. Because it is private, subclasses and callers
        ''' see it only through Row.
        ''' </summary>
        Private eventRow As ContactTypesRow
        
        ''' <summary>
        ''' Action for ContactTypes events. The only place it changes is the constructor.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructor marked as non-user code, so the debugger steps over it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ContactTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No guard against Nothing is present, and Row simply echoes whatever arrives.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ContactTypesRow
            Get
                ' Returns the typed ContactTypesRow that the event concerns.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the recorded action with no mapping or default applied.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CustomersRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the Customers row and is fixed once the constructor has run.
        ''' </summary>
        Private eventRow As CustomersRow
        
        ''' <summary>
        ''' Holds the action verbatim, for example DataRowAction.Change, which has the value 2.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The attribute keeps the debugger from stopping in this constructor under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CustomersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned without checks. A Nothing argument leads to Row returning Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CustomersRow
            Get
                ' Typed as CustomersRow, so handler code reads the row's own members directly.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Since this is a flags value, test with (Action And DataRowAction.Change) <> 0
                ' when combinations can occur.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ContactsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Contacts row reference, set only in the constructor.
        ''' </summary>
        Private eventRow As ContactsRow
        
        ''' <summary>
        ''' Contacts action, stored unchanged from the argument.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Construction is the only way to set both values; there are no setters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ContactsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Both assignments run unconditionally, so neither field is left at its default after
            ' construction.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ContactsRow
            Get
                ' Returns the ContactsRow given to the constructor.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored DataRowAction as is.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SupplierContactsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Field for the SupplierContacts row. It is private, and no other member assigns it.
        ''' </summary>
        Private eventRow As SupplierContactsRow
        
        ''' <summary>
        ''' The action for this event. Values outside the named members are kept, not rejected.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Debugger step-over applies here through the attribute.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SupplierContactsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No Nothing check exists, so a missing row surfaces only when a handler uses Row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SupplierContactsRow
            Get
                ' Typed access to the SupplierContactsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The action value exactly as the constructor received it.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SuppliersRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Suppliers row field, fixed after construction.
        ''' </summary>
        Private eventRow As SuppliersRow
        
        ''' <summary>
        ''' Suppliers action field. Casting 0 stores DataRowAction.Nothing, and Action returns that.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The constructor takes the row first and the action second; swapping the order does not
        ''' compile, because the types differ.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SuppliersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepted as is, including Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SuppliersRow
            Get
                ' Returns the SuppliersRow typed, with no cast needed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only, so handlers cannot rewrite the action for later handlers.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Backs Row for Products events. It is assigned once.
        ''' </summary>
        Private eventRow As ProductsRow
        
        ''' <summary>
        ''' Keeps the DataRowAction unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked so that debuggers using Just My Code do not step into it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Passing DataRowAction.Commit, value 8, with a row makes Row return that row and
            ' Action return 8.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                ' Typed ProductsRow result; it is Nothing if Nothing was given.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Use a bitwise test for combined flags rather than equality.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CurrenciesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Currencies row field, written only by the constructor.
        ''' </summary>
        Private eventRow As CurrenciesRow
        
        ''' <summary>
        ''' Currencies action, stored without change.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both fields are filled here and nowhere else in the class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CurrenciesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' There is no null guard on row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CurrenciesRow
            Get
                ' Returns the CurrenciesRow directly.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BookyearsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Bookyears row field, private and fixed after construction.
        ''' </summary>
        Private eventRow As BookyearsRow
        
        ''' <summary>
        ''' Action stored exactly as supplied, named member or not.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The attribute stops step-in debugging under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BookyearsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Kept without checking. Handlers should expect Nothing only if callers pass it.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BookyearsRow
            Get
                ' Typed BookyearsRow access.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action; Rollback, for example, comes back as 4.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class In_InvoiceRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' In_Invoice row field. Only the constructor assigns it.
        ''' </summary>
        Private eventRow As In_InvoiceRow
        
        ''' <summary>
        ''' In_Invoice action, verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Constructor with no validation; both values are taken as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As In_InvoiceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' A Nothing row is stored and later returned by Row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As In_InvoiceRow
            Get
                ' Returns the In_InvoiceRow, typed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored DataRowAction unchanged.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class In_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' In_Products row field, fixed once set.
        ''' </summary>
        Private eventRow As In_ProductsRow
        
        ''' <summary>
        ''' Action field; a combined flag value such as 34 is kept intact.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger skips this constructor when Just My Code is on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As In_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned unconditionally.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As In_ProductsRow
            Get
                ' Typed In_ProductsRow result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action; compare bitwise when combinations are possible.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InCompleteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row field for InCompleteProductsView events.
        ''' </summary>
        Private eventRow As InCompleteProductsViewRow
        
        ''' <summary>
        ''' Action field, stored unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets both read-only values in one place.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As InCompleteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted for row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As InCompleteProductsViewRow
            Get
                ' Returns the InCompleteProductsViewRow as typed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action accessor.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Offert_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Offert_Products row, set only in the constructor.
        ''' </summary>
        Private eventRow As Offert_ProductsRow
        
        ''' <summary>
        ''' The action passed in, unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code for the debugger.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Offert_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No check on row, so Nothing flows through to Row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Offert_ProductsRow
            Get
                ' Typed Offert_ProductsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value, for example 16 for Add.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Out_InvoiceRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Out_Invoice row field, private and assigned once.
        ''' </summary>
        Private eventRow As Out_InvoiceRow
        
        ''' <summary>
        ''' Out_Invoice action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is validated before storing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Out_InvoiceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' A Nothing row leads to a Nothing Row result.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Out_InvoiceRow
            Get
                ' Returns the Out_InvoiceRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the recorded action without mapping it.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Out_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Out_Products row; no setter exists.
        ''' </summary>
        Private eventRow As Out_ProductsRow
        
        ''' <summary>
        ''' Action field, exactly as given.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The attribute hides this from step-in under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Out_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Out_ProductsRow
            Get
                ' Typed Out_ProductsRow access.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The stored DataRowAction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Out_CompleteInvoicesViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row field for Out_CompleteInvoicesView events.
        ''' </summary>
        Private eventRow As Out_CompleteInvoicesViewRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Construction is the only point where either field is written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Out_CompleteInvoicesViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is allowed and is kept.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Out_CompleteInvoicesViewRow
            Get
                ' Returns the typed Out_CompleteInvoicesViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdressbookRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Adressbook row field, spelled as declared.
        ''' </summary>
        Private eventRow As AdressbookRow
        
        ''' <summary>
        ''' Adressbook action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked as non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AdressbookRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AdressbookRow
            Get
                ' Returns the AdressbookRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action; Delete comes back as 1.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ContactsCustomersViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' ContactsCustomersView row field, fixed after construction.
        ''' </summary>
        Private eventRow As ContactsCustomersViewRow
        
        ''' <summary>
        ''' Action kept verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the row and the action with no checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ContactsCustomersViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Row stored as received.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ContactsCustomersViewRow
            Get
                ' Typed ContactsCustomersViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class In_CompleteInvoicesViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' In_CompleteInvoicesView row field.
        ''' </summary>
        Private eventRow As In_CompleteInvoicesViewRow
        
        ''' <summary>
        ''' Action field, unchanged from input.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As In_CompleteInvoicesViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As In_CompleteInvoicesViewRow
            Get
                ' Returns the In_CompleteInvoicesViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OffertRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Offert row field, assigned once.
        ''' </summary>
        Private eventRow As OffertRow
        
        ''' <summary>
        ''' Offert action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is checked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OffertRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored without validation.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OffertRow
            Get
                ' Returns the OffertRow typed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the raw DataRowAction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Offert_CompleteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Offert_CompleteProductsView row, set once.
        ''' </summary>
        Private eventRow As Offert_CompleteProductsViewRow
        
        ''' <summary>
        ''' Action kept exactly.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Offert_CompleteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Offert_CompleteProductsViewRow
            Get
                ' Typed row result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action as recorded.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Offerts_CompleteViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Offerts_CompleteView row field.
        ''' </summary>
        Private eventRow As Offerts_CompleteViewRow
        
        ''' <summary>
        ''' Action field, no validation.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Only place both fields are set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Offerts_CompleteViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Kept as given.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Offerts_CompleteViewRow
            Get
                ' Returns the Offerts_CompleteViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action; combined flags stay combined.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CreditnotesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Creditnotes row field, private and fixed.
        ''' </summary>
        Private eventRow As CreditnotesRow
        
        ''' <summary>
        ''' Creditnotes action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger attribute applies to this constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CreditnotesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No Nothing check.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CreditnotesRow
            Get
                ' Typed CreditnotesRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Creditnote_productsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Creditnote_products row field.
        ''' </summary>
        Private eventRow As Creditnote_productsRow
        
        ''' <summary>
        ''' Action, verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values unchecked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Creditnote_productsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing passes through.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Creditnote_productsRow
            Get
                ' Returns the Creditnote_productsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Complete_CreditnoteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Complete_CreditnoteProductsView row field.
        ''' </summary>
        Private eventRow As Complete_CreditnoteProductsViewRow
        
        ''' <summary>
        ''' Action field, unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code for debugging purposes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Complete_CreditnoteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Row assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Complete_CreditnoteProductsViewRow
            Get
                ' Typed row return.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Creditnotes_CompleteViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Creditnotes_CompleteView row, set once.
        ''' </summary>
        Private eventRow As Creditnotes_CompleteViewRow
        
        ''' <summary>
        ''' Action kept as given.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither input is validated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Creditnotes_CompleteViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Creditnotes_CompleteViewRow
            Get
                ' Returns the Creditnotes_CompleteViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action, for example 2 for Change.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubscriptionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Subscriptions row field.
        ''' </summary>
        Private eventRow As SubscriptionsRow
        
        ''' <summary>
        ''' Subscriptions action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked for the debugger to step over.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubscriptionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubscriptionsRow
            Get
                ' Typed SubscriptionsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Subscription_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Subscription_Products row field, fixed after construction.
        ''' </summary>
        Private eventRow As Subscription_ProductsRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only writer of both fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Subscription_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as received.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Subscription_ProductsRow
            Get
                ' Returns the Subscription_ProductsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action accessor.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CompleteSubscriptionProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' CompleteSubscriptionProductsView row field.
        ''' </summary>
        Private eventRow As CompleteSubscriptionProductsViewRow
        
        ''' <summary>
        ''' Action kept verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CompleteSubscriptionProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CompleteSubscriptionProductsViewRow
            Get
                ' Typed row result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Subscription_ExceptionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Subscription_Exceptions row field.
        ''' </summary>
        Private eventRow As Subscription_ExceptionsRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes both arguments without checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Subscription_ExceptionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as given.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Subscription_ExceptionsRow
            Get
                ' Returns the Subscription_ExceptionsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action; test combined values bitwise.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CompleteSubscriptionsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' CompleteSubscriptionsView row field.
        ''' </summary>
        Private eventRow As CompleteSubscriptionsViewRow
        
        ''' <summary>
        ''' Action, exactly as passed.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger skips this under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CompleteSubscriptionsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No Nothing check.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CompleteSubscriptionsViewRow
            Get
                ' Typed CompleteSubscriptionsViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Out_CompleteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Out_CompleteProductsView row field.
        ''' </summary>
        Private eventRow As Out_CompleteProductsViewRow
        
        ''' <summary>
        ''' Action field, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only assignment point for both fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Out_CompleteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Kept as received.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Out_CompleteProductsViewRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InvoiceRemindersRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' InvoiceReminders row field, fixed once set.
        ''' </summary>
        Private eventRow As InvoiceRemindersRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked as non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As InvoiceRemindersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing flows through unchanged.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As InvoiceRemindersRow
            Get
                ' Returns the InvoiceRemindersRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class directdebitsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' directdebits row field; the type name is lower case as declared.
        ''' </summary>
        Private eventRow As directdebitsRow
        
        ''' <summary>
        ''' Action kept verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' No validation of either argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As directdebitsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As directdebitsRow
            Get
                ' Typed directdebitsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded DataRowAction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DirectDebits_CompleteViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' DirectDebits_CompleteView row field.
        ''' </summary>
        Private eventRow As DirectDebits_CompleteViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DirectDebits_CompleteViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DirectDebits_CompleteViewRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action; Add is 16.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class directdebits_SmallByCustomerRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' directdebits_SmallByCustomer row field.
        ''' </summary>
        Private eventRow As directdebits_SmallByCustomerRow
        
        ''' <summary>
        ''' Action, unchanged from input.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets both values with no checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As directdebits_SmallByCustomerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as given.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As directdebits_SmallByCustomerRow
            Get
                ' Returns the directdebits_SmallByCustomerRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Customer_HolidaysRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Customer_Holidays row field.
        ''' </summary>
        Private eventRow As Customer_HolidaysRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code for the debugger.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Customer_HolidaysRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Customer_HolidaysRow
            Get
                ' Typed Customer_HolidaysRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OrderRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Order row field, fixed after construction.
        ''' </summary>
        Private eventRow As OrderRow
        
        ''' <summary>
        ''' Order action, verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both arguments are taken as they are.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OrderRow
            Get
                ' Returns the OrderRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Order_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Order_Products row field.
        ''' </summary>
        Private eventRow As Order_ProductsRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger attribute applies here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Order_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored without checks.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Order_ProductsRow
            Get
                ' Typed Order_ProductsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Order_CompleteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Order_CompleteProductsView row field.
        ''' </summary>
        Private eventRow As Order_CompleteProductsViewRow
        
        ''' <summary>
        ''' Action kept exactly.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only writer of the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Order_CompleteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Order_CompleteProductsViewRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Orders_CompleteViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Orders_CompleteView row field.
        ''' </summary>
        Private eventRow As Orders_CompleteViewRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Orders_CompleteViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Orders_CompleteViewRow
            Get
                ' Returns the Orders_CompleteViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action; Commit comes back as 8.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CreditnrsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Creditnrs row field.
        ''' </summary>
        Private eventRow As CreditnrsRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' No checks on either argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CreditnrsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing passes through.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CreditnrsRow
            Get
                ' Typed CreditnrsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Reporting_Compl_InvoiceAndProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Reporting_Compl_InvoiceAndProducts row field.
        ''' </summary>
        Private eventRow As Reporting_Compl_InvoiceAndProductsRow
        
        ''' <summary>
        ''' Action kept verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Reporting_Compl_InvoiceAndProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as given.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Reporting_Compl_InvoiceAndProductsRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StockViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' StockView row field.
        ''' </summary>
        Private eventRow As StockViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets both read-only values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As StockViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As StockViewRow
            Get
                ' Returns the StockViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StockOutViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' StockOutView row field.
        ''' </summary>
        Private eventRow As StockOutViewRow
        
        ''' <summary>
        ''' Action, unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As StockOutViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As StockOutViewRow
            Get
                ' Typed StockOutViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StockProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' StockProductsView row field.
        ''' </summary>
        Private eventRow As StockProductsViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is validated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As StockProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As StockProductsViewRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action; Rollback is 4.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IllegalStockViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' IllegalStockView row field.
        ''' </summary>
        Private eventRow As IllegalStockViewRow
        
        ''' <summary>
        ''' Action kept verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger skips this constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As IllegalStockViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As IllegalStockViewRow
            Get
                ' Returns the IllegalStockViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SoldViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' SoldView row field.
        ''' </summary>
        Private eventRow As SoldViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only assignment point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SoldViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored without checks.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SoldViewRow
            Get
                ' Typed SoldViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OutInvoiceWithRemindersRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' OutInvoiceWithReminders row field.
        ''' </summary>
        Private eventRow As OutInvoiceWithRemindersRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As OutInvoiceWithRemindersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As OutInvoiceWithRemindersRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class subscription_products_pausedRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' subscription_products_paused row field.
        ''' </summary>
        Private eventRow As subscription_products_pausedRow
        
        ''' <summary>
        ''' Action kept as given.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes both values unchecked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As subscription_products_pausedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As subscription_products_pausedRow
            Get
                ' Returns the subscription_products_pausedRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CompleteSubscriptionProductsPausedViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' CompleteSubscriptionProductsPausedView row field.
        ''' </summary>
        Private eventRow As CompleteSubscriptionProductsPausedViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CompleteSubscriptionProductsPausedViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CompleteSubscriptionProductsPausedViewRow
            Get
                ' Typed row result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EmployeesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Employees row field.
        ''' </summary>
        Private eventRow As EmployeesRow
        
        ''' <summary>
        ''' Action verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' No validation of either argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EmployeesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing passes through.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EmployeesRow
            Get
                ' Returns the EmployeesRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WorkficheRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Workfiche row field.
        ''' </summary>
        Private eventRow As WorkficheRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As WorkficheRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as given.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As WorkficheRow
            Get
                ' Typed WorkficheRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Workfiche_ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Workfiche_Products row field.
        ''' </summary>
        Private eventRow As Workfiche_ProductsRow
        
        ''' <summary>
        ''' Action, unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only writer of both fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Workfiche_ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Workfiche_ProductsRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Workfiche_CompleteProductsViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Workfiche_CompleteProductsView row field.
        ''' </summary>
        Private eventRow As Workfiche_CompleteProductsViewRow
        
        ''' <summary>
        ''' Action kept exactly.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger attribute applies here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Workfiche_CompleteProductsViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Workfiche_CompleteProductsViewRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Workfiche_CompleteViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Workfiche_CompleteView row field.
        ''' </summary>
        Private eventRow As Workfiche_CompleteViewRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Sets both values without checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Workfiche_CompleteViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Workfiche_CompleteViewRow
            Get
                ' Returns the Workfiche_CompleteViewRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubscriptionUniqueProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' SubscriptionUniqueProducts row field.
        ''' </summary>
        Private eventRow As SubscriptionUniqueProductsRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubscriptionUniqueProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubscriptionUniqueProductsRow
            Get
                ' Typed row result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubscriptionIdsViewByProductRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' SubscriptionIdsViewByProduct row field.
        ''' </summary>
        Private eventRow As SubscriptionIdsViewByProductRow
        
        ''' <summary>
        ''' Action verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is checked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubscriptionIdsViewByProductRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored as received.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubscriptionIdsViewByProductRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubscriptionsIdByDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' SubscriptionsIdByDate row field.
        ''' </summary>
        Private eventRow As SubscriptionsIdByDateRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubscriptionsIdByDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubscriptionsIdByDateRow
            Get
                ' Returns the SubscriptionsIdByDateRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class protectionRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' protection row field, lower case as declared.
        ''' </summary>
        Private eventRow As protectionRow
        
        ''' <summary>
        ''' Action kept as given.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only assignment point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As protectionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As protectionRow
            Get
                ' Typed protectionRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductsExtensionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' ProductsExtensions row field.
        ''' </summary>
        Private eventRow As ProductsExtensionsRow
        
        ''' <summary>
        ''' Action, unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Non-user code constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductsExtensionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductsExtensionsRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExtendedProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' ExtendedProducts row field.
        ''' </summary>
        Private eventRow As ExtendedProductsRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes both arguments unchecked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ExtendedProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing passes through.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ExtendedProductsRow
            Get
                ' Returns the ExtendedProductsRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class accountant_mailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' accountant_mails row field.
        ''' </summary>
        Private eventRow As accountant_mailsRow
        
        ''' <summary>
        ''' Action verbatim.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger attribute applies here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As accountant_mailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored without checks.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As accountant_mailsRow
            Get
                ' Typed row result.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Stored action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class accountant_mails_extendedRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' accountant_mails_extended row field.
        ''' </summary>
        Private eventRow As accountant_mails_extendedRow
        
        ''' <summary>
        ''' Action field.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is validated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As accountant_mails_extendedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' No null guard.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As accountant_mails_extendedRow
            Get
                ' Returns the typed row.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Out_CompleteInvoicesUnsendRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Out_CompleteInvoicesUnsend row field.
        ''' </summary>
        Private eventRow As Out_CompleteInvoicesUnsendRow
        
        ''' <summary>
        ''' Action kept exactly.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Marked non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Out_CompleteInvoicesUnsendRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Accepts Nothing.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Out_CompleteInvoicesUnsendRow
            Get
                ' Returns the Out_CompleteInvoicesUnsendRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Read-only action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GeodataRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Geodata row field.
        ''' </summary>
        Private eventRow As GeodataRow
        
        ''' <summary>
        ''' Action, unvalidated.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The only writer of both fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GeodataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Assigned as passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GeodataRow
            Get
                ' Typed GeodataRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The recorded action.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsedProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' UsedProducts row field, fixed after construction like every other row field in this
        ''' file.
        ''' </summary>
        Private eventRow As UsedProductsRow
        
        ''' <summary>
        ''' Action for UsedProducts events, stored unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The debugger steps over this constructor under Just My Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UsedProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Nothing is accepted and later returned by Row.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UsedProductsRow
            Get
                ' Returns the UsedProductsRow typed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Raw action value; compare bitwise when flags may be combined.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
