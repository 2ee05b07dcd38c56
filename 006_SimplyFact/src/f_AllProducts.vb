' Shows every product in a grid and lets the user pick which columns appear, convert the shown
' prices into another currency, filter, print, export to a spreadsheet or CSV file, edit a product
' and delete products. On load the table adapters fill the dataset, the saved column layout is
' applied, and the layout is then read back and saved again; m_isFirstLoad blocks the currency and
' column-width handlers until that sequence has finished. Any refill of the Products table puts
' database prices back into the grid, so a currency pass has to follow if converted prices should
' be shown. The column layout is saved under "CurrentProductsView" each time visibility or width
' changes. During export m_ignoreColumnChange stops the temporary column changes from being saved.
Imports ZensaTo.simplyfactDBDataSetTableAdapters

Imports System.math
Imports System.drawing.printing
Imports System.ComponentModel
Imports System.IO


Public Class f_AllProducts
    Private mMessages As languageFile
    Private mLang As languageFile
    ''' <summary>
    ''' Name, translated header, visibility and width of every grid column, rebuilt by each call to
    ''' createCurrentColumnTitles.
    ''' </summary>
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Follows PrintHiddenColumns_cb and is handed to the print helper so hidden columns can be
    ''' printed too.
    ''' </summary>
    Private m_printInvisibleRows As Boolean = False
    Private Printer As printDataGridClass
    ''' <summary>
    ''' Currencies read from the database, bound as the data source of Currency_combo.
    ''' </summary>
    Private m_returnCurrencyCollection As List(Of cCurrency)
    ''' <summary>
    ''' Zero means no currency is chosen, and the price conversion in
    ''' Currency_combo_SelectedIndexChanged is then skipped.
    ''' </summary>
    Private m_selectedCurrencyId As Long
    ''' <summary>
    ''' True until the Load handler ends; until then currency changes and width changes are ignored.
    ''' While it is set, createCurrentColumnTitles translates the headers, so they are translated
    ''' only once.
    ''' </summary>
    Private m_isFirstLoad As Boolean = True
    ''' <summary>
    ''' Set while exporting so the columns that orderHideColumnsAndRemoveRows shows and resizes are
    ''' not saved as the user's layout.
    ''' </summary>
    Private m_ignoreColumnChange As Boolean = False
    ''' <summary>
    ''' A caller can set this before the form loads; loadAvailableCurrencies then preselects that
    ''' currency instead of the default setting.
    ''' </summary>
    Public Property selectedCurrencyId As Long
        Get
            Return m_selectedCurrencyId
        End Get
        Set(value As Long)
            m_selectedCurrencyId = value
        End Set
    End Property

    ''' <summary>
    ''' The language objects are fetched before InitializeComponent, and captions are loaded after
    ''' it because the controls have to exist first.
    ''' </summary>
    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        mLang.LoadControlCaptions(Me)
    End Sub

 

    Private Sub f_AllProducts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both tables are filled before the layout is restored, so the bound grid columns exist
        ' when deserializeCurrent looks them up by name.
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
  
        ' Restores the saved layout first; createCurrentColumnTitles then reads back the resulting
        ' state, translates the headers and saves the layout again.
        deserializeCurrent()
        createCurrentColumnTitles()
        ' If loading the currencies fails, the error is logged and the form still opens.
        Try
            loadAvailableCurrencies()
        Catch ex As Exception
            Main.err.appendError(ex, "Error while loading available currencies")
        End Try

        ' Setting SelectedValue in loadAvailableCurrencies above happened while this flag was
        ' still true, so the grid first shows prices as stored until the currency changes or
        ' Refresh is pressed.
        m_isFirstLoad = False
        'init first loaded
        UsedProductsTableAdapter = New UsedProductsTableAdapter()
    End Sub
    '*********************************
    '          view part
    '**********************************
    Private Sub deserializeCurrent()
        ' Applies the layout saved under "CurrentProductsView": each saved entry is matched to a
        ' grid column by its name and gets its visibility and width back. If reading fails, the
        ' exception is shown and the grid keeps its designer layout.
        Dim curArr() As s_ColumnAndState

        Try
            Dim ser As New mc_serializer("CurrentProductsView")
            curArr = ser.deSerializeToColAndState
        Catch exc As Exception
            MessageBox.Show("error while trying to serialize" & vbCrLf & exc.ToString)
            curArr = Nothing
        End Try


        ' Nothing is applied when no layout has been saved yet or reading failed. Every saved
        ' title has to name an existing grid column, because the lookups below are outside the
        ' Try.
        If curArr IsNot Nothing Then

            Dim i As Integer = 0
            For i = 0 To curArr.GetUpperBound(0)
                ' Auto sizing is turned off on visible columns so the restored width is kept.
                If curArr(i).state = ColumnState.visible Then
                    DataGridView1.Columns(curArr(i).title).Visible = True
                    DataGridView1.Columns(curArr(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                Else

                    DataGridView1.Columns(curArr(i).title).Visible = False
                End If
                ' Hidden columns get their width too, so it is ready when they are shown again.
                DataGridView1.Columns(curArr(i).title).Width = curArr(i).width

            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the column list and the column combo from the grid, then saves the layout. Runs on
    ''' load, after each visibility change, and after width changes once loading is done. On first
    ''' load the headers, which hold language-file keys, are wrapped in angle brackets and
    ''' translated; later calls skip this, so translated text is never translated a second time.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        Dim currentColAndStateArr() As s_ColumnAndState
        ColumnTitlesCollection_CB.Items.Clear()
        m_currentColumnHeaders = New List(Of s_ColumnAndState)

        Dim arrayHelp As Integer = 0

        For Each column As DataGridViewColumn In DataGridView1.Columns
            ' arrayHelp counts the columns so the array grows by one slot per column; with 12
            ' columns it ends at 12 and the array holds indices 0 to 11.
            arrayHelp = arrayHelp + 1

            'this is to set the column names for the select headers comboboxes
            If m_isFirstLoad Then DataGridView1.Columns(column.Name).HeaderText = mMessages.translateEntry("<" & column.HeaderText & ">")

            Dim actState As ColumnState
            If column.Visible Then actState = ColumnState.visible Else actState = ColumnState.hidden

            ' title keeps the column name, which later lookups use; header keeps the translated
            ' text shown in the combo.
            Dim m_curState As New s_ColumnAndState
            m_curState.title = column.Name
            m_curState.header = column.HeaderText
            m_curState.state = actState
            m_curState.width = column.Width

            m_currentColumnHeaders.Add(m_curState)
            ColumnTitlesCollection_CB.Items.Add(m_curState)
            ' The combo displays the header, and the item carries returnState, which the
            ' column-combo handler copies into EnOrDisabled_CB.
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"


            ' ReDim Preserve keeps the earlier entries while adding one slot; arrayHelp - 1 is the
            ' zero-based index of this column.
            ReDim Preserve currentColAndStateArr(arrayHelp - 1)
            currentColAndStateArr(arrayHelp - 1) = m_curState

        Next
        ' The array is still Nothing only when the grid has no columns, and then nothing is saved.
        If currentColAndStateArr IsNot Nothing Then
            Try
                Dim ser As New mc_serializer("CurrentProductsView")
                ser.SerializeMe(currentColAndStateArr)

            Catch exc As Exception
                MessageBox.Show("error while trying to serialize" & vbCrLf & exc.ToString)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Shows or hides one column by its name. A column being shown has auto sizing turned off and a
    ''' width of 50, and the layout is then saved again through createCurrentColumnTitles.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim setState As ColumnState
        Select Case visible
            Case False
                setState = ColumnState.hidden
            Case True
                setState = ColumnState.visible
        End Select
        DataGridView1.Columns(columnName).Visible = visible
        If visible Then
            DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ' Visual Basic converts the string "50" to the integer 50 for the Width property.
            DataGridView1.Columns(columnName).Width = "50"
        End If
        createCurrentColumnTitles()
    End Sub
    ''' <summary>
    ''' Builds cCurrency objects from the Currencies table and binds them to Currency_combo, with id
    ''' as the value. It preselects selectedCurrencyId when that is not zero, and otherwise the
    ''' defaultCurrency setting.
    ''' </summary>
    Private Sub loadAvailableCurrencies()
        m_returnCurrencyCollection = New List(Of cCurrency)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Dim dbCurrencies As New DataTable
        ' GetData returns a separate table read from the database; it is not the dataset table
        ' filled on the line above.
        dbCurrencies = Me.CurrenciesTableAdapter.GetData
        For Each row As DataRow In dbCurrencies.Rows
            m_returnCurrencyCollection.Add(New cCurrency(row("id"), row("name"), row("symbol"), row("value")))
        Next row
        Currency_combo.DataSource = m_returnCurrencyCollection
        Currency_combo.DisplayMember = "displayName"
        Currency_combo.ValueMember = "id"
        ' A Long used as a condition is true for any non-zero value, so zero falls back to the
        ' default currency.
        If selectedCurrencyId Then
            Currency_combo.SelectedValue = selectedCurrencyId
        Else
            Currency_combo.SelectedValue = My.Settings.defaultCurrency
        End If
    End Sub

    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        ' Copies the chosen column's current state into EnOrDisabled_CB, so the user sees it
        ' before applying a change.
        EnOrDisabled_CB.SelectedItem = DirectCast(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState

    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(sender As Object, e As EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' Double-clicking a cell runs the edit button on the selected row; any exception from
            ' that path is swallowed here.
            Edit_button_Click(Me, e)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' After loading, a width the user drags is saved; during export the flag keeps the
        ' temporary auto-sized widths out of the saved layout.
        If Not m_isFirstLoad And Not m_ignoreColumnChange Then
            createCurrentColumnTitles()
        End If

    End Sub

    ''' <summary>
    ''' Converts the shown prices into the chosen currency. For each row, both prices are read again
    ''' from the database by id, divided by the currency's value and rounded to two decimals.
    ''' Because the base price is read each time rather than taken from the cell, switching currency
    ''' several times does not compound. For example, an out price of 120 with a currency value of
    ''' 1.2 shows 100.00.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Currency_combo.SelectedIndexChanged
        If m_isFirstLoad Then Exit Sub
        Try
            ' SelectedValue is accepted either as a whole cCurrency or as a plain id. If reading
            ' it fails, the error is logged and the previous id stays.
            If TypeOf Currency_combo.SelectedValue Is cCurrency Then
                m_selectedCurrencyId = Currency_combo.SelectedValue.id
            Else
                m_selectedCurrencyId = Currency_combo.SelectedValue
            End If
        Catch ex As Exception
            Main.err.appendError(ex, "Error while setting selected currency id, possibly not set / selected")
        End Try

        ' With no currency chosen (zero), the prices stay as loaded.
        If m_selectedCurrencyId Then
            Dim multiplyer As Double = 1
            Try
                multiplyer = CurrenciesTableAdapter.SelectValueByIdQuery(m_selectedCurrencyId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                MessageBox.Show(mMessages.translateEntry("<Error while fetching currency value, values not corrected>"))
                Exit Sub
            End Try
            ' A stored value of zero would divide by zero, so it is treated as 1 and the prices
            ' show unchanged.
            If multiplyer = 0 Then multiplyer = 1

            ' Each row's cells are changed in place; nothing is written back to the database.
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim curPrice As Double = 0
                Try
                    curPrice = ProductsTableAdapter.SelectPriceInByIdQuery(row.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    curPrice = 0
                End Try

                row.Cells("netinprice").Value = Math.Round(((curPrice / multiplyer)), 2)

                ' curPriceOut starts at 0, so if the lookup fails the cell shows 0.00.
                Dim curPriceOut As Double = 0
                Try
                    curPriceOut = ProductsTableAdapter.SelectPriceOutByIdQuery(row.Cells("id").Value)
                Catch ex As Exception
                    Main.err.appendError(ex, "Row current db value = 0")
                    curPrice = 0
                End Try
                row.Cells("netoutprice").Value = Math.Round(((curPriceOut / multiplyer)), 2)

            Next
        End If

    End Sub

    '*********************************
    '          print options part
    '**********************************
    Private Sub PrintPreview_button_Click(sender As Object, e As EventArgs) Handles PrintPreview_button.Click
        ' A new print helper is built on each click, so it uses the column visibility, the
        ' hidden-columns flag and the selected-rows option as they are at that moment.
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current products>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(sender As Object, e As EventArgs) Handles Print_button.Click
        ' Same set-up as the preview, but it prints at once.
        Printer = New printDataGridClass(DataGridView1, mMessages.translateEntry("<Current products>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    '*********************************
    '          filter options part
    '**********************************
    Private Sub applyFilter_button_Click(sender As Object, e As EventArgs) Handles applyFilter_button.Click
        ' Applies the choice in EnOrDisabled_CB to the column picked in ColumnTitlesCollection_CB;
        ' only the item "visible" shows the column, and anything else hides it.
        Dim newVisible As Boolean = False
        If EnOrDisabled_CB.SelectedItem = "visible" Then newVisible = True

        ' The grid lookup uses the column name, not the translated header.
        setVisible(DirectCast(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, newVisible)

    End Sub


    '*********************************
    '          functions part
    '**********************************
    Private Sub Edit_button_Click(sender As Object, e As EventArgs) Handles Edit_button.Click
        ' Builds a product from the first selected row and opens either the plain or the extended
        ' product dialog, depending on the IC_useIcecat setting; an OK result reloads the grid.
        If DataGridView1.SelectedRows.Count < 1 OrElse DataGridView1.SelectedRows Is Nothing Then Exit Sub
        ' Keeps the active currency, then switches to the default so the price cells hold
        ' default-currency values when they are read below; the kept currency is set back at the
        ' end.
        Dim tPd As Long = selectedCurrencyId
        If My.Settings.defaultCurrency Then Currency_combo.SelectedValue = My.Settings.defaultCurrency

        If Not My.Settings.IC_useIcecat Then
            Dim curProduct As cProduct
            Try
                ' Prices are read from the shown cells. A null or non-numeric cell makes a
                ' conversion throw, and the edit then stops with a message.
                curProduct = New cProduct(DataGridView1.SelectedRows(0).Cells("id").Value, _
                                        CStr(DataGridView1.SelectedRows(0).Cells("code").Value), _
                                        CStr(DataGridView1.SelectedRows(0).Cells("eancode").Value), _
                                        CStr(DataGridView1.SelectedRows(0).Cells("thename").Value), _
                                        CStr(DataGridView1.SelectedRows(0).Cells("description").Value), _
                                        CDbl(DataGridView1.SelectedRows(0).Cells("netinprice").Value), _
                                        CDbl(DataGridView1.SelectedRows(0).Cells("intaxrate").Value), _
                                        CDbl(DataGridView1.SelectedRows(0).Cells("netoutprice").Value), _
                                        CDbl(DataGridView1.SelectedRows(0).Cells("outtaxrate").Value), _
                                        CDec(DataGridView1.SelectedRows(0).Cells("war_years").Value), _
                                        CDec(DataGridView1.SelectedRows(0).Cells("war_months").Value), _
                                        CDec(DataGridView1.SelectedRows(0).Cells("war_days").Value), _
                                        CBool(DataGridView1.SelectedRows(0).Cells("nostockcount").Value))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while creating product object>"))
                MessageBox.Show(mMessages.translateEntry("<Error while creating object>"))
                Exit Sub
            End Try
            ' The wait cursor covers only building the dialog; it is reset before the modal dialog
            ' opens.
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            Dim thisProduct As New f_Product
            Try
                With thisProduct
                    .changingProduct = curProduct
                End With
            Catch ex As Exception

            End Try
            thisProduct.WindowState = FormWindowState.Normal
            thisProduct.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Cursor = Windows.Forms.Cursors.Default
            ' Only OK triggers the refresh, which reloads the products and reapplies the currency.
            If thisProduct.ShowDialog = Windows.Forms.DialogResult.OK Then
                Refresh_button_Click(Me, e)
            End If
        ElseIf My.Settings.IC_useIcecat Then

            Dim curEProduct As cExtendedProduct
            Try
                ' Same cell-by-cell mapping as the plain branch, built into the extended product
                ' type.
                curEProduct = New cExtendedProduct(DataGridView1.SelectedRows(0).Cells("id").Value, _
                                       CStr(DataGridView1.SelectedRows(0).Cells("code").Value), _
                                       CStr(DataGridView1.SelectedRows(0).Cells("eancode").Value), _
                                       CStr(DataGridView1.SelectedRows(0).Cells("thename").Value), _
                                       CStr(DataGridView1.SelectedRows(0).Cells("description").Value), _
                                       CDbl(DataGridView1.SelectedRows(0).Cells("netinprice").Value), _
                                       CDbl(DataGridView1.SelectedRows(0).Cells("intaxrate").Value), _
                                       CDbl(DataGridView1.SelectedRows(0).Cells("netoutprice").Value), _
                                       CDbl(DataGridView1.SelectedRows(0).Cells("outtaxrate").Value), _
                                       CDec(DataGridView1.SelectedRows(0).Cells("war_years").Value), _
                                       CDec(DataGridView1.SelectedRows(0).Cells("war_months").Value), _
                                       CDec(DataGridView1.SelectedRows(0).Cells("war_days").Value), _
                                       CBool(DataGridView1.SelectedRows(0).Cells("nostockcount").Value))
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while creating product object>"))
                MessageBox.Show(mMessages.translateEntry("<Error while creating object>"))
                Exit Sub
            End Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            Dim thisEProduct As New f_ExtendedProduct
            Try
                With thisEProduct
                    .changingExtendedProduct = curEProduct
                End With
            Catch ex As Exception

            End Try

            thisEProduct.WindowState = FormWindowState.Normal
            thisEProduct.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Cursor = Windows.Forms.Cursors.Default
            ' As in the plain branch, only OK reloads and reconverts the grid.
            If thisEProduct.ShowDialog = Windows.Forms.DialogResult.OK Then
                Refresh_button_Click(Me, e)
            End If
        End If
        ' Zero means no currency was active before editing, so nothing is set back. Setting it
        ' back runs the currency handler again, which converts the prices once more.
        If Not tPd = 0 Then
            Try
                Currency_combo.SelectedValue = tPd
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Deletes each selected product unless it is still used somewhere. A used product is skipped
    ''' with a message, a failed usage check stops the remaining rows, and a failed delete is
    ''' reported before the loop moves on.
    ''' </summary>
    Private Sub Delete_button_Click(sender As Object, e As EventArgs) Handles Delete_button.Click

        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub

        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            Try
                If UsedProductsTableAdapter.CountUsed(row.Cells("id").Value) > 0 Then
                    MessageBox.Show(mMessages.translateEntry("<Product>") & " " & row.Cells("thename").Value & " " & mMessages.translateEntry("<is still in use somewhere and cannot be deleted>"))
                    Continue For
                End If
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during checking used products>"))
                MessageBox.Show(mMessages.translateEntry("<Error during checking used products>") & " : " & ex.Message)
                Exit Sub
            End Try
            Try
                ProductsTableAdapter.DeleteByIdQuery(row.Cells("id").Value)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
                MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            End Try
        Next
        ' Refilled once after the loop, with no currency pass, so prices show as stored until the
        ' currency changes or Refresh is pressed.
        ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)

    End Sub
    ''' <summary>
    ''' Reloads the products and then runs the currency conversion, because a Fill puts the database
    ''' prices back into the grid.
    ''' </summary>
    Private Sub Refresh_button_Click(sender As Object, e As EventArgs) Handles Refresh_button.Click
        ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
        Currency_combo_SelectedIndexChanged(Currency_combo, e)
    End Sub
    '*********************************
    '          filter part
    '**********************************
    Private Sub FilterOnDescription_cb_CheckedChanged(sender As Object, e As EventArgs) Handles FilterOnDescription_cb.CheckedChanged
        ' Unchecking disables the text box and reloads the full list through checkFilter; checking
        ' only enables typing, and filtering waits for text or the button.
        Select Case FilterOnDescription_cb.Checked
            Case False
                filter_in.Enabled = False

                checkFilter()
                Exit Sub
            Case True
                filter_in.Enabled = True
        End Select
    End Sub
    Private Sub filter_in_TextChanged(sender As Object, e As EventArgs) Handles filter_in.TextChanged
        ' The Search_FilterDirect setting turns on filtering with each keystroke; without it,
        ' filtering waits for Enter or the filter button.
        If Not My.Settings.Search_FilterDirect Then
            Exit Sub
        End If


        If Not FilterOnDescription_cb.Checked Then
            Exit Sub
        End If
        Try
            filterThisTableOn(filter_in.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filtering>") & vbCrLf & ex.ToString)
            Exit Sub
        End Try
    End Sub
    Private Sub filter_in_enterPressed(sender As Object, e As KeyEventArgs) Handles filter_in.KeyDown
        ' Enter takes the same path as the filter button.
        If e.KeyCode = Keys.Enter Then Filter_btn_Click(sender, New EventArgs)

    End Sub
    ''' <summary>
    ''' First restores the base rows, either the description filter result or the full list, and
    ''' then hides grid rows. Only "=" hides anything: each row whose netoutprice differs from
    ''' value1 is hidden, so value1 20 leaves only rows showing 20.
    ''' </summary>
    Private Sub filterOnValue(ByVal value1 As Double, ByVal value2 As Double, ByVal opString As String)
        If FilterOnDescription_cb.Checked Then
            Try
                filterThisTableOn(filter_in.Text)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering>"))
                MessageBox.Show(mMessages.translateEntry("<Error while filtering>") & vbCrLf & ex.ToString)
            End Try
        Else
            Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
        End If
        Select Case opString
            Case "="
                For Each row As DataGridViewRow In DataGridView1.Rows
                    If Not row.Cells("netoutprice").Value = value1 Then row.Visible = False


                Next row
            Case ">"
            Case "<"
            Case "><"
        End Select
    End Sub
    ''' <summary>
    ''' An empty word leaves the grid as it is. Otherwise each * becomes the SQL LIKE wildcard %, so
    ''' "lamp*" becomes "lamp%", and the table is refilled with the matching rows. The currency pass
    ''' runs afterwards because the refill brings back database prices.
    ''' </summary>
    Private Sub filterThisTableOn(ByVal filterWord As String)
        If filterWord = "" Then
        Else
            ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
            filterWord = filterWord.Replace("*", "%")
            ProductsTableAdapter.FillByAllLikeValue(Me.SimplyfactDBDataSet.Products, filterWord)
            Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Same steps as filterThisTableOn, but it matches on the serial query.
    ''' </summary>
    Private Sub filterThisTableOnSerial(ByVal filterSerial As String)
        If filterSerial = "" Then
        Else
            ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
            filterSerial = filterSerial.Replace("*", "%")
            ProductsTableAdapter.FillByLikeSerial(Me.SimplyfactDBDataSet.Products, filterSerial)
            Currency_combo_SelectedIndexChanged(Currency_combo, EventArgs.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Reloads every product when description filtering is off; no currency pass follows.
    ''' </summary>
    Private Sub checkFilter()
        If Not FilterOnDescription_cb.Checked Then
            Me.ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Products)
        End If
    End Sub
    Private Sub Filter_btn_Click(sender As Object, e As EventArgs) Handles Filter_btn.Click
        ' The button does nothing unless description filtering is switched on.
        If Not FilterOnDescription_cb.Checked Then Exit Sub
        Try
            filterThisTableOn(filter_in.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filtering>") & vbCrLf & ex.ToString)
            Exit Sub
        End Try
    End Sub
    '*********************************
    '          export part
    '**********************************
    Private Sub export_xls_btn_Click(sender As Object, e As EventArgs) Handles export_xls_btn.Click
        ' Nothing to export when the grid is empty, or when only selected rows are wanted and none
        ' are selected.
        If DataGridView1.RowCount <= 0 Then Exit Sub
        If ExportOnlySelectedRows_cb.Checked Then If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        ' Offers CSV instead when more than 2500 rows are selected for a selection export, or when
        ' the grid holds more than 2500 rows at all, whatever the selection; Yes hands over to the
        ' CSV export.
        If (ExportOnlySelectedRows_cb.Checked AndAlso DataGridView1.SelectedRows.Count > 2500) OrElse DataGridView1.RowCount > 2500 Then
            If MessageBox.Show(mMessages.translateEntry("<Attention, more than 2500 products selected to export to excel... This could create a huge file..do you wish to export to csv instead ?>"), mMessages.translateEntry("<Attention>"), MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                export_csv_btn_Click(Me, e)
                Exit Sub
            End If
        End If
        ' The button is disabled and layout saving is paused while columns are rearranged; the
        ' Finally block undoes both and reapplies the saved layout, even if the dialog is
        ' cancelled or saving fails.
        export_xls_btn.Enabled = False
        m_ignoreColumnChange = True
        Try
        orderHideColumnsAndRemoveRows(DataGridView1)
        Dim fileHandler As String = ""
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            fileHandler = SaveFileDialog1.FileName

            Dim eg As New cExcelGenerator()

            ' With hidden columns included, orderHideColumnsAndRemoveRows has already made every
            ' column visible before generateAll builds the workbook.
            If ExportIncludeHiddenColumns_cb.Checked Then
                Dim newWb As CarlosAg.ExcelXmlWriter.Workbook
                newWb = eg.generateAll(DataGridView1, ExportOnlySelectedRows_cb.Checked)
                newWb.Save(fileHandler)
            Else
                Dim newWb As CarlosAg.ExcelXmlWriter.Workbook
                newWb = eg.generate(DataGridView1, ExportOnlySelectedRows_cb.Checked)
                newWb.Save(fileHandler)
            End If


            ' Opens the saved file with the program the system associates with its type.
            System.Diagnostics.Process.Start(fileHandler)
        End If
        Finally
            export_xls_btn.Enabled = True
            deserializeCurrent()
            m_ignoreColumnChange = False
        End Try

    End Sub
    ''' <summary>
    ''' Gets the grid ready for export by setting DisplayIndex in collection order. When hidden
    ''' columns are included, each hidden column is shown with DisplayedCells auto sizing and all
    ''' columns are numbered 0, 1, 2 and so on. Otherwise only visible columns are renumbered:
    ''' visible columns at positions 0, 2 and 3 get display indices 0, 1 and 2. No rows are removed
    ''' here. Visibility and widths are reset later by deserializeCurrent.
    ''' </summary>
    Private Sub orderHideColumnsAndRemoveRows(ByRef whichDgv As DataGridView)
        Dim arrayHelp As Integer = 0
        If ExportIncludeHiddenColumns_cb.Checked Then
            For Each column As DataGridViewColumn In whichDgv.Columns
                If Not column.Visible Then
                    column.Visible = True
                    column.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If
                column.DisplayIndex = arrayHelp

                arrayHelp = arrayHelp + 1
            Next
        Else
            For Each column As DataGridViewColumn In whichDgv.Columns
                
                If column.Visible Then
                    column.DisplayIndex = arrayHelp
                    arrayHelp = arrayHelp + 1
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same preparation as the spreadsheet export, without the size prompt; the generator writes
    ''' straight to the chosen path and returns True on success.
    ''' </summary>
    Private Sub export_csv_btn_Click(sender As Object, e As EventArgs) Handles export_csv_btn.Click
        If DataGridView1.RowCount <= 0 Then Exit Sub
        If ExportOnlySelectedRows_cb.Checked Then If DataGridView1.SelectedRows.Count <= 0 Then Exit Sub
        export_csv_btn.Enabled = False
        m_ignoreColumnChange = True
        orderHideColumnsAndRemoveRows(DataGridView1)
        Dim fileHandler As String = ""
        If SaveFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            fileHandler = SaveFileDialog2.FileName
            Dim eg As New cCsvGenerator

            If ExportIncludeHiddenColumns_cb.Checked Then
                If eg.generateAll(DataGridView1, fileHandler, ExportOnlySelectedRows_cb.Checked) Then
                    System.Diagnostics.Process.Start(fileHandler)
                Else
                    MessageBox.Show("Error while generating csv")
                End If
            Else
                If eg.generate(DataGridView1, fileHandler, ExportOnlySelectedRows_cb.Checked) Then
                    System.Diagnostics.Process.Start(fileHandler)
                Else
                    MessageBox.Show("Error while generating csv")
                End If
            End If
        End If
        ' Runs whether or not a file was written, including after a cancelled dialog.
        export_csv_btn.Enabled = True
        deserializeCurrent()
        m_ignoreColumnChange = False
    End Sub
    '*********************************
    '          serial filter part
    '**********************************
    Private Sub btn_filter_serial_Click(sender As Object, e As EventArgs) Handles btn_filter_serial.Click
        ' Serial filtering also requires the description filter box to be checked, and it reads
        ' the same text box.
        If Not FilterOnDescription_cb.Checked Then
            Exit Sub
        End If

        Try
            filterThisTableOnSerial(filter_in.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while filtering on serial>"))
            MessageBox.Show(mMessages.translateEntry("<Error while filtering on serial>") & vbCrLf & ex.ToString)
            Exit Sub
        End Try
    End Sub

    '*********************************
    '          show hide part
    '**********************************
    Private Sub FlowLayoutPanel1_sizeChanged(sender As Object, e As EventArgs) Handles FlowLayoutPanel1.Resize


        ' Each panel is kept 8 pixels narrower than the flow panel, so a 400-wide flow panel gives
        ' 392-wide panels; the grid panel height is worked out again afterwards.
        Panel1.Width = FlowLayoutPanel1.Width - 8
        Panel2.Width = FlowLayoutPanel1.Width - 8
        Panel3.Width = FlowLayoutPanel1.Width - 8
        Panel4.Width = FlowLayoutPanel1.Width - 8

        panel_print.Width = FlowLayoutPanel1.Width - 8
        panel_view.Width = FlowLayoutPanel1.Width - 8
        panel_filter.Width = FlowLayoutPanel1.Width - 8
        panel_export.Width = FlowLayoutPanel1.Width - 8
        panel_dg.Width = FlowLayoutPanel1.Width - 8
        resizeDg()
    End Sub
    ''' <summary>
    ''' Sets the grid panel height to the space between the bottom of the last option panel plus 6
    ''' and the flow panel height minus 12. For example, a flow height of 600 and an export panel at
    ''' Y 300 that is 100 high give a start of 406 and a height of 588 - 406 = 182. Panel4 is used
    ''' instead when the export panel is hidden.
    ''' </summary>
    Private Sub resizeDg()
        Dim newHeight As Integer = FlowLayoutPanel1.Height - 6 - 6
        Dim newStartPoint As Integer = panel_dg.Location.Y
        If panel_export.Visible Then
            newStartPoint = panel_export.Location.Y + panel_export.Height + 6
        Else
            newStartPoint = Panel4.Location.Y + Panel4.Height + 6
        End If

        panel_dg.Height = newHeight - newStartPoint
    End Sub

    ''' <summary>
    ''' Lowers the grid panel height by value; a negative value makes it taller.
    ''' </summary>
    Private Sub shrinkDg(ByVal value As Integer)
        panel_dg.Visible = False
        panel_dg.Height -= value
        panel_dg.Visible = True
    End Sub

    ''' <summary>
    ''' Before a panel opens, the grid loses that panel's height plus a 6-pixel gap, and after it
    ''' closes, the grid gets the same amount back; the arrow image shows whether the panel is open.
    ''' </summary>
    Private Sub btn_updown_print_Click(sender As Object, e As EventArgs) Handles btn_updown_print.Click
        If Not panel_print.Visible = True Then
            shrinkDg(panel_print.Height + 6)
        End If
        panel_print.Visible = Not panel_print.Visible

        If panel_print.Visible = True Then
            btn_updown_print.BackgroundImage = My.Resources.navigate_up
        Else
            btn_updown_print.BackgroundImage = My.Resources.navigate_down
            shrinkDg(-(panel_print.Height + 6))
        End If
    End Sub

    ''' <summary>
    ''' Same balancing as the print panel toggle, applied to the view panel.
    ''' </summary>
    Private Sub btn_updown_view_Click(sender As Object, e As EventArgs) Handles btn_updown_view.Click
        If Not panel_view.Visible = True Then
            shrinkDg(panel_view.Height + 6)
        End If
        panel_view.Visible = Not panel_view.Visible

        If panel_view.Visible = True Then
            btn_updown_view.BackgroundImage = My.Resources.navigate_up
        Else
            btn_updown_view.BackgroundImage = My.Resources.navigate_down
            shrinkDg(-(panel_view.Height + 6))
        End If
    End Sub

    ''' <summary>
    ''' Same balancing as the print panel toggle, applied to the filter panel.
    ''' </summary>
    Private Sub btn_updown_filter_Click(sender As Object, e As EventArgs) Handles btn_updown_filter.Click
        If Not panel_filter.Visible = True Then
            shrinkDg(panel_filter.Height + 6)
        End If
        panel_filter.Visible = Not panel_filter.Visible

        If panel_filter.Visible = True Then
            btn_updown_filter.BackgroundImage = My.Resources.navigate_up
        Else
            btn_updown_filter.BackgroundImage = My.Resources.navigate_down
            shrinkDg(-(panel_filter.Height + 6))
        End If
    End Sub

    ''' <summary>
    ''' Same balancing as the print panel toggle, applied to the export panel, which resizeDg also
    ''' uses as its reference when visible.
    ''' </summary>
    Private Sub btn_updown_export_Click(sender As Object, e As EventArgs) Handles btn_updown_export.Click
        If Not panel_export.Visible = True Then
            shrinkDg(panel_export.Height + 6)
        End If
        panel_export.Visible = Not panel_export.Visible

        If panel_export.Visible = True Then
            btn_updown_export.BackgroundImage = My.Resources.navigate_up
        Else
            btn_updown_export.BackgroundImage = My.Resources.navigate_down
            shrinkDg(-(panel_export.Height + 6))
        End If
    End Sub

End Class
