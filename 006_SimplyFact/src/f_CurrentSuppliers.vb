''' <summary>
''' Shows the suppliers table in a grid where the user can edit, delete, refresh and print rows, and
''' can show or hide columns. The grid's column layout (visibility and width) is saved and restored
''' through an mc_serializer keyed "CurrentSuppliersView". Load fills the data, applies the saved
''' layout in deserializeCurrent, then createCurrentColumnTitles rebuilds the column combo box and
''' writes the layout back. After the first load, each visibility toggle and each column width
''' change rebuilds and re-saves the layout. Edit builds a cSupplier from the selected row and its
''' database contacts and hands it to an f_Supplier dialog.
''' </summary>
Public Class f_CurrentSuppliers

    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Set by PrintHiddenColumns_cb and passed to each new printer; starts False so hidden columns
    ''' are not printed by default.
    ''' </summary>
    Private m_printInvisibleRows As Boolean
    Private Printer As printDataGridClass
    ''' <summary>
    ''' True until Load finishes. While it is True, createCurrentColumnTitles translates the headers
    ''' and ColumnWidthChanged is ignored, so restoring widths in deserializeCurrent does not
    ''' trigger a save partway through the restore.
    ''' </summary>
    Private m_isFirstLoad As Boolean

    Public Sub New()
        m_printInvisibleRows = False
        m_isFirstLoad = True
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' The language files are fetched before InitializeComponent, but captions can only be
        ' loaded afterwards, once the controls exist.
        Call InitializeComponent()
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_CurrentSuppliers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SupplierContactsTableAdapter.Fill(Me.SimplyfactDBDataSet.SupplierContacts)
        Me.SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)
        ' The saved layout is applied before the titles are built, so the combo box and the layout
        ' saved next reflect the restored state.
        Call deserializeCurrent()
        Call createCurrentColumnTitles()
        m_isFirstLoad = False
    End Sub

#Region "Togglebuttons/Menu"

    Private Sub Refresh_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        ' Only the suppliers table is refilled; Edit reads contacts straight from the database, so
        ' it does not depend on the contacts in the dataset.
        Me.SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)
    End Sub

    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click
        ' Only the first selected row is used, even when several rows are selected.
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub


        Dim mCountry As cCountry
        Dim mBank As cBank
        Dim dtBuffer As New DataTable
        Dim contactList As New List(Of cContact)
        Dim buffer As DataRow

        ' A DBNull cell turns into an empty string here, so a supplier without a country gets a
        ' default cCountry; otherwise only the country value is passed, with an empty second
        ' argument.
        If DataGridView1.SelectedRows(0).Cells.Item("adress_country").Value.ToString.Length <= 0 Then
            mCountry = New cCountry()
        Else
            mCountry = New cCountry(CStr(DataGridView1.SelectedRows(0).Cells.Item("adress_country").Value), "")
        End If
        If DataGridView1.SelectedRows(0).Cells.Item("bankbank").Value.ToString.Length <= 0 Then
            mBank = New cBank()
        Else
            mBank = New cBank(CLng(DataGridView1.SelectedRows(0).Cells.Item("bankbank").Value), "", "")
        End If

        ' Contacts are queried by supplier id, and each row becomes a cContact whose type carries
        ' only its id and an empty name.
        dtBuffer = Me.SupplierContactsTableAdapter.GetDataBySupplierId(CLng(DataGridView1.SelectedRows(0).Cells.Item("id").Value))
        For Each buffer In dtBuffer.Rows
            contactList.Add(New cContact(CLng(buffer.Item("id")), CStr(buffer.Item("name")), New cContactType(CLng(buffer.Item("contacttype")), "")))
        Next


        Dim sup As cSupplier
        ' Only the supplier construction is inside the Try. On failure the error is logged to the
        ' main form's error list, a message is shown and no dialog opens.
        Try
            sup = New cSupplier( _
                    mc_general.mc_lng(DataGridView1.SelectedRows(0).Cells.Item("id").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("thename").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("code").Value), _
                    mc_general.mc_bool(DataGridView1.SelectedRows(0).Cells.Item("dutable").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("contact").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("vat").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("adress_street").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("adress_zip").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("adress_city").Value), _
                    mCountry, _
                    mc_general.mc_date(DataGridView1.SelectedRows(0).Cells.Item("suppliersince").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("remarks").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("bankaccount").Value), _
                    mc_general.mc_str(DataGridView1.SelectedRows(0).Cells.Item("bankiban").Value), _
                    mBank, _
                    contactList)
        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while creating supplier object>"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating object>"))
            Exit Sub
        End Try

        Me.Cursor = Cursors.WaitCursor
        Dim SupplierForm As New f_Supplier

        With SupplierForm
            .changingSupplier = sup
        End With
        SupplierForm.WindowState = FormWindowState.Normal
        SupplierForm.StartPosition = FormStartPosition.CenterScreen
        Me.Cursor = Cursors.Default
        ' A result of OK refills the grid. The form is disposed either way because a form shown
        ' with ShowDialog is not disposed when it closes.
        If SupplierForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call Refresh_Btn_Click(Me, e)
        End If
        SupplierForm.Dispose()
    End Sub
#End Region


    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click
        Dim makeVisible As Boolean
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        makeVisible = False
        ' Only the exact item "visible" shows the column; any other selection hides it.
        If EnOrDisabled_CB.SelectedItem = "visible" Then makeVisible = True
        Call setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, makeVisible)
    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click
        ' A new printer is built for each request from the current grid and checkbox flags, under
        ' a translated title and the fixed string "Admin".
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current Suppliers>"), "Admin", Me.m_printInvisibleRows, Me.PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()
    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click
        Printer = New printDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current Suppliers>"), "Admin", Me.m_printInvisibleRows, Me.PrintOnlySelectedRows_cb.Checked)
        Printer.Print()
    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click
        ' Deletion needs exactly one selected row; zero or several selected rows do nothing.
        If Me.DataGridView1.SelectedRows.Count <> 1 Then Exit Sub
        Try
            SuppliersTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows(0).Cells.Item("id").Value))

        Catch ex As Exception
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
        ' The refill runs even after a failed delete, so the grid always matches the database.
        SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Call Edit_button_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Reads the saved column array and applies it to the grid by column name. If reading throws, a
    ''' message is shown, the array stays Nothing and the grid keeps its designer layout.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim lColumnsVisibility() As s_ColumnAndState
        Dim mSer As mc_serializer
        Dim currentState As ColumnState
        Try
            mSer = New mc_serializer("CurrentSuppliersView")
            lColumnsVisibility = CType(mSer.deSerializeToColAndState(), s_ColumnAndState())
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
        End Try
        If Not lColumnsVisibility Is Nothing Then
            For i As Integer = 0 To lColumnsVisibility.GetUpperBound(0)
                currentState = lColumnsVisibility(i).state
                If currentState = ColumnState.visible Then
                    Me.DataGridView1.Columns.Item(lColumnsVisibility(i).title).Visible = True
                    ' Auto-sizing is turned off on visible columns so the stored width set below
                    ' is kept rather than recalculated.
                    Me.DataGridView1.Columns.Item(lColumnsVisibility(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Else
                    Me.DataGridView1.Columns.Item(lColumnsVisibility(i).title).Visible = False
                End If
                Me.DataGridView1.Columns.Item(lColumnsVisibility(i).title).Width = lColumnsVisibility(i).width
            Next
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the combo box and m_currentColumnHeaders from the grid's columns, taking a snapshot
    ''' of each column's name, header, state and width, and then saves that snapshot.
    ''' </summary>
    Private Sub createCurrentColumnTitles()
        Dim lColAndstate() As s_ColumnAndState
        Me.ColumnTitlesCollection_CB.Items.Clear()
        Me.m_currentColumnHeaders = New List(Of s_ColumnAndState)
        Dim currentColumn As Integer = 0
        Dim buffer As s_ColumnAndState
        Dim bufstate As ColumnState
        For Each col As DataGridViewColumn In Me.DataGridView1.Columns
            currentColumn = currentColumn + 1
            If m_isFirstLoad = True Then
                ' Each header is translated by looking up its text wrapped in angle brackets, for
                ' example "code" becomes "<code>". This happens only on the first load, so already
                ' translated text is never looked up again.
                Me.DataGridView1.Columns.Item(col.Name).HeaderText = mMessages.translateEntry("<" & col.HeaderText & ">")
            End If
            If col.Visible Then bufstate = ColumnState.visible Else bufstate = ColumnState.hidden
            buffer = New s_ColumnAndState()
            buffer.title = col.Name
            buffer.header = col.HeaderText
            buffer.state = CType(bufstate, ColumnState)
            buffer.width = col.Width
            Me.m_currentColumnHeaders.Add(buffer)
            Me.ColumnTitlesCollection_CB.Items.Add(buffer)
            Me.ColumnTitlesCollection_CB.ValueMember = "returnState"
            Me.ColumnTitlesCollection_CB.DisplayMember = "header"
            ' The array grows by one slot for each column, so with three columns it ends up
            ' holding indexes 0 to 2. An empty grid leaves it Nothing and skips the save.
            ReDim Preserve lColAndstate(currentColumn - 1)
            lColAndstate(currentColumn - 1) = buffer
        Next
        ' Saves under the same key that deserializeCurrent reads, so the next load restores this
        ' state.
        If Not lColAndstate Is Nothing Then
            Try
                Dim mSer As New mc_serializer("CurrentSuppliersView")
                mSer.SerializeMe(lColAndstate)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" + vbNewLine + ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides a named column, then rebuilds the titles so the new state is saved right
    ''' away.
    ''' </summary>
    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)
        Dim bufstate As ColumnState
        Select Case visible
            Case False
                bufstate = ColumnState.hidden
            Case True
                bufstate = ColumnState.visible
        End Select
        Me.DataGridView1.Columns.Item(columnName).Visible = visible
        If visible = True Then
            Me.DataGridView1.Columns.Item(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ' A newly shown column gets a fixed width of 50 with auto-sizing off. Any prior width
            ' is lost, and the resize can also fire ColumnWidthChanged, which saves again.
            Me.DataGridView1.Columns.Item(columnName).Width = "50"
        End If
        createCurrentColumnTitles()
    End Sub

    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        ' Makes the state combo box follow the chosen column, so applying the filter without
        ' changing it leaves that column's state as it is.
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        Me.m_printInvisibleRows = Me.PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' After the first load, a column resize by the user rebuilds the titles and saves the new
        ' width.
        If m_isFirstLoad = False Then Call createCurrentColumnTitles()
    End Sub
End Class
