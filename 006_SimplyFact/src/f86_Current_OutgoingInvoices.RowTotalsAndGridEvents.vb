Imports SimplyFact.ZensaTo
Imports SimplyFact.ZensaTo.SimplyFactDBDataSet
Imports System.ComponentModel
Imports CarlosAg.ExcelXmlWriter
Imports SimplyTemplateInterface
Imports SimplyFact.mc_templateParse
Imports System.IO
Imports SimplyFact.ZensaTo.SimplyFactDBDataSetTableAdapters

Partial Public Class f86_Current_OutgoingInvoices
    Inherits System.Windows.Forms.Form

#Region "convert price according to currency"
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        ' The load's fill of the currencies raises this while the fill's reader is still open on the
        ' currencies adapter's connection; a query on it then would be a second reader there (the
        ' connection string has no MARS). The amounts start as stored, as in the product list.
        If m_isFirstLoad Then Exit Sub
        Try
            m_selectedCurrencyId = Currency_combo.SelectedValue
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly not set / selected")
            Exit Sub
        End Try


        '#########################################################################
        '#########################################################################
        If Not m_selectedCurrencyId = Nothing Then
            '#########################################################################
            Try
                m_changingFactor = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try

            ' A numeric compared with Nothing compares with 0, so a missing or zero factor becomes
            ' 1. This keeps the division below from producing Infinity.
            If m_changingFactor = Nothing Then
                m_changingFactor = 1
            End If

            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim curDisc As Double = 0
                Try
                    ' The discount is always read again from the database rather than from the
                    ' cell. This way, switching currency several times divides the stored amount
                    ' once and never a value that was already converted.
                    curDisc = Out_CompleteInvoicesViewTableAdapter.SelectDiscountAmountByIdQuery(row.Cells("inv_id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    curDisc = 0
                End Try
                ' For example, a stored discount of 100 with a factor of 2 shows as 50.00.
                row.Cells("amount_discount").Value = Math.Round(curDisc / m_changingFactor, 2)


            Next
        End If


    End Sub
#End Region


#Region "Recalculate selected invoice handle"
    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        'In this part, we recalculate the total of the selected invoice row simply by using the stored values of each product each containing quantity and amount

        Dim factureProduct_ids_list As New List(Of Long)

        ' All accumulators are reset on every row entry so totals from the previous row never
        ' carry over.
        m_subTotalWithVat = 0
        m_totalNet = 0
        m_totalNetNoDiscount = 0
        m_totalVat = 0
        m_helpSubTotalNet = 0
        m_finalTotal = 0
        m_helpSubTotalNetWithDiscount = 0
        m_totalProductDiscount = 0

        If CDbl(DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value) > 0 Then
            m_discountType = "%"
            m_Discount = DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value
        Else
            m_discountType = ""
            m_Discount = 0
        End If


        Dim hasCredited As Boolean = False


        helpDataTable = New DataTable
        Try
            helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value)
        Catch ex As Exception
            ' Runs up to four more attempts. If every attempt fails, the failure is logged,
            ' helpDataTable stays the empty table created above so all totals stay 0, and deletion
            ' is locked as for a credited invoice.
            For sub_try_counter = 0 To 3
                Try
                    helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value)
                    Exit For
                Catch exT As Exception
                    If sub_try_counter = 3 Then
                        Main.err.appendError(exT, "Error while loading invoice products")
                        hasCredited = True
                    End If
                End Try
            Next
        End Try



        For Each row As DataRow In helpDataTable.Rows 'iterate througth all products of 1 invoice
            factureProduct_ids_list.Add(row("id"))

            m_helpSubTotalNet = CDbl(row("quantity")) * CDbl(row("out_price")) 'calculate subtotal without costs  and without discount
            m_totalNetNoDiscount += m_helpSubTotalNet

            'we now calculate the priduct discount value.
            'rows cells are built as this:
            ' 'BOOKYEAR_NR',
            ' 'BOOKYEAR_START',
            ' 'INVOICE_NR',
            ' 'INVOICE_DATE',
            ' 'TOTAL_NET',
            ' 'TOTAL_TAX',
            ' 'TOTAL_COST',
            ' 'COST_DESCRIPTION,
            ' 'TOTAL',
            ' 'DESCRIPTION',
            ' 'EXP_DATE',
            ' 'PAYED',
            ' 'PAY_DATE,
            ' 'CustomerName,
            ' 'City,
            ' 'TotalReminders,
            ' 'discount_percent',
            ' 'discount_amount',
            ' 'inv_id',
            ' 'cst_id',
            ' 'currency_id',
            ' 'currency_value


            'take the Db value for the discount
            'calculate per product the total discount and add it to total discount value

            Dim tempProductDiscTot As Double = 0
            ' Each product's own discount is applied in two steps: the fixed discount_amount
            ' first, then discount_percent on what remains. For example, 2 × 50 = 100 with
            ' discount_amount 10 and discount_percent 5 gives 10 + (90 × 5 / 100) = 14.5.
            tempProductDiscTot = mc_dbl(row("discount_amount")) + ((m_helpSubTotalNet - mc_dbl(row("discount_amount"))) * mc_dbl(row("discount_percent")) / 100)
            m_totalProductDiscount += tempProductDiscTot

            ' The invoice-level percent from the grid row is applied after the product discount,
            ' on the reduced amount. Continuing the example, 100 − 14.5 = 85.5, and a 10% invoice
            ' discount gives 85.5 − 8.55 = 76.95.
            m_helpSubTotalNetWithDiscount = m_helpSubTotalNet - tempProductDiscTot - ((m_helpSubTotalNet - tempProductDiscTot) * (m_Discount / 100)) 'calculate subtotal without costs and WITH discount INCLUDED!!!! (since row is selected to have discounts printed, discount is included!)
            m_totalNet += m_helpSubTotalNetWithDiscount 'increase the total net by the subtotal net
            ' VAT is taken from the net after both discounts. With out_tax 21, the example adds
            ' 76.95 × 21 / 100 = 16.16 (rounded).
            m_totalVat += m_helpSubTotalNetWithDiscount * CDbl(row("out_tax")) / 100 'increase the total VAT based on the subtotal net

            ' One credited product is enough to lock deletion of both the invoice and its
            ' products.
            If CLng(Creditnote_productsTableAdapter.CountByOutProdIdQuery(row("id"))) > 0 Then 'if a creditnote product is connected to this product, the row is credited
                hasCredited = True
            End If
        Next
        ' m_subTotalWithVat holds net plus VAT here. The example ends at 76.95 +
        ' 16.16 = 93.11.
        m_subTotalWithVat = m_totalNet + m_totalVat 'add the subTotalNet and the total VAT together
        m_finalTotal = m_subTotalWithVat  'final total is the subtotal with vat and cost!

        setConvertedTotals()

        If hasCredited = True Then 'if in the row there is a product which has been credited, the buttons for deleting prods and delete row itself are disabled.
            Delete_button.Enabled = False
            DeleteProducts_btn.Enabled = False
        Else
            ' ButtonsOverride only stops buttons from being enabled; disabling them always
            ' happens.
            If ButtonsOverride = False Then
                DeleteProducts_btn.Enabled = True
            End If
        End If



        '##################################################################################################################
        '##################################################################################################################
        'Control if the invoice selected is from the last bookyear. If it is, then it can be deleted, we will
        'control inside the checker if the id of the selected invoice is higher than the max id in the current bookyear
        '(the last invoice) -> then it can be deleted.

        Dim currentActiveBookyear As cBookyear

        Try
            currentActiveBookyear = fetchBookyear(DataGridView1.Rows(e.RowIndex).Cells("inv_date").FormattedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Delete_button.Enabled = False
            ' Leaving here skips the reminder count, selectedInvId and the last-mailed text, so
            ' those keep the previous row's values.
            Exit Sub
        End Try

        ' An invoice whose date falls in no bookyear is not restricted by the last-invoice rule.
        If currentActiveBookyear Is Nothing Then
            If ButtonsOverride = False AndAlso Not hasCredited Then
                Delete_button.Enabled = True
            End If
        Else
            Dim lastFactureId As Long = 0
            Try
                lastFactureId = Out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(currentActiveBookyear.startDate, currentActiveBookyear.endDate)
                ' The row is deletable only when its inv_nr is at least the latest id found in its
                ' bookyear's date range.
                If lastFactureId <= CLng(DataGridView1.Rows(e.RowIndex).Cells("inv_nr").Value) Then 'check if the current marked id is the last id in the active bookyear 
                    If ButtonsOverride = False AndAlso Not hasCredited Then
                        Delete_button.Enabled = True
                    End If
                Else
                    Delete_button.Enabled = False
                End If
            Catch ex As Exception
                ' On failure, Delete_button keeps whatever state the previously entered row left
                ' it in.
                Main.err.appendError(ex, mMessages.translateEntry("<Error checking if id = last id within bookyear>"))
            End Try


        End If

        Dim TotalAmountOfReminders As Long = 0
        Try
            TotalAmountOfReminders = mc_lng(InvoiceRemindersTableAdapter.CountWithOutInvIdQuery(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value))
            TotalReminders_tb.Text = TotalAmountOfReminders
        Catch ex As Exception
            Main.err.appendError(ex, "Error while counting invoice reminders")
            TotalReminders_tb.Text = ""
        End Try


        ' Marking rows reselects the stored item while selectionFreezed is True, so that RowEnter
        ' must not overwrite selectedInvId.
        If (m_isFirstLoad = False) AndAlso Not selectionFreezed Then
            'set the current selected invoice id
            selectedInvId = DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value
        End If

        If My.Settings.MyEmail_LogSendInvoices = True Then
            ' For example, inv_id 42 is looked up as "outgoing_42.dat" inside myEmailLogLocation.
            Dim filename As String = "outgoing_" & CStr(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value) & ".dat"
            checkLogFileExistance(filename)
        Else
            Dim setLast As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
            ' Invoke runs SetLastMailedText synchronously on the form's UI thread.
            Me.Invoke(setLast, mMessages.translateEntry("<Logging not enabled>"))
        End If

    End Sub
#End Region

    Private Sub checkLogFileExistance(ByVal whichFileName As String)
        Dim folderName As String = My.Settings.myEmailLogLocation
        Dim path As String = folderName

        If System.IO.File.Exists(path & "\" & whichFileName) Then

            Dim readContent As String
            Try
                readContent = GetFileContents(path & "\" & whichFileName)
                Dim setLast As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
                Me.Invoke(setLast, readContent)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while reading mail log file>") & " " & path & "\" & whichFileName)
            End Try
        Else
            Dim setLast As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
            Me.Invoke(setLast, mMessages.translateEntry("<Never>"))
        End If
    End Sub

    Public Function GetFileContents(ByVal FullPath As String) As String
        Dim ReturnValue As String
        Dim LineList As New List(Of String)
        LineList.AddRange(File.ReadAllLines(FullPath))
        ' Only the last line of the log counts, with trailing semicolons removed. An empty file
        ' makes the index −1 and throws, which the caller catches and logs.
        ReturnValue = LineList(LineList.Count - 1)
        Return ReturnValue.TrimEnd(";"c)
    End Function
    Private Sub createHelpDataTable(ByVal rowId As Integer)
        ' A negative row id leaves helpDataTable unchanged.
        If rowId < 0 Then
            Exit Sub
        Else
            helpDataTable = New DataTable
            helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(rowId)
        End If
    End Sub
#Region "Hide columns"
    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged

        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' Shows the stored visible or hidden state of the chosen column.
        EnOrDisabled_CB.SelectedItem = DirectCast(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString

    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

#End Region


    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Edit_button_Click(Me, e)
    End Sub

#Region "filters"
    Private Sub pFilter_none_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_none.CheckedChanged
        filterCurrentView()
    End Sub


    Private Sub pFilter_payed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_payed.CheckedChanged
        filterCurrentView()
    End Sub

    Private Sub pFilter_unpayed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pFilter_unpayed.CheckedChanged
        filterCurrentView()
    End Sub
#End Region

#Region "Column saving position, height, width..."
    ''' <summary>
    ''' Width changes during the first load are ignored. After that, every width change rewrites the
    ''' saved column layout.
    ''' </summary>
    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        If m_isFirstLoad = True Then Exit Sub
        createCurrentColumnTitles()
    End Sub

#End Region
#Region "mark selector color picker and it's events"
    Private Sub ColorChooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorChooser.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ColorChooser.BackColor = ColorDialog1.Color

            If Not toMarkSelection.SelectedItem Is Nothing Then
                ' The colour is only stored on the item here. Rows change colour when
                ' ApplyMark_btn is clicked.
                toMarkSelection.SelectedItem.ChosenColor = ColorDialog1.Color
            End If
        End If
    End Sub

    Private Sub toMarkSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toMarkSelection.SelectedIndexChanged
        ' An item without a colour leaves the chooser's current colour unchanged.
        If toMarkSelection.SelectedItem Is Nothing OrElse toMarkSelection.SelectedItem.ChosenColor Is Nothing Then Exit Sub
        ColorChooser.BackColor = toMarkSelection.SelectedItem.ChosenColor
    End Sub
    Private Sub ApplyMark_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyMark_btn.Click
        Dim tempArr() As s_MarkableItem
        If Not m_currentMarkedItems Is Nothing Then
            ' Freezes the selection so the RowEnter calls caused by recolouring and reselecting
            ' leave selectedInvId alone. It is released at the end.
            selectionFreezed = True

            ' With Count 0 this creates an empty array, so an empty mark list is still serialized.
            ReDim Preserve tempArr(m_currentMarkedItems.Count - 1)
            Dim counter As Integer = 0
            For Each item As s_MarkableItem In m_currentMarkedItems
                tempArr(counter) = item
                setMarkedItem(item)
                counter += 1
            Next
            Try
                Dim serObj As New mc_serializer("CurrentOutgoing_MarkedItems")
                serObj.SerializeMe(tempArr) 'we serialize the current list of marked items as they are.
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try

            reselectSelectedItem()
            selectionFreezed = False

        End If

    End Sub
#End Region

#Region "sort and serialize sortings"
    Private Sub reminder_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reminder_btn.Click, Button1.Click, Button2.Click
        Dim invoiceRowId As Long = 0
        ' This needs a selected row in DataGridView1.
        invoiceRowId = DataGridView1.SelectedRows(0).Cells("inv_id").Value
        Dim rem_form As New f_Reminder(invoiceRowId)
        If rem_form.ShowDialog = Windows.Forms.DialogResult.OK Then


        End If
    End Sub
    ''' <summary>
    ''' Clicking a column header reapplies all marks and then reselects the stored item.
    ''' </summary>
    Private Sub DataGridView1_ColumnSortModeChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        setAllMarked()
    End Sub
#End Region
#Region "filter and filter selections"
    Private Sub filter_in_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filter_in.TextChanged

        ' When direct filtering is off, typing does nothing.
        If My.Settings.Search_FilterDirect = False Then
            Exit Sub
        End If
        If FilterOnDescription_cb.Checked = False Then
            ' With description filtering off, the view filter is cleared and the view is refilled
            ' from the database before any column filter is applied.
            OutCompleteInvoicesViewBindingSource.Filter = ""
            Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
        End If

        If FilterOn_cb.Checked = True Then


            If FilterTitlesCollection_CB.SelectedItem Is Nothing Then
                Exit Sub
            End If
            Try
                filterThisTableOn(filter_in.Text, FilterTitlesCollection_CB.SelectedItem.title)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
            End Try

        Else
            ' An empty column title is passed when no specific column is chosen.
            filterThisTableOn(filter_in.Text, "")

        End If
    End Sub
    Private Sub FilterOnDescription_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOnDescription_cb.CheckedChanged
        filter_in.Enabled = FilterOnDescription_cb.Checked
        If FilterOnDescription_cb.Checked = False Then
            CustomersBindingSource.Filter = ""
            CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Else
            filter_in_TextChanged(Me, e)
        End If

    End Sub

    Private Sub FilterOn_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterOn_cb.CheckedChanged
        FilterTitlesCollection_CB.Enabled = FilterOn_cb.Checked
        filter_in_TextChanged(Me, e)
    End Sub

    Private Sub FilterTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterTitlesCollection_CB.SelectedIndexChanged
        If My.Settings.Search_FilterDirect = False Then
            Exit Sub
        End If
        filter_in_TextChanged(Me, e)
    End Sub
#End Region

    Private Sub DatagridView_SortEnded(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        sortIsFinished = True
    End Sub

#Region "MargableItems serial / deser"
    Private Sub deserializeCurrent()
        Dim deSerObj As mc_serializer
        Dim loadedColumnArray() As s_ColumnAndState

        Try
            deSerObj = New mc_serializer("OutgoingInvoicesView")
            loadedColumnArray = deSerObj.deSerializeToColAndState
        Catch ex As Exception
            MessageBox.Show("error while trying to deserialize" & vbNewLine & ex.ToString)
        End Try

        If Not loadedColumnArray Is Nothing Then 'reSort all columns if the loaded array is not empty.
            Dim counter As Integer
            counter = 0
            For counter = 0 To loadedColumnArray.GetUpperBound(0) 'loop through loaded array
                Select Case loadedColumnArray(counter).state 'read each state to see if visible or invisible, based on this, set them.
                    Case ColumnState.visible 'set them and size them back to their ORIGINAL width settings
                        DataGridView1.Columns(loadedColumnArray(counter).title).Visible = True
                        ' Auto-sizing is switched off so the saved width set below is kept.
                        DataGridView1.Columns(loadedColumnArray(counter).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    Case Else
                        DataGridView1.Columns(loadedColumnArray(counter).title).Visible = False
                End Select
                DataGridView1.Columns(loadedColumnArray(counter).title).Width = loadedColumnArray(counter).width
            Next
        End If
    End Sub

    Private Sub deserializeMarked()
        Try
            Dim serObj As New mc_serializer("CurrentOutgoing_MarkedItems")
            savedMarked = serObj.deSerializeToMarkable
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
        End Try

        If Not savedMarked Is Nothing Then
            Dim listCounter As Integer = 0
            For listCounter = 0 To savedMarked.GetUpperBound(0)
                Try
                    setMarkedItem(savedMarked(listCounter))
                Catch ex As Exception

                End Try
            Next


        End If
    End Sub

    Private Sub setMarkedItem(ByVal whichItem As s_MarkableItem)
        'set marked items


        If whichItem Is Nothing Then Exit Sub
        ' ItemValue must match these fixed texts exactly. Any other value leaves the colours
        ' untouched. A row matched by several items keeps the colour of the item applied last.
        Select Case whichItem.ItemValue 'take text to compare from marked item
            Case "Payed" 'built in text in the combobox. To set two visible translatable text
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.Cells("payed").Value = True Then
                        row.DefaultCellStyle.BackColor = whichItem.ChosenColor
                    End If
                Next
            Case "Unpayed"
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.Cells("payed").Value = False Then
                        row.DefaultCellStyle.BackColor = whichItem.ChosenColor
                    End If
                Next
            Case "Unpayed&Expired"
                For Each row As DataGridViewRow In DataGridView1.Rows
                    ' Expired means exp_date strictly before today, so an invoice due today is not
                    ' coloured.
                    If row.Cells("payed").Value = False AndAlso CDate(row.Cells("exp_date").Value) < Now.Date Then 'unpayed and expired
                        row.DefaultCellStyle.BackColor = whichItem.ChosenColor
                    End If
                Next
            Case Else


        End Select
    End Sub

    Private Sub setAllMarked()
        If Not m_currentMarkedItems Is Nothing Then
            For Each item As s_MarkableItem In m_currentMarkedItems
                setMarkedItem(item)
            Next
        End If
        reselectSelectedItem()
        selectionFreezed = False
    End Sub

    Private Sub createCurrentColumnTitles()
        ColumnTitlesCollection_CB.Items.Clear()
        FilterTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim counter As Integer = 0
        Dim ColumnArray() As s_ColumnAndState
        For Each column As DataGridViewColumn In DataGridView1.Columns

            counter += 1
            Dim tempState As ColumnState
            If column.Visible = True Then
                tempState = ColumnState.visible
            Else
                tempState = ColumnState.hidden
            End If

            ' Header texts are translated only once, on the first load. Later calls reuse the
            ' already translated text.
            If m_isFirstLoad = True Then
                DataGridView1.Columns(column.Name).HeaderText = mMessages.translateEntry("<" & column.HeaderText & ">")
            End If

            Dim tempColState As New s_ColumnAndState
            tempColState.title = column.Name
            tempColState.header = column.HeaderText
            tempColState.state = tempState
            tempColState.width = column.Width
            '###################################################################
            'new for resizable and revisible columns
            m_currentColumnHeaders.Add(tempColState) 'store current column names relative to the datagridvieu
            ColumnTitlesCollection_CB.Items.Add(tempColState)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            Dim FilterColumns As New s_ColumnAndState
            ' Filtering needs the database column name, which only DataPropertyName gives.
            ' column.Name can differ from it.
            FilterColumns.title = column.DataPropertyName 'try first to use the ONLY way to get the db orignal table title, which is the datapropertyname !!!! contrary to the one displayed as title
            FilterColumns.header = column.HeaderText 'what is displayed as a title to the client
            FilterColumns.state = tempState
            FilterTitlesCollection_CB.Items.Add(FilterColumns) 'add that to the filterable items in the combobox
            FilterTitlesCollection_CB.ValueMember = "title"
            FilterTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one element per column, in the grid's column order.
            ReDim Preserve ColumnArray(counter - 1)
            ColumnArray(counter - 1) = tempColState

        Next
        ' ColumnArray stays Nothing only when the grid has no columns, and then nothing is saved.
        If Not ColumnArray Is Nothing Then
            Try
                Dim serObj As New mc_serializer("OutgoingInvoicesView")
                serObj.SerializeMe(ColumnArray) 'we serialize the current list of columns as they are.
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try
        End If
    End Sub
#End Region

End Class
