' Shows the Employees table in a grid and lets the user edit, delete and print rows and choose
' which columns are shown, with the column layout kept between sessions. Load fills the table,
' restores saved column visibility and widths through deserializeCurrent, then calls
' createCurrentColumnTitles, which captures the grid's columns into the column combo box and saves
' them again under the key "CurrentEmployeesView". After load, each visibility change from the
' filter controls and each column resize re-runs createCurrentColumnTitles, so the stored layout
' follows the grid. m_isFirstLoad separates the load pass from these later passes.
Imports SimplyFact.f_Main
Imports SimplyFact.cGeneral
Imports SimplyFact.mc_general

Public Class f_CurrentEmployees

    Dim mMessages As LanguageFile
    Dim mLang As LanguageFile
    ''' <summary>
    ''' One entry per grid column, replaced with a new list each time createCurrentColumnTitles
    ''' runs.
    ''' </summary>
    Dim m_currentColumnHeaders As List(Of s_ColumnAndState)
    ''' <summary>
    ''' Set by the print-hidden-columns checkbox and passed to each new PrintDataGridClass.
    ''' </summary>
    Dim m_printInvisibleRows As Boolean = False
    Dim Printer As PrintDataGridClass
    ''' <summary>
    ''' Stays True until Load finishes; it limits header translation to the first pass and stops
    ''' width changes made while loading from saving the layout.
    ''' </summary>
    Dim m_isFirstLoad As Boolean = True

    Public Sub New()
        MyBase.New()

        ' The language objects are taken before InitializeComponent because LoadCaptions needs
        ' mLang right after the controls exist.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'init translation
        mLang.LoadCaptions(Me)

    End Sub
    Private Sub f_CurrentEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order matters: the data is filled first, then the saved layout is applied, and only
        ' then is the resulting layout read back and saved.
        Me.EmployeesTableAdapter.Fill(Me.SimplyfactDBDataSet.Employees)

        Call deserializeCurrent()

        Call createCurrentColumnTitles()

        m_isFirstLoad = False

    End Sub

    Private Sub Refresh_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_button.Click
        Me.EmployeesTableAdapter.Fill(Me.SimplyfactDBDataSet.Employees)
    End Sub

    Private Sub Edit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_button.Click

        Dim theEmp As cEmployee

        ' With no selected row there is no id to load, so nothing happens.
        If DataGridView1.SelectedRows.Count < 1 Then
            Exit Sub
        End If

        Try

            ' The id comes from the "theId" cell of the first selected row; if building the
            ' employee fails, the error is logged, shown, and no dialog opens.
            theEmp = New cEmployee(mc_lng(DataGridView1.SelectedRows(0).Cells("theId").Value))

        Catch ex As Exception

            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating employee object>"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating object>"))
            Exit Sub

        End Try

        ' The cursor is reset before ShowDialog so it does not stay busy while the modal dialog is
        ' open.
        Me.Cursor = Cursors.WaitCursor

        Using empForm As New f_Employee
        With empForm
            .changingEmployee = theEmp
            .WindowState = FormWindowState.Normal
            .StartPosition = FormStartPosition.CenterScreen

            Me.Cursor = Cursors.Default

            ' The grid is reloaded only when the dialog returns OK.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Refresh_Btn_Click(Me, e)
            End If
        End With
        End Using
    End Sub

    Private Sub applyFilter_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyFilter_button.Click

        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim visible As Boolean = False

        ' Only the exact item "visible" shows the column; any other selection hides it.
        If EnOrDisabled_CB.SelectedItem = "visible" Then visible = True
        setVisible(CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).title, visible)

    End Sub

    Private Sub PrintPreview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreview_button.Click

        ' A new printer is built on each click so it uses the current grid, the hidden-columns
        ' flag and the selected-rows checkbox.
        Printer = New PrintDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current employees>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.ShowPrintPreviewDialog()

    End Sub

    Private Sub Print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_button.Click

        Printer = New PrintDataGridClass(Me.DataGridView1, mMessages.translateEntry("<Current employees>"), "Admin", m_printInvisibleRows, PrintOnlySelectedRows_cb.Checked)
        Printer.Print()

    End Sub

    Private Sub Delete_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_button.Click

        ' Deletion needs exactly one selected row; a multi-row selection is ignored.
        If DataGridView1.SelectedRows.Count <> 1 Then Exit Sub

        Try
            Me.EmployeesTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows(0).Cells("theId").Value))

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try

        ' The reload runs whether or not the delete succeeded, so the grid matches the database
        ' either way.
        Me.EmployeesTableAdapter.Fill(Me.SimplyfactDBDataSet.Employees)

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Edit_button_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Deserializes the saved column filter for this grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub deserializeCurrent()

        Dim tmpSerializedObject As s_ColumnAndState()

        Try
            ' The key must match the one used when saving in createCurrentColumnTitles. If reading
            ' fails, the message is shown and tmpSerializedObject stays Nothing, so the designer
            ' layout is kept.
            Dim tmpSerializer As New mc_serializer("CurrentEmployeesView")
            tmpSerializedObject = CType(tmpSerializer.deSerializeToColAndState(), s_ColumnAndState())
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
        End Try

        Dim i As Integer

        If (tmpSerializedObject IsNot Nothing) Then

            For i = 0 To tmpSerializedObject.GetUpperBound(0)

                ' Turning off auto-size on visible columns lets the saved width below take effect
                ' instead of being recalculated.
                If tmpSerializedObject(i).state = ColumnState.visible Then
                    Me.DataGridView1.Columns(tmpSerializedObject(i).title).Visible = True
                    Me.DataGridView1.Columns(tmpSerializedObject(i).title).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Else
                    Me.DataGridView1.Columns(tmpSerializedObject(i).title).Visible = False
                End If

                ' Columns are found by their saved name, and the width is restored for hidden
                ' columns too.
                Me.DataGridView1.Columns(tmpSerializedObject(i).title).Width = tmpSerializedObject(i).width

            Next

        End If

    End Sub

    Private Sub createCurrentColumnTitles()

        Dim objectToBeSerialized() As s_ColumnAndState

        Me.ColumnTitlesCollection_CB.Items.Clear()
        Me.m_currentColumnHeaders = New List(Of s_ColumnAndState)

        Dim i As Integer = 0
        For Each col As DataGridViewColumn In Me.DataGridView1.Columns

            i = i + 1
            If m_isFirstLoad = True Then
                ' The current header text is wrapped in angle brackets to form the lookup key, so
                ' a header "Name" is looked up as "<Name>". This runs only on the first pass, so
                ' an already translated header is not wrapped and looked up again.
                DataGridView1.Columns(col.Name).HeaderText = mMessages.translateEntry("<" + col.HeaderText + ">")
            End If

            Dim theState As ColumnState
            If col.Visible = True Then
                theState = ColumnState.visible
            Else
                theState = ColumnState.hidden
            End If

            Dim tmpColumnAndState As New s_ColumnAndState
            With tmpColumnAndState
                .title = col.Name
                .header = col.HeaderText
                .state = theState
                .width = col.Width
            End With

            m_currentColumnHeaders.Add(tmpColumnAndState)

            Me.ColumnTitlesCollection_CB.Items.Add(tmpColumnAndState)
            ColumnTitlesCollection_CB.ValueMember = "returnState"
            ColumnTitlesCollection_CB.DisplayMember = "header"

            ' The array grows by one slot per column, so after three columns it holds indexes 0 to
            ' 2. With no columns it stays Nothing and nothing is saved.
            ReDim Preserve objectToBeSerialized(i - 1) 'because de redim starts from 0 instead of 1
            objectToBeSerialized(i - 1) = tmpColumnAndState

        Next

        If objectToBeSerialized IsNot Nothing Then

            Try
                Dim tmpSerializer As New mc_serializer("CurrentEmployeesView")
                tmpSerializer.SerializeMe(objectToBeSerialized)
            Catch ex As Exception
                MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
            End Try

        End If


    End Sub

    Private Sub setVisible(ByVal columnName As String, ByVal visible As Boolean)

        Dim state As ColumnState
        Select Case visible
            Case True : state = ColumnState.visible
            Case False : state = ColumnState.hidden
        End Select

        Me.DataGridView1.Columns(columnName).Visible = visible

        'when showing the column again, size will be correct
        If visible = True Then
            ' A column that is shown again gets a fixed width of 50 with auto-size off, instead of
            ' keeping the width it had while hidden.
            Me.DataGridView1.Columns(columnName).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.DataGridView1.Columns(columnName).Width = CInt("50")
        End If


        ' Rebuilding clears and refills the column combo box and saves the new layout.
        Call createCurrentColumnTitles()

    End Sub
    Private Sub ColumnTitlesCollection_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnTitlesCollection_CB.SelectedIndexChanged
        If ColumnTitlesCollection_CB.SelectedItem Is Nothing Then Exit Sub
        ' Sets the visibility combo box to the state of the chosen column, so applying the filter
        ' without changes keeps the column as it is.
        EnOrDisabled_CB.SelectedItem = CType(ColumnTitlesCollection_CB.SelectedItem, s_ColumnAndState).returnState
    End Sub

    Private Sub PrintHiddenColumns_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHiddenColumns_cb.CheckedChanged
        m_printInvisibleRows = PrintHiddenColumns_cb.Checked
    End Sub

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        ' Resizes during load are ignored; after load each width change rewrites the saved layout.
        If Not m_isFirstLoad Then Call createCurrentColumnTitles()
    End Sub
End Class
