' Button handlers for the outgoing-invoice grid: they print the grid, make invoice PDFs, mail an
' invoice, toggle paid status, delete invoices with their products and attachments, and filter the
' view. Batch invoice printing reads the selected rows, builds up to three sort keys per invoice
' from a deserialized print-order list, and sorts them into compListSmallObjects. It then runs
' createPdfs on a worker thread while the UI thread pumps messages, and combines the result with
' CombineMultiplePDFs. ButtonsOverride, cancelPrinting and printIsCancelled are the shared flags
' that let the two cancel buttons stop a running print. Handlers that change data re-apply
' filterCurrentView afterwards.
Partial Public Class f86_Current_OutgoingInvoices
    Inherits System.Windows.Forms.Form

    Private Sub print_preview_button_Click(sender As System.Object, e As System.EventArgs) Handles print_preview_button.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        Dim r As DataGridViewRow
        Dim invoiceId As Long
        Try
            ' An exception on any row ends the loop, so later selected rows get no PDF. The cursor
            ' reset comes after the Try, so it runs on failure as well.
            For Each r In Me.DataGridView1.SelectedRows
                invoiceId = CLng(r.Cells("inv_id").Value)
                Me.Cursor = Cursors.WaitCursor
                Dim fObj As New FactObject(invoiceId, typeOfDoc.outgoing)
                Dim ctopdf As New cToPDF(fObj)
                ' The first argument is True here and False in mail_button_Click. The check-box
                ' arguments pass the euro-form, new-euro-form and duplicate choices.
                ctopdf.pdfFunc(True, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, False, False, False, Me.cb_isduplicate.Checked, False)
            Next
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while creating pdf>"))
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating output pdf>"))
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub applyFilter_button_Click(sender As System.Object, e As System.EventArgs) Handles applyFilter_button.Click
        ' With no column chosen nothing changes.
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub

        Dim EnOrDisabled As Boolean = False
        ' Only the exact item text "visible" shows the column. Any other choice hides it.
        If EnOrDisabled_CB.SelectedItem = "visible" Then
            EnOrDisabled = True
        End If
        ' SelectedItem is cast to s_ColumnAndState, and its title names the grid column to toggle.
        Me.setVisible(CType(Me.ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, EnOrDisabled)
        Me.setAllMarked()
    End Sub

    Private Sub PrintPreview_button_Click(sender As System.Object, e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printDataGridClass is built on each click and kept in Printer. It honours
        ' m_printInvisibleRows and the only-selected-rows check box.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(sender As System.Object, e As System.EventArgs) Handles Print_button.Click
        ' Same construction as the preview handler, but it prints directly.
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current outgoing invoices>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    Private Sub print_invoice_button_Click(sender As System.Object, e As System.EventArgs) Handles print_invoice_button.Click

        ' Nothing happens without a selection, so the buttons are never left disabled for an empty
        ' run.
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Me.CancelPrint_btn.Enabled = True
        Me.cancelPrinting = False
        Me.printIsCancelled = False
        ' ButtonsOverride set to True marks a print run as active. Both cancel handlers check it
        ' before waiting for the worker to stop. The action buttons stay disabled until the run
        ' ends.
        Me.ButtonsOverride = True
        Me.print_invoice_button.Enabled = False
        Me.print_preview_button.Enabled = False
        Me.print_order_button.Enabled = False
        Me.Delete_button.Enabled = False
        Me.DeleteProducts_btn.Enabled = False
        Me.Edit_button.Enabled = False

        Dim invoiceIdlist As New List(Of Long)

        ' The id list is used only for its count, which becomes the progress-bar maximum.
        For Each r As DataGridViewRow In Me.DataGridView1.SelectedRows
            invoiceIdlist.Add(CLng(r.Cells.Item("inv_id").Value))
        Next

        Dim numberOfInvoices As Integer = invoiceIdlist.Count

        ' The array starts empty (upper bound -1). If deserialization throws, it stays empty, the
        ' error is shown, and the count below is 0, so no sort keys are used.
        Dim toSortArray(-1) As s_cPrintOrderItem

        Try
            Dim serializer As New mc_serializer("PrintOrderItems_outgoing")
            toSortArray = CType(serializer.deSerializeToPrintOrder, s_cPrintOrderItem())
            serializer = Nothing
        Catch ex As System.Exception
            MessageBox.Show("error while trying to deserialize" & vbNewLine & ex.ToString)
        End Try

        Dim nrOfItemsToSortBy As Long = 0
        ' The IsNot Nothing check keeps the count at 0 if the deserializer returns Nothing. For
        ' example, three stored items give upper bound 2 and a count of 3.
        If toSortArray IsNot Nothing Then nrOfItemsToSortBy = toSortArray.GetUpperBound(0) + 1

        Dim setTextInvoker As New SetStatusTextInvoke(AddressOf SetStatusText)
        Dim setValueInvoker As New SetProgressBarInvoke(AddressOf SetProgress)

        ToolStripProgressBar1.Maximum = numberOfInvoices
        ToolStripProgressBar1.Value = 0

        Me.compListSmallObjects = New List(Of cSmallSortObject)

        Dim ascDescstring As String = My.Settings.SortOrderQueryOutgoingInvoices

        Me.Sorter = New cSortClass(Of cSmallSortObject)
        Me.Sorter.SortString = ""

        ' Each stored item adds one key to the sort string. For example, two items whose
        ' myValueValue is "Ascending" then "Descending" give "sortableItem1 ASC, sortableItem2
        ' DESC". A count of 0 or more than 3 falls to Case Else, which gives an empty sort string.
        Select Case nrOfItemsToSortBy
            Case 1
                Me.Sorter.SortString = "sortableItem1 " & Me.translateAscDesc(toSortArray(0).myValueValue)
            Case 2
                Me.Sorter.SortString = "sortableItem1 " & Me.translateAscDesc(toSortArray(0).myValueValue) & ", sortableItem2 " & Me.translateAscDesc(toSortArray(1).myValueValue)
            Case 3
                Me.Sorter.SortString = "sortableItem1 " & Me.translateAscDesc(toSortArray(0).myValueValue) & ", sortableItem2 " & Me.translateAscDesc(toSortArray(1).myValueValue) & ", sortableItem3 " & Me.translateAscDesc(toSortArray(2).myValueValue)
            Case Else
                Me.Sorter.SortString = ""
        End Select

        Me.Invoke(setTextInvoker, mMessages.translateEntry("<Creating invoices...>"))

        Dim strVar1 As Object
        Dim strVar2 As Object
        Dim strVar3 As Object

        Dim piCount As Integer = 0
        ' The cases here mirror the sort-string cases above, so a key exists for each sortableItem
        ' named there. A count over 3 also leaves all keys Nothing.
        For Each r As DataGridViewRow In Me.DataGridView1.SelectedRows
            Dim invoiceId As Object = r.Cells.Item("inv_id").Value

            Select Case nrOfItemsToSortBy
                Case 1
                    ' Key values come from the grid columns named by myNameValue. They are turned
                    ' into upper-case text so the comparison ignores letter case.
                    strVar1 = r.Cells(toSortArray(0).myNameValue).Value.ToString.ToUpper
                    strVar2 = Nothing
                    strVar3 = Nothing
                Case 2
                    strVar1 = r.Cells(toSortArray(0).myNameValue).Value.ToString.ToUpper
                    strVar2 = r.Cells(toSortArray(1).myNameValue).Value.ToString.ToUpper
                    strVar3 = Nothing
                Case 3
                    strVar1 = r.Cells(toSortArray(0).myNameValue).Value.ToString.ToUpper
                    strVar2 = r.Cells(toSortArray(1).myNameValue).Value.ToString.ToUpper
                    strVar3 = r.Cells(toSortArray(2).myNameValue).Value.ToString.ToUpper
                Case Else
                    strVar1 = Nothing
                    strVar2 = Nothing
                    strVar3 = Nothing
            End Select
            ' Unused key slots stay Nothing. Each entry carries the invoice id that createPdfs
            ' works from.
            Me.compListSmallObjects.Add(New cSmallSortObject(CLng(invoiceId), strVar1, strVar2, strVar3))
        Next

        ' Sorter acts as the comparer, using the SortString set above.
        Me.compListSmallObjects.Sort(Me.Sorter)

        Me.Invoke(setTextInvoker, mMessages.translateEntry("<Sorting invoices...>"))

        Dim showFileDialog As Boolean = False
        If nrOfItemsToSortBy > 0 Then showFileDialog = True
        ' The list must be fully built and sorted before this thread starts, because createPdfs
        ' works from it.
        Dim createPdfThread As New System.Threading.Thread(AddressOf createPdfs)
        createPdfThread.Start()
        ' Pumping messages while the worker runs keeps the form responsive. It also lets a
        ' CancelPrint_btn click set cancelPrinting during the run.
        While createPdfThread.IsAlive
            Application.DoEvents()
        End While

        ' The list is cleared only after the worker thread has ended, since the worker reads it.
        Me.compListSmallObjects.Clear()
        toSortArray = Nothing

        ' Without a cancel, the generated PDFs are combined into outputPrint.pdf first. The
        ' buttons disabled at the start are re-enabled in both cases.
        If Me.printIsCancelled = False Then
            Try
                ' Any failure while combining is logged and shown. The buttons are still
                ' re-enabled below.
                CombineMultiplePDFs(toPrintArray, "outputPrint.pdf")
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while creating output pdf>"))
                MessageBox.Show(mMessages.translateEntry("<Error while creating output pdf>"))
            End Try
            Me.Invoke(setTextInvoker, "")
        End If
        ' toPrintArray is released whether or not the run was cancelled.
        toPrintArray = Nothing
        Me.print_invoice_button.Enabled = True
        Me.print_preview_button.Enabled = True
        Me.print_order_button.Enabled = True
        Me.Delete_button.Enabled = True
        Me.DeleteProducts_btn.Enabled = True
        Me.Edit_button.Enabled = True
        Me.CancelPrint_btn.Enabled = False
        Me.ButtonsOverride = False
    End Sub

    ''' <summary>
    ''' Same flow as print_invoice_button_Click, but it skips sorting and combining.
    ''' createUnsortedPdfs works straight from the grid selection. This handler also disables and
    ''' re-enables print_unsorted_btn.
    ''' </summary>
    Private Sub print_unsorted_btn_Click(sender As System.Object, e As System.EventArgs) Handles print_unsorted_btn.Click
        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        Me.CancelPrint_btn.Enabled = True
        Me.cancelPrinting = False
        Me.printIsCancelled = False
        Me.ButtonsOverride = True
        Me.print_invoice_button.Enabled = False
        Me.print_preview_button.Enabled = False
        Me.print_order_button.Enabled = False
        Me.Delete_button.Enabled = False
        Me.DeleteProducts_btn.Enabled = False
        Me.Edit_button.Enabled = False
        Me.print_unsorted_btn.Enabled = False

        ' The progress maximum is the selected row count, e.g. 5 selected rows give 0 to 5.
        ToolStripProgressBar1.Maximum = Me.DataGridView1.SelectedRows.Count
        ToolStripProgressBar1.Value = 0

        Dim createPdfThread As New System.Threading.Thread(AddressOf createUnsortedPdfs)
        createPdfThread.Start()
        ' The UI thread pumps messages until the worker ends, so CancelPrint_btn can still be
        ' clicked.
        While createPdfThread.IsAlive
            Application.DoEvents()
        End While

        Me.print_invoice_button.Enabled = True
        Me.print_preview_button.Enabled = True
        Me.print_order_button.Enabled = True
        Me.Delete_button.Enabled = True
        Me.DeleteProducts_btn.Enabled = True
        Me.Edit_button.Enabled = True
        Me.CancelPrint_btn.Enabled = False
        Me.print_unsorted_btn.Enabled = True
        Me.ButtonsOverride = False
    End Sub

    ''' <summary>
    ''' Maps a stored order word to SQL-style sort text. Only the exact text "Descending" gives
    ''' "DESC". Anything else, including Nothing or "descending", gives "ASC".
    ''' </summary>
    Private Function translateAscDesc(ascordesc As String) As String
        Dim retVal As String = "ASC"
        Select Case ascordesc
            Case "Descending"
                retVal = "DESC"
            Case Else
        End Select
        Return retVal
    End Function

    Private Sub Edit_button_Click(sender As System.Object, e As System.EventArgs) Handles Edit_button.Click
        ' Only the first selected row is opened, even when several are selected.
        If Me.DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        'Open invoice in new window
        Dim oout_invoice As New cOut_Invoice(CType(Me.DataGridView1.SelectedRows(0).Cells("inv_id").Value, Long))
        ' The invoice's properties are loaded before it is given to either form.
        oout_invoice.loadPropertiesById()

        ' The f86 form is used when the screen check for 1024 by 1000 fails or when this form is
        ' smaller than 1025 by 1001. For example, a form of 1280 by 900 fails the height test and
        ' opens f86_Out_Invoice. The plain `Or` evaluates both sides.
        If mc_general.checkScreenResolution(1024, 1000) = False Or (Me.Width < 1025 OrElse Me.Height < 1001) Then
            Dim fToShow As New f86_Out_Invoice(oout_invoice)
            fToShow.WindowState = FormWindowState.Normal
            fToShow.StartPosition = FormStartPosition.CenterScreen
            fToShow.MdiParent = Me.MdiParent
            fToShow.Show()
        Else
            Dim fToShow As New f_Out_Invoice(oout_invoice)
            fToShow.WindowState = FormWindowState.Normal
            fToShow.StartPosition = FormStartPosition.CenterScreen
            fToShow.MdiParent = Me.MdiParent
            fToShow.Show()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Refresh_button_Click(sender As System.Object, e As System.EventArgs) Handles Refresh_button.Click
        ' The view is reloaded from the database first, and the current filter is then re-applied
        ' to the fresh rows.
        Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
        Me.filterCurrentView()
    End Sub

    Private Sub mail_button_Click(sender As System.Object, e As System.EventArgs) Handles mail_button.Click

        If Me.DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        Dim builtinEmail As Boolean = True
        ' Only the first selected invoice is mailed. Customer, name and number are then read from
        ' a fresh query by its id, not from the grid cells.
        Dim invoiceid As Long = CLng(Me.DataGridView1.SelectedRows(0).Cells("inv_id").Value)
        Dim row As DataRow = Me.Out_CompleteInvoicesViewTableAdapter.GetDataByOutInvId(invoiceid)(0)
        Dim customerid As Long = mc_general.mc_lng(row("customer"))
        Dim customerName As String = mc_general.mc_str(row("name"))
        Dim tobeSendEmail As String = ""
        Dim invoiceNumber As Long = mc_general.mc_lng(row("inv_nr"))

        Dim contactType As New cContactType(My.Settings.myDefaultEmailType)
        ' A load failure is logged and shown, but mailing continues with the contact type as
        ' constructed.
        Try
            contactType.loadPropertiesById()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading properties>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading properties>"))
        End Try

        Dim contact As New cContact(customerid, contactType)
        ' Same pattern: a failed contact load is reported and the handler goes on.
        Try
            contact.loadContactListByCustIdAndContactType()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading contact list>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading contact list>"))
        End Try

        Me.Cursor = Cursors.WaitCursor

        Dim invoice As New FactObject(CDec(invoiceid), typeOfDoc.outgoing)
        Dim ctopdf As New cToPDF(invoice)
        ' A PDF is created with a first argument of False, and its pdfLocation becomes the mail
        ' attachment.
        ctopdf.pdfFunc(False, Me.UseEuroForm_cb.Checked, Me.UseNewEuroForm_cb.Checked, False, False, False, Me.cb_isduplicate.Checked, False)
        Me.Cursor = Cursors.Default
        Dim location As String = ctopdf.pdfLocation
        Dim TemplateRef As String = My.Settings.MyEmailTemplate_OutInv
        ' With the setting False, the external OpenEmail route gets the contact names joined by
        ' semicolons. With it True, the second branch (builtinEmail is True) opens the m_Mail
        ' dialog.
        Dim ignoreBuiltinMail As Boolean = My.Settings.myEmailUseBuiltinEmail
        If ignoreBuiltinMail = False Then
            For Each ccont As cContact In contact.listOfContact
                tobeSendEmail = tobeSendEmail & ccont.name & ";"
            Next
            OpenEmail(tobeSendEmail, mMessages.translateEntry("<New invoice>") & " : " & CStr(invoiceNumber), "")
        ElseIf ignoreBuiltinMail = builtinEmail Then
            Dim _m_mail As New m_Mail(invoice, TemplateRef)
            _m_mail.lstAttachment.Items.Add(location)
            Dim mailadres As String = ""
            ' No contacts leave the recipient box empty, and the dialog still opens.
            If contact.listOfContact Is Nothing OrElse contact.listOfContact.Count < 1 Then
                mailadres = ""
            Else
                For Each ccont As cContact In contact.listOfContact
                    ' Each contact becomes "customer<address>;". For example, customer N with
                    ' contacts a and b gives "N<a>;N<b>;".
                    mailadres &= customerName & "<" & ccont.name & ">;"
                Next
            End If
            _m_mail.TextBoxAan.Text = mailadres
            _m_mail.TextBoxOnderwerp.Text = mMessages.translateEntry("<New invoice>") & " : " & CStr(invoiceNumber)
            ' High priority and HTML style are preset before the modal dialog opens.
            _m_mail.RadHigh.Checked = True
            _m_mail.RadStyleHtml.Checked = True
            _m_mail.ShowDialog()
        End If
    End Sub

    Private Sub ChangePayed_btn_Click(sender As System.Object, e As System.EventArgs) Handles ChangePayed_btn.Click
        ' Both a payment type and at least one row are needed before any update runs.
        If Me.PaymentType_combo.SelectedValue Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If
        If Me.DataGridView1.SelectedRows Is Nothing OrElse Me.DataGridView1.SelectedRows.Count < 1 Then
            MessageBox.Show(mMessages.translateEntry("<No row selected>"))
            Exit Sub
        End If
        ' selectionFreezed stays True during the updates and the refilter, until the previous
        ' selection has been restored.
        selectionFreezed = True
        For Each r As DataGridViewRow In Me.DataGridView1.SelectedRows
            Try
                ' Each row's paid flag is flipped on its own. In a mixed selection, paid rows
                ' become unpaid and unpaid rows become paid, all with today's date and the chosen
                ' payment type. A failing row is reported and the loop moves on.
                Me.Out_InvoiceTableAdapter.UpdatePayedQuery(Not r.Cells("payed").Value, Now.Date, CLng(Me.PaymentType_combo.SelectedValue), CLng(r.Cells("inv_id").Value))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating payed status>"))
                MessageBox.Show(mMessages.translateEntry("<Error while updating payed status>"))
            End Try
        Next
        Me.filterCurrentView()
        Me.reselectSelectedItem()
        selectionFreezed = False
    End Sub

    Private Sub Delete_button_Click(sender As System.Object, e As System.EventArgs) Handles Delete_button.Click

        ' Any answer except Yes, including Cancel or closing the box, leaves everything unchanged.
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete invoice>")) <> MsgBoxResult.Yes Then Exit Sub
        For Each r As DataGridViewRow In Me.DataGridView1.SelectedRows
            Try
                ' createHelpDataTable fills helpDataTable with this invoice's product rows. Each
                ' product is then deleted by its id before the invoice itself.
                createHelpDataTable(CType(r.Cells("inv_id").Value, Integer))
                If Me.helpDataTable IsNot Nothing AndAlso Me.helpDataTable.Rows.Count > 0 Then
                    For Each dr As DataRow In Me.helpDataTable.Rows
                        Try
                            Me.Out_ProductsTableAdapter.DeleteByIdQuery(CLng(dr("id")))
                        Catch ex As Exception
                            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
                            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
                            ' A failed product delete ends the whole handler. Later invoices are
                            ' then kept, and filterCurrentView is not run.
                            Exit Sub
                        End Try
                    Next
                End If

                ' Attachments live in a folder named by the invoice id under
                ' dezeDir\outgoing_attachments, and the folder is removed with its contents.
                Dim De_dir As String = Me.dezeDir & "\outgoing_attachments\"
                Dim directory As New System.IO.DirectoryInfo(De_dir & r.Cells("inv_id").Value.ToString)
                If directory.Exists = True Then
                    Try
                        System.IO.Directory.Delete(directory.FullName, True)
                    Catch ex As Exception
                        ' An attachment failure is only logged, and the invoice row is still
                        ' deleted after it.
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related attachments>"))
                    End Try
                End If
                Try
                    ' The invoice row is removed last, after its products and attachment folder.
                    Out_InvoiceTableAdapter.DeleteByIdQuery(CLng(r.Cells("inv_id").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                End Try
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected invoice>"))
                MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected invoice>"))
            End Try
        Next
        Me.filterCurrentView()
    End Sub

    ''' <summary>
    ''' Removes only the product rows of each selected invoice, with no confirmation prompt. The
    ''' invoice rows, attachments and grid view are left as they are.
    ''' </summary>
    Private Sub DeleteProducts_btn_Click(sender As System.Object, e As System.EventArgs) Handles DeleteProducts_btn.Click
        For Each r As DataGridViewRow In Me.DataGridView1.SelectedRows
            Me.createHelpDataTable(CType(r.Cells("inv_id").Value, Integer))
            If Me.helpDataTable IsNot Nothing AndAlso Me.helpDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In Me.helpDataTable.Rows
                    Try
                        Me.Out_ProductsTableAdapter.DeleteByIdQuery(CLng(dr("id")))
                    Catch ex As Exception
                        Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete related products>"))
                        MessageBox.Show(mMessages.translateEntry("<Error while trying to delete related products>"))
                        ' A failure stops the whole handler, so later invoices keep their
                        ' products.
                        Exit Sub
                    End Try
                Next
            End If
        Next
    End Sub

    Private Sub print_order_button_Click(sender As System.Object, e As System.EventArgs) Handles print_order_button.Click
        ' Opens the print-order dialog modally. Its result is not acted on here.
        Dim form As New p_PrintOrder(typeOfDoc.outgoing)
        If form.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub Cancel_btn_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_btn.Click
        ' During a print run, this asks the worker to stop and pumps messages until
        ' printIsCancelled is set. Only then are the data objects disposed.
        If Me.ButtonsOverride Then
            Me.cancelPrinting = True
            Do Until Me.printIsCancelled = True
                Application.DoEvents()
            Loop
        End If

        ' The table adapters and the dataset are disposed before the form itself is disposed and
        ' closed.
        Me.InvoiceRemindersTableAdapter.Dispose()
        Me.Creditnote_productsTableAdapter.Dispose()
        Me.Out_InvoiceTableAdapter.Dispose()
        Me.PaymentTypesTableAdapter.Dispose()
        Me.Out_ProductsTableAdapter.Dispose()
        Me.CurrenciesTableAdapter.Dispose()
        Me.CustomersTableAdapter.Dispose()
        Me.Out_CompleteInvoicesViewTableAdapter.Dispose()
        Me.BookyearsTableAdapter.Dispose()
        Me.SimplyfactDBDataSet.Dispose()
        ' Only a row entered in the grid fills helpDataTable: an empty list has none.
        If Me.helpDataTable IsNot Nothing Then Me.helpDataTable.Dispose()
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub CancelPrint_btn_Click(sender As System.Object, e As System.EventArgs) Handles CancelPrint_btn.Click
        ' Same wait as in Cancel_btn_Click. Once it returns, the status is reset, whether or not a
        ' run was active.
        If Me.ButtonsOverride Then
            Me.cancelPrinting = True
            Do Until Me.printIsCancelled = True
                Application.DoEvents()
            Loop
        End If
        Dim setTextInvoker As New SetStatusTextInvoke(AddressOf SetStatusText)

        ToolStripProgressBar1.Value = 0
        ' Calling the delegate directly runs SetStatusText on the current UI thread.
        setTextInvoker.Invoke(mMessages.translateEntry("<Print cancelled>"))
        Me.CancelPrint_btn.Enabled = False
    End Sub

    Private Sub Filter_btn_Click(sender As System.Object, e As System.EventArgs) Handles Filter_btn.Click
        ' With description filtering off, the binding-source filter is cleared and the table
        ' reloaded before the new filter is applied. With it on, the current rows and filter are
        ' kept as the base.
        If Me.FilterOnDescription_cb.Checked = False Then
            OutCompleteInvoicesViewBindingSource.Filter = ""
            Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
        End If

        If Me.FilterOn_cb.Checked Then
            If Me.FilterTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
            Try
                ' The column title is read late-bound from SelectedItem. Filter errors here are
                ' logged without a message box.
                Me.filterThisTableOn(Me.filter_in.Text, Me.FilterTitlesCollection_CB.SelectedItem.title)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
            End Try
        Else
            ' An empty column name is passed when column filtering is off.
            Me.filterThisTableOn(Me.filter_in.Text, "")
        End If


    End Sub

    Public Sub setPdfIsPrint()
        ' Sets the form's pdfIsPrinted field to True. Nothing in this file sets it back to False.
        pdfIsPrinted = True
    End Sub

End Class
