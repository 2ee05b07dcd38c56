''' <summary>
''' Lists the current subscriptions in a grid bound to the CompleteSubscriptionsView table, and lets
''' the user hide, show and resize columns, filter by customer or by text, show prices in another
''' currency, print, edit and delete. The load fills the customer, currency and view tables,
''' restores the saved column layout, then rebuilds that layout and saves it again. m_isFirstLoad
''' stays True until that sequence ends; it gates header translation, saving on width changes and
''' currency conversion. Each refill of the view brings back the stored prices, so the filter,
''' refresh and delete paths rerun the currency handler after refilling.
''' </summary>
Public Class f_CurrentSubscriptions

    ''' <summary>
    ''' Both come from cGeneral in the constructor: mLang only sets control captions, while
    ''' mMessages translates the angle-bracketed keys used for headers, errors and titles.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Replaced with a new instance on every print or preview click.
    ''' </summary>
    Private Printer As printDataGridClass
    ''' <summary>
    ''' Rebuilt from scratch by each createCurrentColumnTitles call, with one entry per grid column
    ''' in column order.
    ''' </summary>
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    Private m_printInvisibleRows As Boolean = False
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' Divisor applied to stored prices; 1 leaves them unchanged, and a fetched value of 0 is
    ''' replaced by 1 so the division never uses zero.
    ''' </summary>
    Private m_changingFactor As Double = 1
    ''' <summary>
    ''' 0 means no customer filter; filterCurrentView treats any value up to 0 the same way.
    ''' </summary>
    Private m_customerToFilter As Long
    ''' <summary>
    ''' True until the load handler finishes. It stops the currency handler, header retranslation
    ''' and width-change saving from running while the form is being built.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True

    Public Sub New()
        MyBase.New()
        ' The language objects are taken before InitializeComponent, but captions can only be
        ' loaded after it, once the controls exist.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_CurrentSubscriptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
        ' The saved layout is applied before the titles are rebuilt, so the layout saved again by
        ' createCurrentColumnTitles holds the restored visibility and widths rather than the
        ' designer defaults.
        deserializeCurrent()
        createCurrentColumnTitles()
        ' Cleared only after both layout steps. The width changes made by deserializeCurrent
        ' therefore trigger no rebuilds, and headers are translated once.
        m_isFirstLoad = False
        ' No customer filter is active at start, so only the apply button is usable.
        ClearFilterCustomer_button.Enabled = False
    End Sub

    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            ' A missing or non-numeric selection makes CLng throw; the error is logged and the
            ' grid is left as it is.
            m_selectedCurrencyId = CLng(Me.Currency_combo.SelectedValue)
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly not set / selected")
            Exit Sub
        End Try
        ' Id 0 skips conversion entirely, leaving the amounts shown as they are.
        If (Not (m_selectedCurrencyId = 0)) Then
            Try
                m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            If (m_changingFactor = 0) Then
                m_changingFactor = 1
            End If
            ' now all values taken from db, and their respective names
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                Dim currentDBValue As Double = 0
                Dim currentDBValue2 As Double = 0
                Try
                    ' A failed lookup is logged and shows 0 for that row, and the loop goes on
                    ' with the next row.
                    currentDBValue = CompleteSubscriptionsViewTableAdapter.SelectOverruledPeriodPriceByIdQuery(CLng(row.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    currentDBValue = 0
                End Try
                row.Cells("overruledperiodnetprice").Value = Math.Round(currentDBValue / m_changingFactor, 2)
                Try
                    currentDBValue2 = CompleteSubscriptionsViewTableAdapter.SelectOverruledIntervalPriceByIdQuery(CLng(row.Cells("theId").Value))
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value 2 = 0")
                    currentDBValue2 = 0
                End Try
                ' The interval price goes through the same fetch, fallback to 0, and rounding to
                ' two decimals.
                row.Cells("overruledintervalnetpirce").Value = Math.Round(currentDBValue2 / m_changingFactor, 2)
            Next
        End If
    End Sub

    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        ' Empty branch: with nothing selected there is no state to show.
        If (ColumnTitlesCollection_CB.SelectedItem Is Nothing) Then ' if list has not yet been filled
        Else
            ' Puts the chosen column's saved state into EnOrDisabled_CB as text, which
            ' applyFilter_button_Click later compares with "visible".
            EnOrDisabled_CB.SelectedItem = (CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState)).returnState.ToString
        End If
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        ' Only stored here; it is read when a printer is created.
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click opens the same editor as the Edit button, for the selected row rather
        ' than necessarily the clicked cell.
        Edit_button_Click(Me, e)
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' During the load, deserializeCurrent sets every width and would otherwise rebuild and
        ' save the layout once per column. After the load, each user resize saves the whole
        ' layout.
        If (Not m_isFirstLoad) Then
            createCurrentColumnTitles()
        End If
    End Sub


    ''' <summary>
    ''' Restores column visibility and widths saved under the key "CurrentSubscriptionsView",
    ''' looking up columns by their stored name. If deserialization throws, a message is shown and
    ''' sArr stays Nothing, so the grid keeps its designer settings.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim sArr() As s_ColumnAndState
        Try
            Dim ser As New mc_serializer("CurrentSubscriptionsView")
            sArr = CType(ser.deSerializeToColAndState, s_ColumnAndState())
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)
        End Try
        If (Not sArr Is Nothing) Then
            Dim i As Integer = 0
            For i = 0 To sArr.GetUpperBound(0)
                Dim theState As ColumnState = sArr(i).state
                If (theState = ColumnState.visible) Then
                    Me.DataGridView1.Columns.Item(sArr(i).title).Visible = True
                    ' Visible columns are switched to fixed sizing so that the stored width set
                    ' below is not overridden by auto-sizing.
                    Me.DataGridView1.Columns.Item(sArr(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Else
                    Me.DataGridView1.Columns.Item(sArr(i).title).Visible = False
                End If
                Me.DataGridView1.Columns.Item(sArr(i).title).Width = sArr(i).width
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the column selector and m_currentColumnHeaders from the grid's current columns,
    ''' then saves names, headers, states and widths under the key deserializeCurrent reads. It runs
    ''' at load, after each visibility change and after each resize once loaded.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        ' columntitlescollection_cb
        ' column headers = collection elements
        Dim sArr() As s_ColumnAndState ' contains all the headers retrieved for the grid
        Me.ColumnTitlesCollection_CB.Items.Clear()
        Dim counter As Integer = 0
        ' filter visible from invisible columns
        ' save column id and its caption into list:
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        For Each col As DataGridViewColumn In Me.DataGridView1.Columns
            counter += 1
            If (m_isFirstLoad) Then
                ' Headers are translated only on the first load. The key is the designer header
                ' wrapped in angle brackets, and a later pass would wrap the already translated
                ' text instead.
                Me.DataGridView1.Columns(col.Name).HeaderText = mMessages.translateEntry("<" & col.HeaderText & ">")
            End If
            Dim theState As ColumnState

            If CBool(col.Visible) Then
                theState = ColumnState.visible
            Else
                theState = ColumnState.hidden
            End If

            Dim colState As New s_ColumnAndState ' stores the col. states to db
            colState.title = col.Name
            colState.header = col.HeaderText ' for use in colTitleCollection_cb
            colState.state = theState
            colState.width = col.Width
            m_currentColumnHeaders.Add(colState)
            ' The combo holds the structure itself and displays its header.
            ' ColumnTitlesCollection_CB_SelectedIndexChanged and applyFilter_button_Click cast the
            ' selected item back to read state and title.
            ColumnTitlesCollection_CB.Items.Add(colState)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"
            ' The array grows by one per column, so it ends with as many entries as the grid has
            ' columns; with no columns it stays Nothing and nothing is saved.
            ReDim Preserve sArr(0 To counter - 1)
            sArr(counter - 1) = colState
        Next
        If (Not sArr Is Nothing) Then
            Try
                Dim ser As New mc_serializer("CurrentSubscriptionsView")
                ser.SerializeMe(sArr)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides one column by name, then rebuilds and saves the whole layout through
    ''' createCurrentColumnTitles.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        ' first set col to visible/invisible
        ' then write value to filename
        ' visible = true, else false

        Dim theState As ColumnState
        Select Case visible
            Case (False)
                theState = ColumnState.hidden
            Case (True)
                theState = ColumnState.visible
        End Select

        Me.DataGridView1.Columns(columnName).Visible = visible
        If (visible = True) Then
            ' A column being shown gets fixed sizing and a width of 50, so a width saved while it
            ' was hidden is replaced.
            Me.DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.DataGridView1.Columns(columnName).Width = "50"
        End If
        ' refresh entire column titles stuff
        createCurrentColumnTitles()
    End Sub

    ''' <summary>
    ''' Deletes one subscription: first the exception rows and product rows with this subscription
    ''' id, then the subscription row. Each delete has its own Try, so a failure is logged and shown
    ''' and the next delete still runs.
    ''' </summary>
    Private Sub deleteRow(ByVal whichId As Long)
        Try
            Subscription_ExceptionsTableAdapter.DeleteBySubscriptionIdQuery(whichId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current exception entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current exception entry>"))
        End Try
        Try
            Subscription_ProductsTableAdapter.DeleteBySubscriptionIdQuery(whichId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current subscription product entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current subscription product entry>"))
        End Try
        Try
            SubscriptionsTableAdapter.DeleteByIdQuery(whichId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
    End Sub

    Private Sub applyFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilterCustomer_button.Click
        ' The two buttons swap so that only one of apply and clear is usable at a time.
        m_customerToFilter = CLng(Customers_CB.SelectedValue)
        applyFilterCustomer_button.Enabled = False
        ClearFilterCustomer_button.Enabled = True
        filterCurrentView()
    End Sub

    Private Sub ClearFilterCustomer_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilterCustomer_button.Click
        ' 0 is the no-filter value that filterCurrentView checks.
        m_customerToFilter = 0
        applyFilterCustomer_button.Enabled = True
        ClearFilterCustomer_button.Enabled = False
        filterCurrentView()
    End Sub

    ''' <summary>
    ''' Drops any binding source filter, refills the view and, when a customer is set, filters on
    ''' it. For example, customer 7 gives "customer = 7". This replaces any text filter already
    ''' applied.
    ''' </summary>
    Private Sub filterCurrentView()
        Me.CompleteSubscriptionsViewBindingSource.RemoveFilter()
        Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
        Dim completeWhereClause As String = ""
        If (m_customerToFilter <= 0) Then
            ' no filtering
        Else
            If (m_customerToFilter > 0) Then
                completeWhereClause = "customer = " & m_customerToFilter
            End If
            Me.CompleteSubscriptionsViewBindingSource.Filter = completeWhereClause
        End If
        ' The refilled prices are converted to the chosen currency again.
        Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
    End Sub

    Private Sub print_preview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_preview_button.Click
        If (DataGridView1.SelectedRows.Count > 0) Then
            Dim invoiceId As Long = CLng(DataGridView1.SelectedRows(0).Cells("theId").Value)
            Me.Cursor = Cursors.WaitCursor
        Else
            Exit Sub
        End If
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        If (ColumnTitlesCollection_CB.SelectedItem Is Nothing) Then ' if list has not yet been filled
        Else
            Dim entOrDisabledBool As Boolean = False ' standard hide
            ' Anything other than "visible", including no selection in EnOrDisabled_CB, hides the
            ' column.
            If (EnOrDisabled_CB.SelectedItem = "visible") Then
                entOrDisabledBool = True
            End If
            setVisible((CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState)).title, entOrDisabledBool)
        End If
    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printer is built from the grid as shown, so filters and converted prices are what
        ' gets printed. Hidden columns and selection-only printing follow the two check boxes.
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current subscriptions>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current subscriptions>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub


    Private Sub print_invoice_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_invoice_button.Click
    End Sub

    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        ' show form
        If (DataGridView1.SelectedRows.Count < 1) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Only the first selected row is edited. Its subscription is loaded by id before the
        ' editor is built, and the editor opens modeless in the same MDI parent; nothing here
        ' reloads the grid afterwards.
        Dim Subscription As New cSubscription(CLng(Me.DataGridView1.SelectedRows.Item(0).Cells("theId").Value))
        Dim theSubs As f_Subscription
        Subscription.loadPropertiesById()
        theSubs = New f_Subscription(Subscription)
        theSubs.WindowState = FormWindowState.Normal
        theSubs.StartPosition = FormStartPosition.CenterScreen
        theSubs.MdiParent = Me.MdiParent

        theSubs.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Refresh_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        ' filterCurrentView refills again and reapplies the customer filter and the currency
        ' conversion.
        Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
        filterCurrentView()
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        If (DataGridView1.SelectedRows.Count < 1) Then
            Exit Sub
        End If

        ' Only Yes deletes; No and Cancel leave everything as it was.
        If (MsgBox(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), MsgBoxStyle.YesNoCancel, mMessages.translateEntry("<Delete invoice>")) = MsgBoxResult.Yes) Then

            ' Every selected row is deleted, not just the first one.
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                deleteRow(CLng(row.Cells("theId").Value))
            Next
            Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
            ' The refill shows stored prices, so they are converted to the chosen currency again.
            Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
        Else
            Exit Sub
        End If

    End Sub

    Private Sub FilterOnDescription_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOnDescription_cb.CheckedChanged
        ' The check box enables the search box. Unchecking clears the filter, refills and
        ' reconverts; checking runs the text handler, which only filters when direct filtering is
        ' on.
        filter_in.Enabled = FilterOnDescription_cb.Checked
        If (Not FilterOnDescription_cb.Checked) Then
            ' uncheck filter on remark + customer, so clear filter and reload table
            Me.CompleteSubscriptionsViewBindingSource.Filter = ""
            Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
            Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
        Else
            ' full check filtering on (remark+customer)
            filter_in_TextChanged(Me, e)
        End If
    End Sub

    Private Sub filter_in_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filter_in.TextChanged
        ' check if direct filtering isset:
        If Not My.Settings.Search_FilterDirect Then
            ' With direct filtering off, typing does nothing; Filter_btn_Click then applies the
            ' search.
            Exit Sub
        End If
        ' do updating filtering
        If (Not FilterOnDescription_cb.Checked) Then
            ' we want ALL to happen, no further filtering, so clear filter and reload table:
            Me.CompleteSubscriptionsViewBindingSource.Filter = ""
            Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)
        End If
        filterThisTableOn(filter_in.Text)

    End Sub
    ''' <summary>
    ''' Refills the view, then applies a LIKE filter to the grid's data source. No wildcards are
    ''' added, so unless the user types * or %, the word must match a whole field value.
    ''' </summary>
    Private Sub filterThisTableOn(ByVal filterWord As String, Optional ByVal colName As String = "")
        Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)

        If filterWord = "" Then
            ' An emptied search box drops the text filter; a customer filter still set is applied
            ' again.
            filterCurrentView()
        Else
            ' Doubling apostrophes keeps the word inside the quoted literal: it's becomes 'it''s'.
            filterWord = filterWord.Replace("'", "''")
            ' Both callers pass only the text, so colName is empty and the three-column filter is
            ' used.
            If (colName.Length > 0) Then
                DataGridView1.DataSource.Filter = colName & " LIKE '" & filterWord & "'"
            Else
                ' Assigning this filter replaces any customer filter set by filterCurrentView.
                DataGridView1.DataSource.Filter = "name LIKE '" & filterWord & "' OR" _
                & " remark LIKE '" & filterWord & "' OR" _
                & " PayTypeName LIKE '" & filterWord & "'"
            End If
            ' The refill brought the stored prices back, so they are converted to the chosen
            ' currency again.
            Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Takes the same path as the text-changed handler, but runs whatever the direct-filter setting
    ''' is.
    ''' </summary>
    Private Sub Filter_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filter_btn.Click
        ' all is reloaded is done in the textchanged method
        If (Not FilterOnDescription_cb.Checked) Then

            Me.CompleteSubscriptionsViewBindingSource.Filter = ""
            Me.CompleteSubscriptionsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.CompleteSubscriptionsView)

        End If

        filterThisTableOn(filter_in.Text)
    End Sub
    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closing saves nothing more, because the layout is saved on each change.
        Me.Close()
    End Sub

End Class
