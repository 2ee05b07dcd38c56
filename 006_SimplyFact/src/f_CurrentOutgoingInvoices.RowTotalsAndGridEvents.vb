' Computes the selected outgoing invoice's totals and decides which delete buttons are allowed,
' then handles grid, filter, column-layout and row-colouring events for the invoice list. Entering
' a row resets the shared total fields and rebuilds them from the invoice's product rows before
' setConvertedTotals runs. It then checks credit notes, the bookyear, reminders and the mail log.
' Column layout and coloured "marks" are saved through mc_serializer under the keys
' "OutgoingInvoicesView" and "CurrentOutgoing_MarkedItems" and read back by deserializeCurrent and
' deserializeMarked. The selectionFreezed flag keeps selectedInvId unchanged while marks are
' reapplied and the selection is restored.
Partial Class f_CurrentOutgoingInvoices
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Collects the product ids of the entered invoice; the list is filled but not read again
        ' in this handler.
        Dim helpTempList As New List(Of Long)
        'make sure the subtotal doesn't sum up again when the tax is changed 
        m_subTotalWithVat = 0
        m_totalNet = 0
        m_totalNetNoDiscount = 0
        m_totalVat = 0
        m_helpSubTotalNet = 0
        m_finalTotal = 0
        m_helpSubTotalNetWithDiscount = 0
        m_totalProductDiscount = 0


        ' Only a positive percent_discount counts as an invoice-level discount; zero or a negative
        ' value leaves m_Discount at 0, so line totals get no invoice discount.
        If CDbl(DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value) > 0 Then
            m_discountType = "%"
            m_Discount = DataGridView1.Rows(e.RowIndex).Cells("percent_discount").Value
        Else
            m_discountType = ""
            m_Discount = 0
        End If


        Dim hasProducts As Boolean = False

        '* FETCH A DATATABLE FILLED WITH THE SELECTED INVOICE PRODUCTS 
        helpDataTable = New DataTable
        Try
            ' After a failed fetch, four more attempts run. If every attempt fails, the error is
            ' logged, deletion is disabled and the handler returns early.
            helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value)
        Catch ex As Exception
            ' fetched becomes True once any retry succeeds, and later failures in the loop do not
            ' reset it.
            Dim fetched As Boolean = False
            For i As Integer = 0 To 3

                Try
                    helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value)
                    fetched = True
                Catch ex2 As Exception

                End Try

            Next
            If fetched = False Then
                Main.err.appendError(ex, mMessages.translateEntry("<Error while loading invoice products>"))
                Delete_button.Enabled = False
                DeleteProducts_btn.Enabled = False
                ' Leaving here keeps the totals at zero and skips the bookyear, reminder and
                ' mail-log steps for this row.
                Exit Sub
            End If
        End Try

        '* FILL AN INVOICE WITH THE INFORMATION FROM THE HELPTABLE & CREATE A LIST WITH THE PRODUCTS OF THE INVOICE
        For Each row As DataRow In helpDataTable.Rows
            ' Each product row holds quantity, out_price, discount_amount, discount_percent and
            ' out_tax. Discounts are taken from the net line amount, and VAT is charged on what
            ' remains.
            helpTempList.Add(row.Item("id"))
            '* CALCULATE THE SUBTOTALS  OF THE PRODUCT 
            m_helpSubTotalNet = CDbl(row.Item("quantity")) * CDbl(row.Item("out_price"))
            m_totalNetNoDiscount += m_helpSubTotalNet

            '* apply the product discount (amount and percentage) before the invoice discount
            Dim discountAmountType As Double = 0

            ' The fixed discount comes off first, and the percentage applies only to the rest.
            ' Example: 2 × 50 = 100, discount_amount 10 and discount_percent 20 give 10 + (90 ×
            ' 20) / 100 = 28.
            discountAmountType = mc_general.mc_dbl(row.Item("discount_amount")) + ((m_helpSubTotalNet - mc_general.mc_dbl(row.Item("discount_amount"))) * mc_general.mc_dbl(row.Item("discount_percent"))) / 100
            m_totalProductDiscount += discountAmountType
            ' The invoice percentage then applies to what is left after the product discount.
            ' Continuing the example with m_Discount 5: 100 − 28 − 72 × 0.05 = 68.4.
            m_helpSubTotalNetWithDiscount = m_helpSubTotalNet - discountAmountType - (m_helpSubTotalNet - discountAmountType) * (m_Discount / 100)

            m_totalNet += m_helpSubTotalNetWithDiscount
            ' VAT is taken from the fully discounted line amount. With out_tax 21, 68.4 × 21 / 100
            ' = 14.364 is added to m_totalVat.
            m_totalVat += m_helpSubTotalNetWithDiscount * CDbl(row.Item("out_tax")) / 100

            '* CHECK If the invoice HAS PRODUCTS THAT ARE ALREADY IN CREDITNotes
            If CLng(Creditnote_productsTableAdapter.CountByOutProdIdQuery(row.Item("id"))) > 0 Then
                hasProducts = True
            End If
        Next

        m_subTotalWithVat = m_totalNet + m_totalVat
        ' No further charges are added, so the final total equals net plus VAT, 82.764 for the
        ' example line.
        m_finalTotal = m_subTotalWithVat

        'update the total tb 
        setConvertedTotals()

        '* IF THE INVOICE HAS PRODUCTS THAT ARE ALREADY IN CREDITNotes - DISABLE DELETION - IN CASE THE INVOICE IS CURRENT. IF YOU REMOVE THE PRODUCT - FIRST DELETE THE CREDITNOTE

        If hasProducts = True Then
            Delete_button.Enabled = False
            DeleteProducts_btn.Enabled = False
        ElseIf ButtonsOverride = False Then
            DeleteProducts_btn.Enabled = True
        End If


        '* CHECK IF THE INVOICE BELONGS TO A CERTAIN BOOKYEAR
        Dim bookyearOfCurrentDay As cBookyear
        Try
            ' The bookyear is looked up from the invoice date's formatted text, not its raw value.
            bookyearOfCurrentDay = fetchBookyear(DataGridView1.Rows(e.RowIndex).Cells("inv_date").FormattedValue)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current bookyears>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading current bookyears>"))
            Delete_button.Enabled = False

            Exit Sub
        End Try

        '* IF NOT - BYPASS CURRENCY CHECK - CREDITNOTES HAVE THEIR OWN CURRENCY - EVEN IF DIFFERENT FROM THE BOOKYEAR
        If bookyearOfCurrentDay Is Nothing Then
            ' An invoice dated outside every known bookyear can be deleted freely, unless
            ' ButtonsOverride is set.
            If ButtonsOverride = False Then Delete_button.Enabled = True
        Else
            '* IF THE BOOKYEAR OF THE INVOICE IS THE CURRENT ONE - ONLY ALLOW DELETION OF THE LATEST FACTURE OF THE BOOKYEAR
            Dim lastFactId As Long = 0
            Try
                lastFactId = Out_InvoiceTableAdapter.SelectLatestFactIdByMinAndMaxDateQuery(bookyearOfCurrentDay.startDate, bookyearOfCurrentDay.endDate)
                ' Deletion is allowed only when this row's inv_nr is at least the highest number
                ' in its bookyear. Example: latest 42 with row 42 enables the button; row 41
                ' disables it.
                If lastFactId <= CLng(DataGridView1.Rows(e.RowIndex).Cells("inv_nr").Value) Then
                    If ButtonsOverride = False Then Delete_button.Enabled = True
                Else
                    '* ONLY THE LAST INVOICE OF THE CERTAIN BOOK YEAR IS DELETABLE 
                    Delete_button.Enabled = False
                End If
            Catch e2 As Exception
                ' On a failed lookup Delete_button keeps whatever state the earlier steps left it
                ' in.
                Main.err.appendError(e2, mMessages.translateEntry("<Error checking if id = last id within bookyear>"))
            End Try
        End If

        '* CHECK HOW MANY REMINDERS THERE ARE 
        Dim vReminders As Long = 0
        Try
            ' If counting fails, the error is logged and the reminder box is cleared.
            vReminders = mc_general.mc_lng(InvoiceRemindersTableAdapter.CountWithOutInvIdQuery(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value))
            TotalReminders_tb.Text = CStr(vReminders)
        Catch e3 As Exception
            Main.err.appendError(e3, mMessages.translateEntry("<Error while counting reminders>"))
            TotalReminders_tb.Text = ""
        End Try

        ' selectedInvId follows the entered row only after the first load and while no mark
        ' operation has frozen the selection. This lets reselectSelectedItem restore the same
        ' invoice.
        If m_isFirstLoad = False AndAlso selectionFreezed = False Then
            selectedInvId = DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value
        End If

        '* LOG THE SEND ONLY IN THE SEND LOG CHECKBOX IS CHECKED IN THE TABMENU "ARTICLES" 

        If My.Settings.MyEmail_LogSendInvoices = True Then
            Dim fileName As String
            ' Each invoice's mail log file is named after its id, for example outgoing_17.dat for
            ' inv_id 17.
            fileName = "outgoing_" & CStr(DataGridView1.Rows(e.RowIndex).Cells("inv_id").Value) & ".dat"
            checkLogFileExistance(fileName)
        Else
            Dim mySetLastMailedText As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
            ' The text goes through the SetLastMailedTextInvoke delegate with Control.Invoke, so
            ' SetLastMailedText runs on the form's UI thread.
            Invoke(mySetLastMailedText, mMessages.translateEntry("<Logging not enabled>"))
        End If


    End Sub

    ''' <summary>
    ''' Shows the last-mailed text for one invoice: the last line of its log file if the file
    ''' exists, otherwise the translated "&lt;Never&gt;".
    ''' </summary>
    Private Sub checkLogFileExistance(ByVal whichFileName As String)
        Dim directoryName As String = My.Settings.myEmailLogLocation
        ' The path is the configured log folder plus a backslash and the file name, so the setting
        ' is expected to hold no trailing backslash.
        If System.IO.File.Exists(directoryName & "\" & whichFileName) = True Then
            Try
                Dim fileContent As String = GetFileContents(directoryName & "\" & whichFileName)

                Dim mySetLastMailedText As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
                Invoke(mySetLastMailedText, fileContent)
            Catch ex As Exception
                ' On a read failure the error is logged with the full path, and the last-mailed
                ' text is left unchanged.
                Main.err.appendError(ex, mMessages.translateEntry("<Error while reading mail log file>") & " " & directoryName & "\" & whichFileName)

            End Try
        Else
            Dim mySetLastMailedText As New SetLastMailedTextInvoke(AddressOf SetLastMailedText)
            Invoke(mySetLastMailedText, mMessages.translateEntry("<Never>"))
        End If
    End Sub

    ''' <summary>
    ''' Returns only the last line of the file, with trailing semicolons removed; for example
    ''' "x;y;;" becomes "x;y". An empty file makes Item(-1) throw, which checkLogFileExistance
    ''' catches and logs.
    ''' </summary>
    Function GetFileContents(ByVal FullPath As String) As String
        Dim strContents As String

        Dim strList As List(Of String)
        strList = New List(Of String)

        strList.AddRange(System.IO.File.ReadAllLines(FullPath))
        strContents = strList.Item(strList.Count - 1)
        Return strContents.TrimEnd(";"c)
    End Function

    ''' <summary>
    ''' A negative id leaves helpDataTable as it was; otherwise it is replaced with the product rows
    ''' of the invoice with that id.
    ''' </summary>
    Private Sub createHelpDataTable(ByVal rowId As Integer)
        If rowId < 0 Then

        Else
            helpDataTable = New DataTable
            helpDataTable = Out_ProductsTableAdapter.GetDataByInvId(rowId)
        End If
    End Sub

    ''' <summary>
    ''' Like createHelpDataTable, but it loads the complete products view into
    ''' completeProductsTable, and a negative id changes nothing.
    ''' </summary>
    Private Sub createProductsDataTable(ByVal rowId As Integer)
        If rowId < 0 Then

        Else
            completeProductsTable = New DataTable
            completeProductsTable = Out_CompleteProductsViewTableAdapter.GetDataByInv(rowId)
        End If

    End Sub


    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then
        Else
            ' Mirrors the chosen column's visible or hidden state into EnOrDisabled_CB, using the
            ' text of returnState.
            EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState.ToString
        End If
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        ' Only stores the flag; print code reads m_printInvisibleRows later.
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' A double-click anywhere in the grid acts like the Edit button, passing the form as
        ' sender.
        Edit_button_Click(Me, e)

    End Sub

    Private Sub pFilter_none_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFilter_none.CheckedChanged
        ' Every payment filter option funnels into the same view refresh.
        filterCurrentView()

    End Sub

    Private Sub pFilter_payed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFilter_payed.CheckedChanged
        filterCurrentView()

    End Sub

    Private Sub pFilter_unpayed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFilter_unpayed.CheckedChanged
        filterCurrentView()

    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' Widths change while the grid is first built, and saving the layout then would overwrite
        ' the stored layout before deserializeCurrent has applied it.
        If m_isFirstLoad Then
            Exit Sub
        End If

        createCurrentColumnTitles()
    End Sub


    Private Sub ColorChooser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorChooser.Click
        If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The new colour is shown on the button and stored in the selected mark item only;
            ' rows are recoloured when ApplyMark_btn is clicked.
            ColorChooser.BackColor = ColorDialog1.Color
            If toMarkSelection.SelectedItem Is Nothing = False Then
                CType(toMarkSelection.SelectedItem, s_MarkableItem).ChosenColor = ColorDialog1.Color
            End If
        End If
    End Sub

    Private Sub toMarkSelection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toMarkSelection.SelectedIndexChanged
        If toMarkSelection.SelectedItem Is Nothing Then
        Else
            ' Color defaults to Color.Empty, so an item with no chosen colour leaves the button's
            ' colour as it is.
            If CType(toMarkSelection.SelectedItem, s_MarkableItem).ChosenColor.Equals(Nothing) = False Then
                ColorChooser.BackColor = CType(toMarkSelection.SelectedItem, s_MarkableItem).ChosenColor
            End If
        End If
    End Sub

    Private Sub ApplyMark_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyMark_btn.Click
        If m_currentMarkedItems Is Nothing = False Then
            ' The selection is frozen so that row changes caused by recolouring and reselecting do
            ' not overwrite selectedInvId.
            selectionFreezed = True
            Dim tempArray() As s_MarkableItem
            ' ReDim on the still-empty array sizes it to the list count; an empty list gives a
            ' zero-length array.
            ReDim Preserve tempArray(m_currentMarkedItems.Count - 1)
            Dim tmpInt = 0
            For Each singleIt As s_MarkableItem In m_currentMarkedItems
                tempArray(tmpInt) = singleIt
                setMarkedItem(singleIt)
                tmpInt += 1
            Next

            Try
                Dim mySerial As New mc_serializer("CurrentOutgoing_MarkedItems")
                ' The saved array is what deserializeMarked reads back under the same key on a
                ' later load.
                mySerial.SerializeMe(tempArray)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)

            End Try
            reselectSelectedItem()
            selectionFreezed = False
        End If

    End Sub

    Private Sub reminder_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles reminder_btn.Click

        Dim currentInvId As Long = 0

        ' Uses the first selected row; with no selected row the index throws.
        currentInvId = DataGridView1.SelectedRows(0).Cells("inv_id").Value


        Dim myReminders As New f_Reminder(currentInvId)

        ' The dialog's result does not change anything on this form.
        If myReminders.ShowDialog = System.Windows.Forms.DialogResult.OK Then

        End If

    End Sub

    Private Sub DataGridView1_ColumnSortModeChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        ' Bound to header clicks despite its name, it reapplies all mark colours and restores the
        ' selected invoice after the user sorts by a column.
        setAllMarked()
    End Sub

    Private Sub filter_in_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles filter_in.TextChanged
        ' With direct filtering switched off, typing does nothing.
        If My.Settings.Search_FilterDirect = False Then
            Exit Sub
        End If

        If FilterOnDescription_cb.Checked = False Then
            ' When description filtering is off, the invoice view's filter is cleared and its data
            ' refilled before filterThisTableOn runs.
            OutCompleteInvoicesViewBindingSource.Filter = ""
            Out_CompleteInvoicesViewTableAdapter.Fill(SimplyfactDBDataSet.Out_CompleteInvoicesView)
        End If

        If FilterOn_cb.Checked Then
            If FilterTitlesCollection_CB.SelectedItem Is Nothing Then
                Exit Sub
            End If
            Try
                ' The column name passed is the DataPropertyName stored by
                ' createCurrentColumnTitles, not the grid column name.
                filterThisTableOn(filter_in.Text, CType(FilterTitlesCollection_CB.SelectedItem, s_ColumnAndState).title)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on selected column>"))
            End Try
        Else

            ' An empty column name is passed when no single column is chosen.
            filterThisTableOn(filter_in.Text, "")
        End If

    End Sub

    Private Sub FilterOnDescription_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterOnDescription_cb.CheckedChanged
        ' The search box is usable only while description filtering is on.
        filter_in.Enabled = FilterOnDescription_cb.Checked
        If FilterOnDescription_cb.Checked = False Then
            ' Turning description filtering off clears and refills the Customers source, not the
            ' invoice source.
            CustomersBindingSource.Filter = ""
            CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        Else
            filter_in_TextChanged(Me, e)
        End If

    End Sub

    Private Sub FilterOn_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterOn_cb.CheckedChanged
        FilterTitlesCollection_CB.Enabled = FilterOn_cb.Checked
        ' Reruns the current search so the column choice takes effect at once.
        filter_in_TextChanged(Me, e)
    End Sub

    Private Sub FilterTitlesCollection_CB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterTitlesCollection_CB.SelectedIndexChanged
        If My.Settings.Search_FilterDirect = False Then
            Exit Sub
        End If
        filter_in_TextChanged(Me, e)
    End Sub

    Private Sub DatagridView_SortEnded(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        ' Only raises the flag; other code reads sortIsFinished to learn that the grid has
        ' finished sorting.
        sortIsFinished = True
    End Sub

    ''' <summary>
    ''' Reapplies the saved column layout written by createCurrentColumnTitles, matching columns by
    ''' grid column name.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim colAndState() As s_ColumnAndState
        Try
            Dim mySerial As New mc_serializer("OutgoingInvoicesView")
            colAndState = CType(mySerial.deSerializeToColAndState, s_ColumnAndState())

        Catch ex As Exception
            ' After a failed read, colAndState stays Nothing and the grid keeps its designer
            ' layout.
            MessageBox.Show("error while trying to deserialize" & vbCrLf & ex.ToString)

        End Try

        If colAndState Is Nothing = False Then
            Dim i As Integer = 0
            For i = 0 To colAndState.GetUpperBound(0)
                If colAndState(i).state = ColumnState.visible Then
                    DataGridView1.Columns.Item(colAndState(i).title).Visible = True
                    ' Auto-sizing is turned off for visible columns so the stored width below is
                    ' not recalculated.
                    DataGridView1.Columns.Item(colAndState(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Else
                    DataGridView1.Columns.Item(colAndState(i).title).Visible = False
                End If

                DataGridView1.Columns.Item(colAndState(i).title).Width = colAndState(i).width
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved mark list into savedMarked and colours the rows for each entry.
    ''' </summary>
    Private Sub deserializeMarked()
        Try
            Dim mySerial As New mc_serializer("CurrentOutgoing_MarkedItems")
            savedMarked = CType(mySerial.deSerializeToMarkable, s_MarkableItem())

        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)

        End Try

        If savedMarked Is Nothing = False Then
            Dim i As Integer = 0
            For i = 0 To savedMarked.GetUpperBound(0)
                Try
                    ' A failing entry is skipped so the rest of the saved marks are still applied.
                    setMarkedItem(savedMarked(i))
                Catch ex As Exception
                End Try
            Next
        End If
    End Sub

    '* SET COLOR AS MARKED ITEM ON THE VISIBLE INVOICES  ....MAKE SURE YOU DO A SELECTED ITEM SANITY CHECK BEFOREHAND :)    
    Private Sub setMarkedItem(ByVal whichItem As s_MarkableItem)
        If whichItem Is Nothing Then Exit Sub
        ' Only the three known ItemValue keys colour rows; any other value does nothing.
        Select Case whichItem.ItemValue
            Case "Payed"
                For Each dgrRow As DataGridViewRow In DataGridView1.Rows
                    If CBool(dgrRow.Cells("payed").Value) Then
                        dgrRow.DefaultCellStyle.BackColor = whichItem.ChosenColor
                    End If
                Next
            Case "Unpayed"
                For Each dgrRow As DataGridViewRow In DataGridView1.Rows
                    If CBool(dgrRow.Cells("payed").Value) = False Then
                        dgrRow.DefaultCellStyle.BackColor = whichItem.ChosenColor
                    End If
                Next
            Case "Unpayed&Expired"
                For Each dgrRow As DataGridViewRow In DataGridView1.Rows
                    If CBool(dgrRow.Cells("payed").Value) = False Then
                        ' Only strictly past due dates count: exp_date yesterday is coloured,
                        ' today is not.
                        If CDate(dgrRow.Cells("exp_date").Value) < Now.Date Then
                            dgrRow.DefaultCellStyle.BackColor = whichItem.ChosenColor
                        End If
                    End If
                Next
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Reapplies every current mark, restores the selection and then unfreezes it. This undoes the
    ''' freeze that ApplyMark_btn_Click also clears.
    ''' </summary>
    Private Sub setAllMarked()
        If m_currentMarkedItems Is Nothing = False Then
            For Each singleIt As s_MarkableItem In m_currentMarkedItems
                setMarkedItem(singleIt)
            Next

        End If
        reselectSelectedItem()
        selectionFreezed = False
    End Sub

    '* CREATE COLUMN HEADER COLLECTION 
    Private Sub createCurrentColumnTitles()
        ColumnTitlesCollection_CB.Items.Clear()
        FilterTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim i As Integer = 0
        Dim currentTitles() As s_ColumnAndState

        For Each dgVC As DataGridViewColumn In DataGridView1.Columns
            i += 1
            Dim colState As ColumnState
            If dgVC.Visible Then
                colState = ColumnState.visible
            Else
                colState = ColumnState.hidden
            End If

            If m_isFirstLoad Then
                ' Headers are translated only on first load; later calls keep the already
                ' translated text instead of translating it again.
                DataGridView1.Columns.Item(dgVC.Name).HeaderText = mMessages.translateEntry("<" & dgVC.HeaderText & ">")
            End If

            Dim newTitlesCol As New s_ColumnAndState
            ' The display picker stores the grid column Name, which deserializeCurrent uses to
            ' find columns again.
            newTitlesCol.title = dgVC.Name
            newTitlesCol.header = dgVC.HeaderText
            newTitlesCol.state = colState
            newTitlesCol.width = dgVC.Width

            m_currentColumnHeaders.Add(newTitlesCol)
            ColumnTitlesCollection_CB.Items.Add(newTitlesCol)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            Dim filtTitlesCol As New s_ColumnAndState
            ' The filter picker stores the DataPropertyName, which is the field name used for
            ' filtering.
            filtTitlesCol.title = dgVC.DataPropertyName
            filtTitlesCol.header = dgVC.HeaderText
            filtTitlesCol.state = colState
            FilterTitlesCollection_CB.Items.Add(filtTitlesCol)
            FilterTitlesCollection_CB.ValueMember = "title"
            FilterTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one per column, so it ends up with one entry per grid column.
            ReDim Preserve currentTitles(i - 1)
            currentTitles(i - 1) = newTitlesCol

        Next

        ' With no columns the array stays Nothing and nothing is saved.
        If currentTitles Is Nothing = False Then
            Try
                Dim mySerial As New mc_serializer("OutgoingInvoicesView")
                mySerial.SerializeMe(currentTitles)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & ex.ToString)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Linear search for a saved mark with the given ItemValue. Entries that throw, such as a
    ''' Nothing element, are skipped, but the array itself must not be Nothing.
    ''' </summary>
    Private Function checkMarkablePresence(ByVal whichSavedMarked() As s_MarkableItem, ByVal whichToCompare As String) As Boolean
        Dim posOnArray As Integer
        Dim itemIsPresent = False
        posOnArray = 0
        For posOnArray = 0 To whichSavedMarked.GetUpperBound(0)
            Try
                If whichSavedMarked(posOnArray).ItemValue = whichToCompare Then
                    Return True
                End If
            Catch ex As Exception

            End Try
        Next

        Return False
    End Function

    ''' <summary>
    ''' Adds a mark with its default colour: LightGreen for paid, OrangeRed for unpaid, Silver for
    ''' unpaid and expired.
    ''' </summary>
    Private Sub addToCurrentMarkableItems(ByVal whichItem As String)
        Dim newElement As New s_MarkableItem

        Select Case whichItem
            Case "Payed"
                With newElement
                    .ItemValue = "Payed"
                    .ItemName = mMessages.translateEntry("<Payed>")
                    .ChosenColor = Color.LightGreen
                End With
            Case "Unpayed"
                With newElement
                    .ItemValue = "Unpayed"
                    .ItemName = mMessages.translateEntry("<Unpayed>")
                    .ChosenColor = Color.OrangeRed
                End With
            Case "Unpayed&Expired"
                With newElement
                    .ItemValue = "Unpayed&Expired"
                    .ItemName = mMessages.translateEntry("<Unpayed&Expired>")
                    .ChosenColor = Color.Silver
                End With
            Case Else
                With newElement
                    ' An unknown key still gets a SteelBlue entry, but setMarkedItem colours no
                    ' rows for it.
                    .ItemValue = whichItem
                    .ItemName = mMessages.translateEntry("<" & whichItem & ">")
                    .ChosenColor = Color.SteelBlue
                End With
        End Select
        ' m_currentMarkedItems must already exist, or this line throws.
        m_currentMarkedItems.Add(newElement)
    End Sub

End Class
