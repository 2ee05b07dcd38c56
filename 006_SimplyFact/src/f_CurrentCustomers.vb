''' <summary>
''' Lists the customers in a grid backed by a typed dataset and lets the user edit, delete, filter,
''' print and export them, while keeping the column layout and the selected customer across reloads.
''' Load reads column visibility and widths back through mc_serializer. createCurrentColumnTitles
''' writes them out again whenever a column is shown, hidden or resized. Every reload of the
''' Customers table runs with m_isDgRedraw set, so the RowEnter events raised by rebinding do not
''' overwrite s_currentCustId, and reselectSelectedItem then selects that id again. Before a delete,
''' the customer is checked for invoices, credit notes, direct debits, offerts and subscriptions.
''' Exports reshape the columns under m_ignoreColumnChange and restore the saved layout afterwards.
''' </summary>
Public Class f_CurrentCustomers
    ''' <summary>
    ''' Language file taken from cGeneral and used for every translated message and column header in
    ''' this form.
    ''' </summary>
    Private mMessages As languageFile = cGeneral.mMessages
    ''' <summary>
    ''' Second language file from cGeneral, used here only to load the form's captions.
    ''' </summary>
    Private mLang As languageFile = cGeneral.languagefile
    ''' <summary>
    ''' Snapshot of every grid column's name, header, visibility and width. It is rebuilt from
    ''' scratch on each createCurrentColumnTitles call.
    ''' </summary>
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Mirrors the print-hidden-columns checkbox and is handed to each new printer object.
    ''' </summary>
    Private m_printInvisibleRows As Boolean = False
    ''' <summary>
    ''' Replaced on every print or preview click, so it only ever holds the settings of the last
    ''' job.
    ''' </summary>
    Private Printer As printDataGridClass
    ''' <summary>
    ''' True until the end of the Load handler. While it is set, headers are translated and filter
    ''' items are added, and the width-change and RowEnter handlers do nothing.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True
    ''' <summary>
    ''' Id of the customer to select again after a reload; 0 or less means there is nothing to
    ''' reselect. RowEnter updates it unless a redraw is running, and the delete handler moves it to
    ''' a neighbouring row.
    ''' </summary>
    Private s_currentCustId As Int64 = 0
    ''' <summary>
    ''' Raised around table reloads and filter changes so that RowEnter events fired while rebinding
    ''' do not replace s_currentCustId with whatever row the grid lands on.
    ''' </summary>
    Private m_isDgRedraw As Boolean = False
    ''' <summary>
    ''' Raised during exports so that column reshaping does not reach createCurrentColumnTitles and
    ''' get saved as the user's layout.
    ''' </summary>
    Private m_ignoreColumnChange As Boolean = False

    ''' <summary>
    ''' The order matters here. The tables are filled first, then captions are loaded.
    ''' deserializeCurrent applies the saved layout, and createCurrentColumnTitles translates the
    ''' headers and saves the layout back. Only after all that is m_isFirstLoad cleared, which
    ''' enables the width and row-enter handlers.
    ''' </summary>
    Private Sub f_CurrentCustomers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ContactsTableAdapter.Fill(Me.SimplyfactDBDataSet.Contacts)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        mLang.LoadCaptions(Me)
        deserializeCurrent()
        createCurrentColumnTitles()
        m_isFirstLoad = False
    End Sub

    
    ''' <summary>
    ''' Refills only the Customers table; Contacts keeps what was loaded at startup, and this
    ''' handler does not reselect the previous customer itself.
    ''' </summary>
    Private Sub Refresh_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
    End Sub

    ''' <summary>
    ''' Builds a cCustomer from the first selected row, opens it in f_Customer as a modal dialog,
    ''' and reloads the grid only when the dialog returns OK. m_isDgRedraw stays raised for the
    ''' whole method so the reload cannot change the remembered customer.
    ''' </summary>
    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        m_isDgRedraw = True
        '' read out the customer and convert to customer object
        '' fetch localvars
        Dim cAdressCountry As cCountry
        Dim cDeliveryAdressCountry As cCountry
        Dim cSector As cSector
        Dim cBank As cBank
        Dim cPaymentType As cPaymentType

        ' An empty lookup cell gives a default-constructed object; otherwise the cell value is
        ' passed as the first argument with empty strings after it. A DBNull cell's ToString is
        ' empty, so null lookups also take the default branch.
        If DataGridView1.SelectedRows.Item(0).Cells("adress_country").Value.ToString.Length <= 0 Then
            cAdressCountry = New cCountry
        Else
            cAdressCountry = New cCountry(DataGridView1.SelectedRows.Item(0).Cells("adress_country").Value, "")
        End If
        If DataGridView1.SelectedRows.Item(0).Cells("del_adress_country").Value.ToString.Length <= 0 Then
            cDeliveryAdressCountry = New cCountry
        Else
            cDeliveryAdressCountry = New cCountry(DataGridView1.SelectedRows.Item(0).Cells("del_adress_country").Value, "")
        End If
        If DataGridView1.SelectedRows.Item(0).Cells("sector").Value.ToString.Length <= 0 Then
            cSector = New cSector
        Else
            cSector = New cSector(DataGridView1.SelectedRows.Item(0).Cells("sector").Value, "")
        End If
        If DataGridView1.SelectedRows.Item(0).Cells("bankbank").Value.ToString.Length <= 0 Then
            cBank = New cBank
        Else
            cBank = New cBank(DataGridView1.SelectedRows.Item(0).Cells("bankbank").Value, "", "")
        End If
        If DataGridView1.SelectedRows.Item(0).Cells("paymentmethod").Value.ToString.Length <= 0 Then
            cPaymentType = New cPaymentType
        Else
            cPaymentType = New cPaymentType(DataGridView1.SelectedRows.Item(0).Cells("paymentmethod").Value, "")
        End If
        '' get custcontacts
        Dim dtContacts As New DataTable
        Dim sContacts As New List(Of cContact)
        ' Contacts are queried from the database by the customer id, not taken from the Contacts
        ' table filled at load, so they reflect the current stored state.
        dtContacts = ContactsTableAdapter.GetDataByCustomerId(DataGridView1.SelectedRows.Item(0).Cells("id").Value)
        For Each row As DataRow In dtContacts.Rows
            Dim scontact As New cContact(row("id"), row("name"), New cContactType(row("contacttype"), ""))
            sContacts.Add(scontact)
        Next

        Dim fChangingCustomer As cCustomer
        ' Each cell goes through the mc_general conversion that matches its constructor parameter.
        ' Any failure is logged and shown, then the method restores the selection and lowers the
        ' redraw flag before leaving.
        Try
            fChangingCustomer = New cCustomer(mc_general.mc_lng(DataGridView1.SelectedRows.Item(0).Cells("id").Value), _
                                             mc_general.mc_bool(DataGridView1.SelectedRows.Item(0).Cells("isEnabled").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("thename").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("code").Value), _
                                             mc_general.mc_bool(DataGridView1.SelectedRows.Item(0).Cells("dutable").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("contact").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("vat").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("adress_street").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("adress_zip").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("adress_city").Value), _
                                             cAdressCountry, _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("del_adress_street").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("del_adress_zip").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("del_adress_city").Value), _
                                             cDeliveryAdressCountry, _
                                             mc_general.mc_date(DataGridView1.SelectedRows.Item(0).Cells("customersince").Value), _
                                             cSector, _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("remarks").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("bankaccount").Value), _
                                             mc_general.mc_str(DataGridView1.SelectedRows.Item(0).Cells("bankiban").Value), _
                                             cBank, _
                                             cPaymentType, _
                                             mc_general.mc_dbl(DataGridView1.SelectedRows.Item(0).Cells("paymentdiscount").Value), _
                                             mc_general.mc_dbl(DataGridView1.SelectedRows.Item(0).Cells("paymenttax").Value), mc_general.mc_int(DataGridView1.SelectedRows.Item(0).Cells("paymentterm").Value), sContacts)


        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while creating customer object>"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating object>" & vbNewLine & ex.ToString))
            reselectSelectedItem()
            m_isDgRedraw = False
            Exit Sub
        End Try


        ' The wait cursor covers only the creation and setup of the dialog form, not the time it
        ' is open.
        Me.Cursor = Cursors.WaitCursor
        Dim fNewUser As New f_Customer

        With fNewUser
            .changingCustomer = fChangingCustomer
        End With

        fNewUser.WindowState = FormWindowState.Normal
        fNewUser.StartPosition = FormStartPosition.CenterScreen
        Me.Cursor = Cursors.Default

        ' Only OK triggers a reload; the dialog is disposed and the selection restored whatever
        ' the result.
        If fNewUser.ShowDialog = Windows.Forms.DialogResult.OK Then
            Refresh_Btn_Click(Me, e)
        End If
        fNewUser.Dispose()
        reselectSelectedItem()
        m_isDgRedraw = False
    End Sub

    ''' <summary>
    ''' Shows or hides the column picked in the column combobox. Any choice other than the exact
    ''' text "visible" hides it.
    ''' </summary>
    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        Dim visible As Boolean = False
        If EnOrDisabled_CB.SelectedItem = "visible" Then visible = True

        setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, visible)


        reselectSelectedItem()
    End Sub

    ''' <summary>
    ''' A fresh printer receives the current print-hidden flag and the only-selected checkbox on
    ''' each click, so changes to either apply to the next job.
    ''' </summary>
    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current Customers>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click

        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current Customers>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()

    End Sub

    ''' <summary>
    ''' Deletes every selected customer after confirmation, checking each one for dependent records
    ''' just before deleting it. The first customer found with dependencies stops the whole loop, so
    ''' selected rows handled earlier in the loop are already deleted by then.
    ''' </summary>
    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        '' remember what row was deleted, go up to next time
        Dim rowIndex As Integer = DataGridView1.SelectedRows.Item(0).Index
        Try
            If rowIndex + 1 < DataGridView1.Rows.Count Then
                s_currentCustId = DataGridView1.Rows.Item(rowIndex + 1).Cells("id").Value
            ElseIf rowIndex - 1 >= 0 Then
                s_currentCustId = DataGridView1.Rows.Item(rowIndex - 1).Cells("id").Value
            End If
        Catch ex As Exception
        End Try

        '' check for confirm dialog
        If MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete customer>")) <> MsgBoxResult.Yes Then Exit Sub
        ' rowList starts empty here and collects the blocking invoices; each later check replaces
        ' it with a new list before filling it.
        Dim rowList As New List(Of String)
        Dim stop_opperation As Boolean = False
        Dim errors As New DataTable
          
        ' The checks run in a fixed order (invoices, credit notes, direct debits, offerts,
        ' subscriptions), and only the first kind that has matches is reported.
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            ' check for dependencies in
            '' outgoing invoices
            Me.Out_InvoiceTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Out_Invoice, row.Cells("id").Value)
            ' The Fill above loads the dependent rows into the dataset; it is this separate
            ' query's row count that decides whether the delete is blocked. Each message line
            ' gives the record id and, for invoices, the invoice number.
            errors = Me.Out_InvoiceTableAdapter.GetDataByCustomer(row.Cells("id").Value)
            If errors.Rows.Count > 0 Then
                For Each errorRow As DataRow In errors.Rows
                    rowList.Add(mMessages.translateEntry("<id") & " = " & errorRow("id") & ", " & mMessages.translateEntry("<invoice nr>") & " = " & errorRow("inv_nr"))
                Next
                stop_opperation = True
                showerrorMsg(mMessages.translateEntry("<Outgoing invoices>"), rowList)
                Exit For
            End If

            '' creditnotes
            Me.CreditnotesTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Creditnotes, row.Cells("id").Value)
            ' Credit notes are listed by id only.
            errors = Me.CreditnotesTableAdapter.GetDataByCustomer(row.Cells("id").Value)
            rowList = New List(Of String)
            If errors.Rows.Count > 0 Then
                For Each errorRow As DataRow In errors.Rows
                    rowList.Add(mMessages.translateEntry("<id") & " = " & errorRow("id"))
                Next
                stop_opperation = True
                showerrorMsg(mMessages.translateEntry("<Creditnotes>"), rowList)
                Exit For
            End If


            '' directdebits
            Me.Directdebits_SmallByCustomerTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.directdebits_SmallByCustomer, row.Cells("id").Value)
            ' Direct debits are queried through their own small adapter, whose query method is
            ' GetDataCustomer, and are listed with their debit number.
            errors = Me.Directdebits_SmallByCustomerTableAdapter.GetDataCustomer(row.Cells("id").Value)
            rowList = New List(Of String)
            If errors.Rows.Count > 0 Then
                For Each errorRow As DataRow In errors.Rows
                    rowList.Add(mMessages.translateEntry("<id") & " = " & errorRow("id") & ", " & mMessages.translateEntry("<debitnr>") & " = " & errorRow("debitnr"))
                Next
                stop_opperation = True
                showerrorMsg(mMessages.translateEntry("<Direct debits>"), rowList)
                Exit For
            End If

            '' offerts
            Me.OffertTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Offert, row.Cells("id").Value)
            ' Offerts block the delete the same way and are listed by id.
            errors = Me.OffertTableAdapter.GetDataByCustomer(row.Cells("id").Value)
            rowList = New List(Of String)
            If errors.Rows.Count > 0 Then
                For Each errorRow As DataRow In errors.Rows
                    rowList.Add(mMessages.translateEntry("<id") & " = " & errorRow("id"))
                Next
                stop_opperation = True
                showerrorMsg(mMessages.translateEntry("<Offerts>"), rowList)
                Exit For
            End If

            '' subscriptions
            Me.SubscriptionsTableAdapter.FillByCustomer(Me.SimplyfactDBDataSet.Subscriptions, row.Cells("id").Value)
            ' Subscriptions are the last check; only a customer that passes all five reaches
            ' deleteRow.
            errors = Me.SubscriptionsTableAdapter.GetDataByCustomer(row.Cells("id").Value)
            rowList = New List(Of String)
            If errors.Rows.Count > 0 Then
                For Each errorRow As DataRow In errors.Rows
                    rowList.Add(mMessages.translateEntry("<id") & " = " & errorRow("id"))
                Next
                stop_opperation = True
                showerrorMsg(mMessages.translateEntry("<Subscriptions>"), rowList)
                Exit For
            End If

            '' delete record
            deleteRow(row.Cells("id").Value)
           
        Next

        ' Runs whether the loop finished or stopped early. The redraw flag wraps the reload so
        ' that reselectSelectedItem can move to the neighbour chosen before the confirmation.
        m_isDgRedraw = True
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        reselectSelectedItem()
        m_isDgRedraw = False
    End Sub

    ''' <summary>
    ''' Ignores the clicked cell's row index and edits whatever row is selected, which the first
    ''' click of the double-click has already made current.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Edit_button_Click(Me, e)
    End Sub

#Region "Serialisation functions"
    ''' <summary>
    ''' Reads the saved column states for "CurrentCustomersView" and applies visibility and width by
    ''' column name. Errors are shown and leave the grid as designed.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim theColumnStates As s_ColumnAndState()
        Dim x As mc_serializer
        '' deserialize current settings
        Try
            x = New mc_serializer("CurrentCustomersView")
            ' When this throws, theColumnStates stays Nothing and no saved state is applied.
            theColumnStates = CType(x.deSerializeToColAndState, s_ColumnAndState())
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
        End Try

        '' set current settings
        If Not theColumnStates Is Nothing Then
            Dim intReStep As Integer = 0
            Dim currentState As ColumnState
            ' Stored titles are grid column names rather than headers, so they still match after
            ' the headers have been translated.
            For intReStep = 0 To theColumnStates.GetUpperBound(0)
                currentState = theColumnStates(intReStep).state
                If currentState = ColumnState.visible Then
                    DataGridView1.Columns(theColumnStates(intReStep).title).Visible = True
                    ' Turning off autosize on visible columns makes the stored width stick instead
                    ' of being recomputed from content.
                    DataGridView1.Columns(theColumnStates(intReStep).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                Else
                    DataGridView1.Columns(theColumnStates(intReStep).title).Visible = False
                End If
                ' The width is applied to hidden columns too, so they keep their saved size when
                ' they are shown again.
                DataGridView1.Columns(theColumnStates(intReStep).title).Width = theColumnStates(intReStep).width

            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the column list and the column combobox from the grid's current state and saves it.
    ''' Every call, whether from load, a visibility change or a width change, overwrites the stored
    ''' layout.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        Dim theColumnStates As s_ColumnAndState()
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)

        Dim intCntr As Integer = 0
        For Each dataColumn As DataGridViewColumn In DataGridView1.Columns
            intCntr += 1
            ' Headers are translated only on the first load, because later calls would pass
            ' already-translated header text back to translateEntry.
            If m_isFirstLoad Then DataGridView1.Columns.Item(dataColumn.Name).HeaderText = mMessages.translateEntry("<" & dataColumn.HeaderText & ">")

            Dim theState As ColumnState
            If dataColumn.Visible Then
                theState = ColumnState.visible
            Else
                theState = ColumnState.hidden
            End If

            Dim thecolumnAndState As New s_ColumnAndState
            thecolumnAndState.title = dataColumn.Name
            thecolumnAndState.header = dataColumn.HeaderText
            thecolumnAndState.state = theState
            thecolumnAndState.width = dataColumn.Width
            m_currentColumnHeaders.Add(thecolumnAndState)
            ColumnTitlesCollection_CB.Items.Add(thecolumnAndState)
            ' Items display their header and expose returnState as their value, which the
            ' visibility combobox is synced to on selection.
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            ' Filter items carry DataPropertyName, the bound data column, because the
            ' BindingSource filter expression works with data column names rather than grid column
            ' names.
            Dim theFilterState As New s_ColumnAndState
            theFilterState.title = dataColumn.DataPropertyName
            theFilterState.header = dataColumn.HeaderText
            theFilterState.state = theState

            ' The filter combobox is filled once, on first load, since it is never cleared
            ' afterwards.
            If m_isFirstLoad Then FilterTitlesCollection_CB.Items.Add(theFilterState)

            FilterTitlesCollection_CB.ValueMember = "title"
            FilterTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one slot per column; with 30 columns it ends with an upper bound
            ' of 29.
            ReDim Preserve theColumnStates(intCntr - 1)
            theColumnStates(intCntr - 1) = thecolumnAndState
        Next
        ' The array is Nothing only when the grid has no columns, in which case nothing is saved.
        If Not theColumnStates Is Nothing Then
            '' save if not exit
            Try
                Dim z As New mc_serializer("CurrentCustomersView")
                z.SerializeMe(theColumnStates)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try
        End If
      
    End Sub

    ''' <summary>
    ''' Changes one column's visibility in the grid and then persists the whole layout through
    ''' createCurrentColumnTitles.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim theState As ColumnState
        Select Case visible
            Case True
                theState = ColumnState.visible
            Case False
                theState = ColumnState.hidden
        End Select
        '' change in dg
        DataGridView1.Columns(columnName).Visible = visible
        ' A newly shown column gets autosize off and a fixed width of 50. A hidden column keeps
        ' its width for when it is shown again.
        If visible = True Then
            DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ' The string "50" is converted to an Integer implicitly when it is assigned.
            DataGridView1.Columns(columnName).Width = "50"
        End If

        createCurrentColumnTitles()

       
    End Sub
#End Region

#Region "Database functions"
    ''' <summary>
    ''' Deletes by id with a dedicated query. An error is logged and shown but not rethrown, so the
    ''' delete loop goes on to the next selected row.
    ''' </summary>
    Private Sub deleteRow(ByVal whichId As Int64)
        Try
            CustomersTableAdapter.DeleteByIdQuery(whichId)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
    End Sub

    ''' <summary>
    ''' Builds one message: the translated heading, a blank line, the dependency kind, then one line
    ''' for each blocking record.
    ''' </summary>
    Private Sub showerrorMsg(ByVal strType As String, ByVal whichErrors As List(Of String))
        Dim errmsg As String = mMessages.translateEntry("<Unable to delete, there are still existing references to this customer :>") & vbNewLine & vbNewLine
        errmsg = errmsg & strType & " :" & vbNewLine
        For Each line As String In whichErrors
            errmsg = errmsg & line & vbNewLine
        Next
        MessageBox.Show(errmsg)
    End Sub
#End Region


#Region "View Combobox change"
    ''' <summary>
    ''' Syncs the visibility combobox to the stored state of the chosen column, so the apply button
    ''' starts from that column's current state.
    ''' </summary>
    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState
    End Sub
#End Region

#Region "Print CheckBox change"
    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        ' Read only when the next printer is created; an open preview is not affected.
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub
#End Region

#Region "Filter CheckBox & filter textbox change"
    ''' <summary>
    ''' Unchecking clears the filter and refills the table. Checking reapplies the filter through
    ''' filter_in_TextChanged, which does nothing unless the Search_FilterDirect setting is on.
    ''' </summary>
    Private Sub FilterOnDescription_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOnDescription_cb.CheckedChanged
        filter_in.Enabled = FilterOnDescription_cb.Checked
        m_isDgRedraw = True
        If FilterOnDescription_cb.Checked = False Then
            CustomersBindingSource.Filter = ""
            CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        Else
            filter_in_TextChanged(Me, e)
        End If
        m_isDgRedraw = False
        reselectSelectedItem()
    End Sub

    ''' <summary>
    ''' Switches between filtering on one chosen column and filtering on the fixed set of columns,
    ''' then reapplies the filter with the redraw flag raised.
    ''' </summary>
    Private Sub FilterOn_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOn_cb.CheckedChanged
        FilterTitlesCollection_CB.Enabled = FilterOn_cb.Checked
        '' on change, redraw filter
        m_isDgRedraw = True
        filter_in_TextChanged(Me, e)
        m_isDgRedraw = False
        reselectSelectedItem()
    End Sub

    ''' <summary>
    ''' Saves user width changes at once, but ignores them during load and exports so that temporary
    ''' sizes are not stored.
    ''' </summary>
    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        If Not m_isFirstLoad AndAlso Not m_ignoreColumnChange Then
            createCurrentColumnTitles()
        End If
    End Sub
    ''' <summary>
    ''' Handles RowEnter despite its name. The first check alone already covers the redraw case of
    ''' the combined condition below.
    ''' </summary>
    Private Sub DataGridView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If m_isDgRedraw Then Exit Sub
        If Not m_isFirstLoad AndAlso Not m_isDgRedraw Then
            ' e.RowIndex is the row being entered, so this follows keyboard and mouse navigation.
            s_currentCustId = DataGridView1.Rows.Item(e.RowIndex).Cells("id").Value
        End If
    End Sub

    ''' <summary>
    ''' Filters live as the user types, but only when the Search_FilterDirect setting is on;
    ''' otherwise Filter_btn applies the filter. It clears the filter, filters on the chosen column,
    ''' or filters on the fixed column set.
    ''' </summary>
    Private Sub filter_in_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filter_in.TextChanged
        If My.Settings.Search_FilterDirect = False Then Exit Sub
        m_isDgRedraw = True
        If FilterOnDescription_cb.Checked = False Then
            CustomersBindingSource.Filter = ""
            CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
            m_isDgRedraw = False
            reselectSelectedItem()
            Exit Sub
        End If

        '' if filtering on column only
        If FilterOn_cb.Checked = True Then
            ' With column filtering on but no column chosen, the current filter is left unchanged.
            If FilterTitlesCollection_CB.SelectedItem Is Nothing Then
                m_isDgRedraw = False
                reselectSelectedItem()
                Exit Sub
            End If
            Try
                filterThisTableOn(filter_in.Text, FilterTitlesCollection_CB.SelectedItem.title)
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
            End Try

        Else
            filterThisTableOn(filter_in.Text)
        End If
        reselectSelectedItem()
        m_isDgRedraw = False

    End Sub

    ''' <summary>
    ''' Refills the table, then sets the filter on the BindingSource reached through
    ''' DataGridView1.DataSource. An empty word clears the filter, and colName chooses between one
    ''' column and the fixed set.
    ''' </summary>
    Private Sub filterThisTableOn(ByVal filterWord As String, Optional ByVal colName As String = "")
        m_isDgRedraw = True
        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        ' An emptied search box shows every customer again.
        If filterWord = "" Then
            CustomersBindingSource.Filter = ""
            Exit Sub
        End If
        ' Single quotes are doubled so they stay inside the quoted literal, e.g. l'atelier becomes
        ' l''atelier.
        filterWord = filterWord.Replace("'", "''")
        Try
            ' LIKE with no wildcard matches the whole value only; the user can type * or % at
            ' either end, so ab* matches values starting with ab.
            If colName.Length > 0 Then
                '' update datagrid filter so find has a result
                DataGridView1.DataSource.Filter = colName & " LIKE '" & filterWord & "'"
            Else
                DataGridView1.DataSource.Filter = "code LIKE '" & filterWord & "' OR name LIKE '" & filterWord & "' OR adress_street LIKE '" & filterWord & "' OR contact LIKE '" & filterWord & "' OR adress_zip LIKE '" & filterWord & "' OR adress_city LIKE '" & filterWord & "' OR adress_country LIKE '" & filterWord & "'"
            End If
        Catch ex As Exception
            ' DataColumn expressions reject patterns such as a*b with a wildcard in the middle;
            ' that exception ends up here.
            MessageBox.Show(mMessages.translateEntry("Invalid/unsupported search pattern"))
        End Try
    End Sub

    ''' <summary>
    ''' A new filter column reapplies the current text at once when live filtering is on.
    ''' </summary>
    Private Sub FilterTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterTitlesCollection_CB.SelectedIndexChanged
        If My.Settings.Search_FilterDirect = False Then Exit Sub
        m_isDgRedraw = True
        filter_in_TextChanged(Me, e)
        m_isDgRedraw = False
        reselectSelectedItem()
    End Sub

    ''' <summary>
    ''' Clears the selection, selects the first row whose id matches s_currentCustId and scrolls it
    ''' to the top. If no row matches, the grid is left with nothing selected.
    ''' </summary>
    Private Sub reselectSelectedItem()
        If s_currentCustId <= 0 Then Exit Sub
        DataGridView1.ClearSelection()

        For Each dRow As DataGridViewRow In DataGridView1.Rows
            If dRow.Cells("id").Value = s_currentCustId Then
                dRow.Selected = True
                DataGridView1.FirstDisplayedScrollingRowIndex = dRow.Index
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the filter on demand with the same branches as the live handler. filterThisTableOn
    ''' raises m_isDgRedraw and the end of this method lowers it, but the previous customer is not
    ''' reselected.
    ''' </summary>
    Private Sub Filter_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filter_btn.Click
        If FilterOnDescription_cb.Checked = False Then
            CustomersBindingSource.Filter = ""
            CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
            Exit Sub
        End If
        '' if filtering on column only
        If FilterOn_cb.Checked = True Then
            If FilterTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
            Try
                filterThisTableOn(filter_in.Text, FilterTitlesCollection_CB.SelectedItem.title)
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
            End Try

        Else
            filterThisTableOn(filter_in.Text)
        End If
        m_isDgRedraw = False
    End Sub

    ''' <summary>
    ''' Exports to Excel. It exits on an empty grid, or when only selected rows are wanted and none
    ''' are selected.
    ''' </summary>
    Private Sub export_xls_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_xls_btn.Click
        If DataGridView1.RowCount <= 0 Then Exit Sub
        If ExportOnlySelectedRows_cb.Checked AndAlso DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        '' check if limits not exceeded
        If (ExportOnlySelectedRows_cb.Checked = True AndAlso DataGridView1.SelectedRows.Count > 2500) OrElse _
           (DataGridView1.RowCount > 2500) Then
            ' The total RowCount is tested as well, so a grid with more than 2500 rows triggers
            ' the CSV offer even when only a few rows are selected. Answering No continues with
            ' the Excel export.
            If MessageBox.Show(mMessages.translateEntry("<Attention, more than 2500 products selected to export to excel... This could create a huge file..do you wish to export to csv instead ?>"), mMessages.translateEntry("<Attention>"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                export_csv_btn_Click(Me, e)
                Exit Sub
            End If
        End If


        ' The button is disabled so a second click cannot start another export while this one
        ' runs.
        export_xls_btn.Enabled = False
        ''invisible columns won't come out
        m_ignoreColumnChange = True
        ' Column order, and optionally visibility, are reshaped before the generator reads the
        ' grid. The Finally block restores the saved layout with deserializeCurrent.
        orderHideColumnsAndRemoveRows(DataGridView1)
        Dim fPath As String = ""

        Try
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fPath = SaveFileDialog1.FileName
            Dim xlTgenerator As New cExcelGenerator
            If ExportIncludeHiddenColumns_cb.Checked = True Then
                ' generateAll is used when hidden columns are included and generate otherwise;
                ' both honour the only-selected checkbox.
                Dim workbook As CarlosAg.ExcelXmlWriter.Workbook = xlTgenerator.generateAll(DataGridView1, ExportOnlySelectedRows_cb.Checked)
                workbook.Save(fPath)
            Else
                Dim workbook As CarlosAg.ExcelXmlWriter.Workbook = xlTgenerator.generate(DataGridView1, ExportOnlySelectedRows_cb.Checked)
                workbook.Save(fPath)
            End If
            ' Opens the saved file with the default application the shell has for its type.
            Process.Start(fPath)
        End If

        Finally
        ' These steps run even when the dialog is cancelled or the save throws, so the grid and
        ' button always return to their normal state.
        export_xls_btn.Enabled = True
        deserializeCurrent()
        m_ignoreColumnChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Exports to CSV with the same column preparation as the Excel export. The generator returns
    ''' False on failure, which is reported instead of opening the file.
    ''' </summary>
    Private Sub export_csv_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles export_csv_btn.Click
        If DataGridView1.RowCount <= 0 Then Exit Sub
        If ExportOnlySelectedRows_cb.Checked AndAlso DataGridView1.SelectedRows.Count <= 0 Then Exit Sub

        export_csv_btn.Enabled = False
        ''invisible columns won't come out
        m_ignoreColumnChange = True
        orderHideColumnsAndRemoveRows(DataGridView1)
        Dim fPath As String = ""

        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fPath = SaveFileDialog2.FileName
            ' Unlike the Excel path, the generator writes straight to the chosen path itself.
            Dim cGen As New cCsvGenerator
            If ExportIncludeHiddenColumns_cb.Checked = True Then
                If cGen.generateAll(DataGridView1, fPath, ExportOnlySelectedRows_cb.Checked) = True Then
                    Process.Start(fPath)
                Else
                    MessageBox.Show("Error while generating csv")
                End If
            Else
                If cGen.generate(DataGridView1, fPath, ExportOnlySelectedRows_cb.Checked) = True Then
                    Process.Start(fPath)
                Else
                    MessageBox.Show("Error while generating csv")
                End If
            End If
        End If

        ' Restores the button, the saved layout and the flag after the export; this also runs when
        ' the dialog is cancelled.
        export_csv_btn.Enabled = True
        deserializeCurrent()
        m_ignoreColumnChange = False

    End Sub

    ''' <summary>
    ''' Renumbers DisplayIndex in collection order from 0, so exports follow the designer's column
    ''' order rather than any order the user dragged. When hidden columns are included, every column
    ''' is unhidden with content-based sizing first; otherwise only visible columns get new indices.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows(ByRef whichDgv As DataGridView)
        Dim viewOrder As Integer = 0
        If ExportIncludeHiddenColumns_cb.Checked = True Then
            For Each dataColumn As DataGridViewColumn In whichDgv.Columns
                If dataColumn.Visible = False Then
                    dataColumn.Visible = True
                    dataColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If
                dataColumn.DisplayIndex = viewOrder
                viewOrder += 1
            Next
        Else
            For Each dataColumn As DataGridViewColumn In whichDgv.Columns
                If dataColumn.Visible = True Then
                    dataColumn.DisplayIndex = viewOrder
                    viewOrder += 1
                End If
            Next
        End If

    End Sub
#End Region

    
End Class
