' Handles the buttons of the outgoing-invoice list form: printing, editing, mailing, toggling paid
' status, deleting, filtering and closing. The print handlers read the selected grid rows and lock
' the other action buttons through ButtonsOverride. They then start a background worker. The
' sorted path first builds cSmallSortObject keys from the saved print order and sorts them with
' Sorter, which sortFactList later reuses on foList. Cancelling is a handshake: the UI sets
' cancelPrinting, then pumps messages until printIsCancelled becomes True. The delete handlers
' fill helpDataTable and completeProductsTable for each invoice before removing products,
' adjusting stock and removing attachments and invoices.
Option Strict Off
Option Explicit On

Imports ZensaTo.simplyfactDBDataSet
Imports ZensaTo.simplyfactDBDataSetTableAdapters
Imports System.Data.SqlClient

Partial Public Class f_CurrentOutgoingInvoices
    Inherits System.Windows.Forms.Form



    Private Sub print_invoice_button_Click(sender As Object, e As EventArgs) Handles print_invoice_button.Click


        ' With nothing selected there is nothing to print, so the handler returns before any
        ' button or flag is changed.
        If DataGridView1.SelectedRows.Count <= 0 Then
            Exit Sub
        Else

            ' Both flags are reset before the worker starts. A printIsCancelled left True by an
            ' earlier cancel would make the cancel wait loops end at once.
            CancelPrint_btn.Enabled = True
            cancelPrinting = False
            printIsCancelled = False

            'disables some buttons
            ButtonsOverride = True
            ' These buttons could start a second print, delete or edit while the worker runs.
            ' RunWorkerAsync below throws if the worker is still busy, so disabling this button
            ' also guards against that.
            print_invoice_button.Enabled = False
            print_preview_button.Enabled = False
            print_order_button.Enabled = False
            Delete_button.Enabled = False
            DeleteProducts_btn.Enabled = False
            Edit_button.Enabled = False

            ' listOfIds only supplies the count used as the progress bar maximum.
            Dim listOfIds As New List(Of Long)

            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                ' With Option Strict Off, the cell's Object value is converted to Long implicitly.
                ' A DBNull id would throw here.
                listOfIds.Add(row.Cells("inv_id").Value)
            Next

            Dim countSelectedFiles As Integer = listOfIds.Count
            ' It starts as an empty array. If deserializing throws, the error is shown and
            ' printing goes on with zero sort keys.
            Dim sortObjects() As s_cPrintOrderItem = {}
            Try

                ' The saved print order for outgoing documents is read again on every click.
                Dim myInStream As New mc_serializer("PrintOrderItems_outgoing")
                sortObjects = myInStream.deSerializeToPrintOrder

                myInStream = Nothing

            Catch ex As Exception
                MessageBox.Show("error while trying to deserialize" & vbCrLf & ex.ToString)
            End Try

            Dim nrOfSortObjects As Long = 0
            ' The number of sort keys is the upper bound plus one. Two saved items give bound 1,
            ' so 2 keys. The empty starting array gives -1 + 1 = 0. A Nothing result keeps the
            ' count at 0.
            If Not sortObjects Is Nothing Then nrOfSortObjects = sortObjects.GetUpperBound(0) + 1

            Dim d1 As SetStatusTextInvoke = AddressOf SetStatusText
            Dim d2 As SetProgressBarInvoke = AddressOf SetProgress

            ToolStripProgressBar1.Maximum = countSelectedFiles
            ToolStripProgressBar1.Value = 0

            compListSmallObjects = New List(Of cSmallSortObject)
            ' The setting is read into aOrDString, but the sort string is built only from the
            ' deserialized items.
            Dim aOrDString As String = My.Settings.SortOrderQueryOutgoingInvoices
            Sorter = New cSortClass(Of cSmallSortObject)
            Sorter.SortString = ""

            'check which query or function must be used for sorting
            Select Case nrOfSortObjects
                ' Only one to three saved items produce a sort string. Zero items, or four or
                ' more, fall to Case Else and leave it empty. Example: two items, the first
                ' "Descending" and the second anything else, give "sortableItem1 DESC,
                ' sortableItem2 ASC".
                Case 1
                    Sorter.SortString = "sortableItem1 " & translateAscDesc(sortObjects(0).myValueValue)
                Case 2
                    Sorter.SortString = "sortableItem1 " & translateAscDesc(sortObjects(0).myValueValue) & ", " & "sortableItem2 " & translateAscDesc(sortObjects(1).myValueValue)
                Case 3
                    Sorter.SortString = "sortableItem1 " & translateAscDesc(sortObjects(0).myValueValue) & ", " & "sortableItem2 " & translateAscDesc(sortObjects(1).myValueValue) & ", " & "sortableItem3 " & translateAscDesc(sortObjects(2).myValueValue)
                Case Else
                    Sorter.SortString = ""
            End Select


            ' Me.Invoke called from the UI thread runs SetStatusText synchronously, before the
            ' loop below.
            Me.Invoke(d1, New Object() {mMessages.translateEntry("<Creating invoices...>")})
            Dim counenumerator As Integer = 0

            For Each row As DataGridViewRow In DataGridView1.SelectedRows

                ' The invoice id is kept as the grid's Object value and is the identity carried by
                ' each sort object.
                Dim foListSmallId As Object = row.Cells("inv_id").Value


                Dim selItm1 As Object
                Dim selItm2 As Object
                Dim selItm3 As Object

                Select Case nrOfSortObjects
                    Case 1
                        ' Each key is the upper-cased text of the grid column named by the saved
                        ' item, so text keys compare without regard to case. A DBNull cell gives
                        ' "", and an unknown column name throws.
                        selItm1 = row.Cells(sortObjects(0).myNameValue).Value.ToString.ToUpper
                        selItm2 = Nothing
                        selItm3 = Nothing
                    Case 2
                        selItm1 = row.Cells(sortObjects(0).myNameValue).Value.ToString.ToUpper
                        selItm2 = row.Cells(sortObjects(1).myNameValue).Value.ToString.ToUpper
                        selItm3 = Nothing
                    Case 3
                        selItm1 = row.Cells(sortObjects(0).myNameValue).Value.ToString.ToUpper
                        selItm2 = row.Cells(sortObjects(1).myNameValue).Value.ToString.ToUpper
                        selItm3 = row.Cells(sortObjects(2).myNameValue).Value.ToString.ToUpper
                    Case Else
                        selItm1 = Nothing
                        selItm2 = Nothing
                        selItm3 = Nothing
                End Select

                ' Unused key slots are Nothing, matching the number of sort fields named in
                ' SortString.
                compListSmallObjects.Add(New cSmallSortObject(foListSmallId, selItm1, selItm2, selItm3))
            Next

            ' The list is ordered here, on the UI thread, before the worker starts. The worker
            ' therefore sees the final order.
            compListSmallObjects.Sort(Sorter)
            Me.Invoke(d1, New Object() {mMessages.translateEntry("<Sorting invoices...>")})


            Dim printSorted As Boolean = False
            If nrOfSortObjects > 0 Then printSorted = True


            ' The worker does the actual PDF creation and printing. This handler only prepares
            ' state and returns.
            PrintSortedBackgroundWorker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Same preparation as the sorted print, but no sort list is built. This handler also disables
    ''' its own button.
    ''' </summary>
    Private Sub print_unsorted_btn_Click(sender As Object, e As EventArgs) Handles print_unsorted_btn.Click

        If DataGridView1.SelectedRows.Count <= 0 Then
            Exit Sub
        Else

            CancelPrint_btn.Enabled = True
            cancelPrinting = False
            printIsCancelled = False

            'disables some buttons

            ButtonsOverride = True
            print_invoice_button.Enabled = False
            print_preview_button.Enabled = False
            print_order_button.Enabled = False
            Delete_button.Enabled = False
            DeleteProducts_btn.Enabled = False
            Edit_button.Enabled = False
            print_unsorted_btn.Enabled = False

            ' The progress maximum is the number of selected rows, since each invoice is handled
            ' in selection order.
            ToolStripProgressBar1.Maximum = DataGridView1.SelectedRows.Count
            ToolStripProgressBar1.Value = 0
            PrintUnsortedBackgroundWorker.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Only the exact string "Descending" yields DESC. Anything else, including Nothing or
    ''' different casing, yields ASC.
    ''' </summary>
    Private Function translateAscDesc(ascordesc As String) As String
        Select Case ascordesc
            Case "Descending"
                Return "DESC"
            Case Else
                Return "ASC"
        End Select
    End Function
    Private Sub Edit_button_Click(sender As Object, e As EventArgs) Handles Edit_button.Click

        Dim currentOutInv_for_edit As cOut_Invoice

        If DataGridView1.SelectedRows.Count < 1 Then
            Exit Sub
        Else


            Me.Cursor = Cursors.WaitCursor

            ' Only the first selected row is opened for editing, even when several rows are
            ' selected.
            currentOutInv_for_edit = New cOut_Invoice(DataGridView1.SelectedRows(0).Cells("inv_id").Value)
            currentOutInv_for_edit.loadPropertiesById()
            ' The compact form f86_Out_Invoice is used when the screen check fails or the MDI
            ' parent is under 1025x1001. For example, a parent 1024 pixels wide gets
            ' f86_Out_Invoice, while one of 1280x1024 with a passing screen check gets
            ' f_Out_Invoice.
            If Not checkScreenResolution(1024, 1000) Or (Not MdiParent.Width >= 1025 OrElse Not MdiParent.Height >= 1001) Then

                Dim fToShow As New f86_Out_Invoice(currentOutInv_for_edit)
                fToShow.WindowState = FormWindowState.Normal
                fToShow.StartPosition = FormStartPosition.CenterScreen
                fToShow.MdiParent = MdiParent
                fToShow.Show()
            Else

                Dim fToShow As New f_Out_Invoice(currentOutInv_for_edit)
                fToShow.WindowState = FormWindowState.Normal
                fToShow.StartPosition = FormStartPosition.CenterScreen
                fToShow.MdiParent = MdiParent
                fToShow.Show()
            End If

            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub Refresh_button_Click(sender As Object, e As EventArgs) Handles Refresh_button.Click

        ' Fill reloads the view's rows, so the current filter has to be applied again right after.
        Out_CompleteInvoicesViewTableAdapter.Fill(SimplyfactDBDataSet.Out_CompleteInvoicesView)
        filterCurrentView()

    End Sub


    Private Sub mail_button_Click(sender As Object, e As EventArgs) Handles mail_button.Click

        Dim testFlag As Boolean = True

        If Not DataGridView1.SelectedRows.Count > 0 Then Exit Sub
        ' Only the first selected invoice is mailed. GetDataByOutInvId(...)(0) throws if the query
        ' returns no row.
        Dim selectedID As Long = DataGridView1.SelectedRows(0).Cells("inv_id").Value
        Dim selectedInvoice As DataRow = Out_CompleteInvoicesViewTableAdapter.GetDataByOutInvId(selectedID)(0)
        Dim customerid As Long
        customerid = mc_lng(selectedInvoice.Item("customer"))
        Dim customerName = mc_str(selectedInvoice.Item("name"))
        Dim invoiceIDString As Long = mc_lng(selectedInvoice.Item("inv_nr"))


        'get default contacttype :
        Dim myCnttype As New cContactType(My.Settings.myDefaultEmailType)

        ' Load errors are logged and shown, but execution continues with whatever the contact type
        ' and contact list hold.
        Try : myCnttype.loadPropertiesById()
        Catch ex As Exception : Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>")) : MessageBox.Show(mMessages.translateEntry("<Error while loading properties>")) : End Try
        'then select the contacts for the customer and contacttype combination
        Dim my_contacts As New cContact(customerid, myCnttype)
        Try : my_contacts.loadContactListByCustIdAndContactType()
        Catch ex As Exception : Main.err.appendError(ex, mMessages.translateEntry("<Error while loading contact list>")) : MessageBox.Show(mMessages.translateEntry("<Error while loading contact list>")) : End Try

        Me.Cursor = Cursors.WaitCursor
        ' The PDF is produced before the mail choice. Only the built-in mail path attaches it via
        ' attachmentPath.
        Dim toPrintFact As New FactObject(selectedID, typeOfDoc.outgoing)
        Dim testPdf As New cToPDF(toPrintFact)
        testPdf.pdfFunc(False, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, False, False, False, Me.cb_isduplicate.Checked, False)

        Me.Cursor = Cursors.Default

        Dim attachmentPath As String = testPdf.pdfLocation
        Dim emailBody As String = My.Settings.MyEmailTemplate_OutInv

        ' testFlag is always True, so the ElseIf branch is the built-in mail case.
        If My.Settings.myEmailUseBuiltinEmail = False Then
            Dim addresses As String = ""
            For Each customertempconact As cContact In my_contacts.listOfContact
                ' Contact names are joined with semicolons. For example, contacts a and b give
                ' "a;b;".
                addresses = addresses & customertempconact.name & ";"
            Next
            OpenEmail(addresses, mMessages.translateEntry("<New invoice>") & " : " & invoiceIDString, "")

        ElseIf My.Settings.myEmailUseBuiltinEmail = testFlag Then
            Dim myEmail As New m_Mail(toPrintFact, emailBody)
            myEmail.lstAttachment.Items.Add(attachmentPath)

            Dim addresses As String = ""
            If Not my_contacts.listOfContact Is Nothing AndAlso my_contacts.listOfContact.Count >= 1 Then
                For Each customertempconact As cContact In my_contacts.listOfContact
                    ' Built-in mail addresses take the form Name<address>; using the customer name
                    ' for each contact.
                    addresses = addresses & customerName & "<" & customertempconact.name & ">" & ";"
                Next
            Else
                addresses = ""
            End If
            myEmail.TextBoxAan.Text = addresses
            myEmail.TextBoxOnderwerp.Text = mMessages.translateEntry("<New invoice>") & " : " & invoiceIDString
            myEmail.RadHigh.Checked = True
            myEmail.RadStyleHtml.Checked = True
            ' ShowDialog blocks, so the references below are cleared only after the mail window
            ' closes.
            myEmail.ShowDialog()

            toPrintFact = Nothing
            testPdf = Nothing
            my_contacts = Nothing
            selectedInvoice = Nothing
            myCnttype = Nothing
            myEmail = Nothing


        End If

        'logging gedoe:
        If My.Settings.MyEmail_LogSendInvoices = True Then
            ' The log file name is derived from the first selected invoice id. For example, id 42
            ' gives "outgoing_42.dat".
            Dim sFilename As String = "outgoing_" & CStr(Me.DataGridView1.SelectedRows(0).Cells("inv_id").Value) & ".dat"
            checkLogFileExistance(sFilename)


        Else
            Dim d2 As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
            ' Without logging, the last-mailed label shows a notice through the same delegate
            ' pattern used for the status text.
            Me.Invoke(d2, New Object() {mMessages.translateEntry("<Logging not enabled>")})
        End If

    End Sub
    Private Sub ChangePayed_btn_Click(sender As Object, e As EventArgs) Handles ChangePayed_btn.Click

        If PaymentType_combo.SelectedValue Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))

        ElseIf DataGridView1.SelectedRows Is Nothing OrElse DataGridView1.SelectedRows.Count < 1 Then
            MessageBox.Show(mMessages.translateEntry("<No row selected>"))

        Else

            ' selectionFreezed stays True while rows are updated, the view is refiltered and the
            ' selection restored. It is then cleared.
            selectionFreezed = True
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                Try
                    ' Each row's paid flag is inverted separately and stamped with today's date
                    ' and the chosen payment type. A selection of one paid and one unpaid invoice
                    ' becomes one unpaid and one paid. A failing row is reported, and the loop
                    ' continues.
                    Out_InvoiceTableAdapter.UpdatePayedQuery(Not CBool(row.Cells("payed").Value), Now.Date, PaymentType_combo.SelectedValue, row.Cells("inv_id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while updating payed status>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while updating payed status>"))
                End Try

            Next
            filterCurrentView()
            reselectSelectedItem()
            selectionFreezed = False

        End If
    End Sub

    Private Sub Delete_button_Click(sender As Object, e As EventArgs) Handles Delete_button.Click

        ' Only Yes proceeds. No and Cancel both leave every invoice untouched.
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete invoice>")) <> MsgBoxResult.Yes Then
            Exit Sub
        Else

            'first delete all products

            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                Try

                    ' The id is converted with CInt, so it must fit in an Integer. A larger id
                    ' throws, and the outer Catch reports it for that row.
                    createHelpDataTable(CInt(row.Cells("inv_id").Value))

                    createProductsDataTable(CInt(row.Cells("inv_id").Value))

                    ' With no product rows, the invoice goes straight on to the stock adjustment,
                    ' attachment removal and invoice deletion.
                    If helpDataTable Is Nothing OrElse helpDataTable.Rows.Count <= 0 Then
                        'arlight go ahead and delete the invoice because there are no products (this should not be the case, because thet must all be created wiht the invoice)

                    Else

                        For Each delrow As DataRow In helpDataTable.Rows

                            Try
                                Out_ProductsTableAdapter.DeleteByIdQuery(CLng(delrow.Item("id")))

                            Catch ex As Exception
                                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
                                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
                                ' A failed product delete leaves the whole handler. Later rows are
                                ' not processed, this invoice is kept, and the view is not
                                ' refiltered.
                                Exit Sub
                            End Try


                        Next

                    End If

                    ' This relies on completeProductsTable having just been filled for this same
                    ' invoice by createProductsDataTable.
                    deleteRelatedNonStockIncoming()

                    'now delete the attachments (if they exist)

                    Dim finalpath As String = dezeDir & "\outgoing_attachments\"
                    ' Attachments live in a folder named after the invoice id, under
                    ' dezeDir\outgoing_attachments.
                    Dim folderToDel As New System.IO.DirectoryInfo(finalpath &
                                                                   row.Cells("inv_id").Value.ToString)

                    If folderToDel.Exists Then
                        Try
                            ' The folder is deleted recursively. A failure is only logged, and the
                            ' invoice is still deleted below.
                            System.IO.Directory.Delete(folderToDel.FullName, True)
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related attachments>"))
                        End Try
                    End If
                    Try
                        ' The invoice row is deleted last, after its products and attachments.
                        Out_InvoiceTableAdapter.DeleteByIdQuery(CLng(row.Cells("inv_id").Value))


                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                    End Try
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                End Try

            Next
            ' The refilter runs once, after all selected rows have been handled.
            filterCurrentView()
        End If

    End Sub

    Private Sub deleteRelatedNonStockIncoming()
        If Not completeProductsTable Is Nothing AndAlso completeProductsTable.Rows.Count > 0 Then
            For Each prodrow As DataRow In completeProductsTable.Rows
                ' Only products marked nostockcount change the linked incoming product. For
                ' example, quantity 3 calls AddQuantityQuery(-3, InProd_id). Rows without the mark
                ' are skipped.
                Dim isNoStockCount As Boolean = prodrow.Item("nostockcount")
                If isNoStockCount Then
                    Try
                        In_ProductsTableAdapter.AddQuantityQuery(-CDbl(prodrow.Item("quantity")), CLng(prodrow.Item("InProd_id")))
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to restore related incoming products quantity>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while trying to restore related incoming products quantity>"))
                    End Try
                End If


            Next

        End If

    End Sub
    Private Sub DeleteProducts_btn_Click(sender As Object, e As EventArgs) Handles DeleteProducts_btn.Click
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete all products>")) <> MsgBoxResult.Yes Then
            Exit Sub
        Else

            'first delete all products

            For Each row As DataGridViewRow In DataGridView1.SelectedRows

                ' The same product removal and stock adjustment as the invoice delete, but the
                ' invoice and its attachments are kept.
                createHelpDataTable(CInt(row.Cells("inv_id").Value))

                createProductsDataTable(CInt(row.Cells("inv_id").Value))

                If helpDataTable Is Nothing OrElse helpDataTable.Rows.Count <= 0 Then
                    'arlight go ahead and delete the invoice because there are no products (this should not be the case, because thet must all be created wiht the invoice)

                Else

                    For Each delrow As DataRow In helpDataTable.Rows
                        Try
                            Out_ProductsTableAdapter.DeleteByIdQuery(CLng(delrow.Item("id")))

                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
                            Exit Sub
                        End Try


                    Next
                    deleteRelatedNonStockIncoming()
                    ' The confirmation appears once per invoice that had products, so selecting
                    ' three such invoices shows it three times.
                    MessageBox.Show(mMessages.translateEntry("<All products are now deleted from the invoice>"))
                End If




            Next

        End If
    End Sub

    Private Sub print_order_button_Click(sender As Object, e As EventArgs) Handles print_order_button.Click

        Dim printOrderForm As New p_PrintOrder(typeOfDoc.outgoing)
        ' The dialog's result is not used. Any effect comes from the print order form itself.
        If printOrderForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
        End If

    End Sub

    Private Sub Cancel_btn_Click(sender As Object, e As EventArgs) Handles Cancel_btn.Click
        ' When a print is running, closing first waits for the worker to acknowledge the cancel.
        If ButtonsOverride Then


            'send cancel
            cancelPrinting = True
            'wait for confirmation
            While Not printIsCancelled
                ' DoEvents keeps the UI processing messages while the loop spins on
                ' printIsCancelled.
                Application.DoEvents()
            End While
        End If
        ' The adapters and the dataset are disposed before the form itself is disposed and closed.
        InvoiceRemindersTableAdapter.Dispose()
        Creditnote_productsTableAdapter.Dispose()
        Out_InvoiceTableAdapter.Dispose()
        PaymentTypesTableAdapter.Dispose()
        Out_ProductsTableAdapter.Dispose()
        CurrenciesTableAdapter.Dispose()
        CustomersTableAdapter.Dispose()
        Out_CompleteInvoicesViewTableAdapter.Dispose()
        BookyearsTableAdapter.Dispose()
        SimplyfactDBDataSet.Dispose()
        ' Only a row entered in the grid fills helpDataTable: an empty list has none.
        If helpDataTable IsNot Nothing Then helpDataTable.Dispose()
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub CancelPrint_btn_Click(sender As Object, e As EventArgs) Handles CancelPrint_btn.Click
        ' Same cancel handshake as closing, but the form stays open and only the print state is
        ' reset.
        If ButtonsOverride Then


            'send cancel
            cancelPrinting = True
            'wait for confirmation
            While Not printIsCancelled
                Application.DoEvents()
            End While
        End If
        Dim d2 As New SetStatusTextInvoke(AddressOf SetStatusText)
        ToolStripProgressBar1.Value = 0
        ' Invoke on the delegate calls SetStatusText directly on the current thread.
        d2.Invoke(mMessages.translateEntry("<Print cancelled>"))
        CancelPrint_btn.Enabled = False
    End Sub

    Private Sub Filter_btn_Click(sender As Object, e As EventArgs) Handles Filter_btn.Click

        ' Unless description filtering is checked, the binding filter is cleared and the view
        ' reloaded before the new filter is applied.
        If Not FilterOnDescription_cb.Checked Then
            OutCompleteInvoicesViewBindingSource.Filter = ""
            Out_CompleteInvoicesViewTableAdapter.Fill(SimplyfactDBDataSet.Out_CompleteInvoicesView)
        End If

        If FilterOn_cb.Checked Then
            If FilterTitlesCollection_CB.SelectedItem Is Nothing Then
                Exit Sub
            Else
                Try
                    ' .title is late-bound on the selected item, which Option Strict Off allows.
                    ' Errors here are only logged, without a message box.
                    filterThisTableOn(filter_in.Text, FilterTitlesCollection_CB.SelectedItem.title)
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
                End Try
            End If
        Else
            ' An empty column name is passed when column filtering is off.
            filterThisTableOn(filter_in.Text, "")
        End If


    End Sub

    Public Sub setPdfIsPrint()
        ' This only sets pdfIsPrinted, and other code reads that flag.
        pdfIsPrinted = True

    End Sub
    Public Function CreatePdf(ByVal whichFactObject As FactObject, ByVal printSorted As Boolean) As Boolean
        Dim toPrintFact As New cToPDF(whichFactObject)
        ' The path is recorded only when pdfFunc reports success. A failed PDF returns False and
        ' leaves toPrintArray unchanged.
        If toPrintFact.pdfFunc(False, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, False, False, printSorted, Me.cb_isduplicate.Checked, False) = True Then
            Dim index As Integer = 0
            ' With no array yet, index stays 0 and the path ends up in slot 0. Otherwise index is
            ' one past the last slot; for example, three stored paths (upper bound 2) put the next
            ' one at 3.
            If toPrintArray Is Nothing Then

                ReDim Preserve toPrintArray(0)
                toPrintArray(0) = toPrintFact.pdfLocation

            Else
                index = toPrintArray.GetUpperBound(0) + 1

            End If

            ReDim Preserve toPrintArray(index)
            toPrintArray(index) = toPrintFact.pdfLocation
            toPrintFact = Nothing
            Return True
        Else
            Return False
        End If

    End Function

    Public Function createNewFactObject(whichFactId As Long, whichDocType As typeOfDoc) As FactObject
        Return New FactObject(whichFactId, whichDocType)
    End Function

    Public Sub sortFactList()
        ' Sorting happens only once both the comparer and the list exist. Sorter is created by the
        ' sorted print handler.
        If Not Sorter Is Nothing AndAlso Not foList Is Nothing Then foList.Sort(Sorter)
    End Sub
    Public Sub SetStatusText(text As String)
        ' This is the target of the SetStatusTextInvoke delegates, so it must run on the UI
        ' thread.
        ToolStripStatusLabel1.Text = text
    End Sub

End Class
