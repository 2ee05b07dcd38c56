''' <summary>
''' Scans the database behind a cConnector for child rows whose foreign-key id points at a parent
''' row that no longer exists, deletes those rows and reports how many orphaned ids were found.
''' TestConnection_btn creates the connector and only enables CheckIllegalReferences once it reports
''' a live connection, so the check routines can assume m_Connection is set. Every check routine
''' follows one pattern: fetch the list of referencing ids, size the status-bar progress bar to the
''' list, then test each id with an exists_ call and delete by that id when the parent is missing.
''' All routines share m_invalidRefs and drive the status strip through the four delegate fields
''' below.
''' </summary>
Public Class Main
    ''' <summary>
    ''' Created once, on the first connection test, and reused by every check afterwards; it is
    ''' never replaced, even when a test fails.
    ''' </summary>
    Dim m_Connection As cConnector
    ''' <summary>
    ''' Running total of orphaned ids found in one check run; reset at the start of each run and
    ''' read once at its end to pick the summary message.
    ''' </summary>
    Dim m_invalidRefs As Integer = 0

    Public Delegate Sub ResetProgressBarInvoke()
    ''' <summary>
    ''' Delegate instances are built once per form and passed to Me.Invoke, so the progress and
    ''' status updates run on the form's own thread even if a check is called from another thread.
    ''' </summary>
    Dim rs As New ResetProgressBarInvoke(AddressOf Me.ResetProgress)

    Public Delegate Sub SetStatusTextInvoke(ByVal [text] As String)
    Dim tt As New SetStatusTextInvoke(AddressOf Me.SetStatusText)

    Public Delegate Sub SetProgressBarInvoke(ByVal WSteps As Integer)
    ''' <summary>
    ''' Always invoked with 1, so each processed id advances the bar by one unit.
    ''' </summary>
    Dim ss As New SetProgressBarInvoke(AddressOf Me.SetProgress)

    Public Delegate Sub SetProgressBarSize(ByVal WMax As Integer)
    ''' <summary>
    ''' Receives the list's Count, so a list of 40 ids gives a bar that runs from 0 to 40 as the
    ''' loop steps through it.
    ''' </summary>
    Dim ms As New SetProgressBarSize(AddressOf Me.SetProgressSize)


    ''' <summary>
    ''' A connector that exists but reports no connection is kept, so a later click calls
    ''' isConnected on the same instance rather than building a new one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestConnection_btn.Click
        If m_Connection Is Nothing Then m_Connection = New cConnector
        If m_Connection IsNot Nothing AndAlso m_Connection.isConnected Then
            MessageBox.Show("Connection succeeded")
            ' Enabling is the only gate that keeps the check routines from running with a null
            ' m_Connection.
            CheckIllegalReferences.Enabled = True
        Else
            CheckIllegalReferences.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs every check in a fixed order on the caller's thread and only shows the result after all
    ''' of them finish.
    ''' </summary>
    Private Sub CheckIllegalReferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckIllegalReferences.Click
        ' Without this reset, a second run would add its count to the first run's total.
        m_invalidRefs = 0
        ' Each check only sees orphans that exist when it runs, so rows orphaned by a later step's
        ' deletions (for example credit-note products whose credit note is removed by
        ' checkCreditNotes) remain until the next run.
        checkContacts()
        checkCreditNoteProducts()
        checkCreditNotes()
        checkCustomers()
        checkInInvoice()
        checkInProducts()
        checkOffertProducts()
        checkOfferts()
        checkOutInvoices()
        checkOutProducts()
        checkSubscriptions()
        checkSubsExceptions()
        checkSubsProducts()
        checkSupplierContacts()
        checkSuppliers()
        ' The count is of orphaned id values, not of rows deleted: one missing customer id
        ' referenced by many contacts counts once per time it appears in the fetched list.
        If m_invalidRefs > 0 Then
            MessageBox.Show(m_invalidRefs & " invalid references removed")
        Else
            MessageBox.Show("No invalid references found")
        End If
    End Sub

#Region "Private Check functions"
    ''' <summary>
    ''' Checks contacts twice, first against customers and then against contact types; the two
    ''' passes are independent and reuse the same list variable.
    ''' </summary>
    Private Sub checkContacts()
        ' Sets the bar value back to 0 before its Maximum is changed for the new list, so the
        ' value never sits above the new Maximum.
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Contacts")
        ' Each id in this list is a customer reference held by some contact row.
        Dim itemlist As List(Of Long) = m_Connection.get_Contacts_customers()
        ' With an empty list the Maximum becomes 0 and the loop body never runs, so nothing is
        ' counted or deleted.
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            ' Steps before the test, so the bar advances for every id, orphaned or not.
            Me.Invoke(ss, 1)
            ' The exists call is evaluated first; ids below 1 are then excluded, so a zero or
            ' negative reference is never counted or deleted even though no such customer exists.
            If Not m_Connection.exists_Customer(item) AndAlso item >= 1 Then
                ' The counter is incremented before the delete, so an id still counts when the
                ' delete throws; the empty Catch lets the loop go on to the next id.
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteContact_by_Customer(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        ' Second pass over the same table, this time by contact type; the status text from the
        ' first pass stays shown.
        itemlist = m_Connection.get_Contacts_contacttypes()
        ' Reset comes after the new list is fetched, but before its size is applied to the bar.
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_ContactType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteContact_by_Contacttype(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks credit-note products against their credit note and then against the outgoing product
    ''' each one references.
    ''' </summary>
    Private Sub checkCreditNoteProducts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Creditnote Products")
        Dim itemlist As List(Of Long) = m_Connection.get_CreditnoteProducts_creditnoteId()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Creditnote(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCreditnoteProduct_by_Creditnote(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        ' A product row removed in the first pass may still appear here if this list is fetched
        ' after it; its delete then finds no match or throws and is ignored either way, but the id
        ' is still counted.
        itemlist = m_Connection.get_CreditnoteProducts_OutProdId()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_OutProduct(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCreditnoteProduct_by_OutProdId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Removes credit notes whose customer id no longer exists; their product rows are left for
    ''' checkCreditNoteProducts on a later run.
    ''' </summary>
    Private Sub checkCreditNotes()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Creditnotes")
        Dim itemlist As List(Of Long) = m_Connection.get_Creditnotes_customers()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Customer(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCreditnote_by_Customer(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Runs three passes over customers, by bank, by payment type and by sector, and deletes a
    ''' customer whenever any one of the three parents is missing.
    ''' </summary>
    Private Sub checkCustomers()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Customers")
        Dim itemlist As List(Of Long) = m_Connection.get_Customers_bank()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Bank(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCustomer_by_Bank(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        ' A customer already deleted in the bank pass may still be listed here, depending on when
        ' the list is fetched.
        itemlist = m_Connection.get_Customers_paymenttype()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_PaymentType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCustomer_by_Paymenttype(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        ' Last customer pass; customers removed here can leave orphaned contacts, credit notes,
        ' offerts, invoices and subscriptions that earlier steps of this run have already passed.
        itemlist = m_Connection.get_Customers_sector()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Sector(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteCustomer_by_Sector(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks incoming invoices by payment type and then by supplier.
    ''' </summary>
    Private Sub checkInInvoice()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Incoming Invoices")
        Dim itemlist As List(Of Long) = m_Connection.get_InInvoice_paytype()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_PaymentType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteInInvoice_by_Paytype(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_InInvoice_supplier()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Supplier(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteInInvoice_by_Supplier(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks incoming products against their incoming invoice and then against the product table.
    ''' </summary>
    Private Sub checkInProducts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Incoming Products")
        Dim itemlist As List(Of Long) = m_Connection.get_InProducts_invid()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_InInvoice(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteInProduct_by_InInvoice(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_InProducts_prodid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Product(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteInProduct_by_Product(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks offerts against their customer and then against the order each one references.
    ''' </summary>
    Private Sub checkOfferts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Offerts")
        Dim itemlist As List(Of Long) = m_Connection.get_Offert_customer()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Customer(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOffert_by_Customer(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        ' Same pattern as the customer pass, with exists_Order as the parent test.
        itemlist = m_Connection.get_Offert_orderid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Order(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOffert_by_Order(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks offert products in three passes: the incoming product, the offert and the product
    ''' they reference.
    ''' </summary>
    Private Sub checkOffertProducts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Offert Products")
        Dim itemlist As List(Of Long) = m_Connection.get_OffertProducts_inprodid()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_InProduct(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOffertProduct_by_InProdId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_OffertProducts_offertid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Offert(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOffertProduct_by_OffertId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_OffertProducts_prodid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Product(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOffertProduct_by_ProdId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks outgoing invoices by customer and then by payment type.
    ''' </summary>
    Private Sub checkOutInvoices()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Outgoing Invoices")
        Dim itemlist As List(Of Long) = m_Connection.get_OutInvoice_customers()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Customer(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOutInvoice_by_Customer(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_OutInvoice_paytype()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_PaymentType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOutInvoice_by_Paytype(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

    End Sub
    ''' <summary>
    ''' Checks outgoing products against the incoming product they reference and then against their
    ''' outgoing invoice.
    ''' </summary>
    Private Sub checkOutProducts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Outgoing Products")
        Dim itemlist As List(Of Long) = m_Connection.get_OutProducts_inprodid()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_InProduct(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOutProduct_by_InProdId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_OutProducts_outinvid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_OutInvoice(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteOutProduct_by_OutInvId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Single pass: subscription exceptions are checked only against their subscription.
    ''' </summary>
    Private Sub checkSubsExceptions()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Subscription Exceptions")
        Dim itemlist As List(Of Long) = m_Connection.get_SubsExcept_subid()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Subscription(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSubExcept_by_SubsId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks subscription products against the product table and then against their subscription.
    ''' </summary>
    Private Sub checkSubsProducts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Subscription Products")
        Dim itemlist As List(Of Long) = m_Connection.get_SubsProducts_products()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Product(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSubsProduct_by_ProdId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_SubsProducts_subid()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Subscription(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSubsProduct_by_SubsId(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks subscriptions by customer and by payment type; rows removed here can orphan
    ''' exceptions and products already passed by the two checks that ran before it.
    ''' </summary>
    Private Sub checkSubscriptions()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Subscriptions")
        Dim itemlist As List(Of Long) = m_Connection.get_Subs_customers()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Customer(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSubs_by_Customer(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_Subs_paytypes()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_PaymentType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSubs_by_PayType(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Checks supplier contacts by contact type and then by supplier.
    ''' </summary>
    Private Sub checkSupplierContacts()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Supplier Contacts")
        Dim itemlist As List(Of Long) = m_Connection.get_SupplierContacts_contacttype()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_ContactType(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSupplierContact_by_ContactType(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()

        itemlist = m_Connection.get_SupplierContacts_supplier()
        Me.Invoke(rs)
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Supplier(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSupplierContact_by_Supplier(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
    ''' <summary>
    ''' Last check of the run; suppliers are tested only against the bank reference returned by
    ''' get_Suppliers_bankbank.
    ''' </summary>
    Private Sub checkSuppliers()
        Me.Invoke(rs)
        Me.Invoke(tt, "Checking Suppliers")
        Dim itemlist As List(Of Long) = m_Connection.get_Suppliers_bankbank()
        Me.Invoke(ms, itemlist.Count)
        For Each item As Long In itemlist
            Me.Invoke(ss, 1)
            If Not m_Connection.exists_Bank(item) AndAlso item >= 1 Then
                Try
                    m_invalidRefs += 1
                    m_Connection.deleteSupplier_by_BankBank(item)
                Catch ex As Exception
                End Try
            End If
        Next
        itemlist.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' Target of the tt delegate; writes the current check name to the status label.
    ''' </summary>
    Public Sub SetStatusText(ByVal [text] As String)
        ToolStripStatusLabel1.Text = [text]
    End Sub
    ''' <summary>
    ''' Sets the step size and advances the bar once, so with a Maximum of 40 and WSteps of 1, forty
    ''' calls bring Value to 40.
    ''' </summary>
    Public Sub SetProgress(ByVal WSteps As Integer)
        ToolStripProgressBar1.Step = WSteps
        ToolStripProgressBar1.PerformStep()
    End Sub
    ''' <summary>
    ''' Target of the rs delegate; called at the start of every pass so each pass fills the bar from
    ''' empty.
    ''' </summary>
    Public Sub ResetProgress()
        ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Target of the ms delegate; called right after each reset with the count of the list about to
    ''' be processed.
    ''' </summary>
    Public Sub SetProgressSize(ByVal WMax As Integer)
        ToolStripProgressBar1.Maximum = WMax
    End Sub

End Class
