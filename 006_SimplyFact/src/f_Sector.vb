' Maintains a list of sector names through a form: a table adapter fills the typed dataset's
' Sectors table that backs the grid, new names are inserted from a text box, grid edits are
' written back with Update, and rows are deleted by id. The text box is checked on every change. A
' name shorter than three characters, or one already stored, is invalid; the field shows this by
' its colour and Add refuses it. Duplicate checks reread all sectors from the database rather than
' the grid's table, so unsaved grid edits are not seen. Add and Remove first push pending grid
' changes and stop if any remain unsaved.
Imports ZensaTo.simplyfactDBDataSetTableAdapters

Public Class f_Sector

    Dim mMessages As languageFile = cGeneral.mMessages
    Dim mLang As languageFile = cGeneral.languagefile
    ''' <summary>
    ''' Rebuilt from the database on every duplicate check, so it reflects only committed rows.
    ''' </summary>
    Dim m_currentSectors As List(Of cSector)
    ''' <summary>
    ''' Starts False, so the empty field shows orange-red at load and Add refuses until a valid name
    ''' is typed.
    ''' </summary>
    Dim m_isValidName As Boolean = False
    Dim m_helpSector As String = ""

    ' ****************************************************
    ' Procedures placed to improve readability and logic
    ' of code. Otherwise code would be very difficult to
    ' read and understand.
    ' ****************************************************

    Private Sub f_Sector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the table bound to the grid, then applies translated captions and the colour for
        ' the initial invalid state.
        Me.SectorsTableAdapter.Fill(Me.SimplyfactDBDataSet.Sectors)

        mLang.LoadCaptions(Me)
        setBackColorName()
    End Sub
    Private Sub loadCurrentSectors()

        m_currentSectors = New List(Of cSector)
        If SectorsTableAdapter Is Nothing Then
            SectorsTableAdapter = New ZensaTo.simplyfactDBDataSetTableAdapters.SectorsTableAdapter()
        End If

        Dim dt As New DataTable
        ' GetData returns a new table queried from the database, separate from the dataset the
        ' grid edits.
        dt = SectorsTableAdapter.GetData
        For Each r1 As DataRow In dt.Rows
            ' A null name in a row would make CStr throw here.
            m_currentSectors.Add(New cSector(CLng(r1.Item("id")), CStr(r1.Item("name"))))
        Next
    End Sub
    Private Function checkIfNamePresent(ByVal whichSectorName As String) As Boolean

        loadCurrentSectors()

        ' If count of items is null then there is no need to continue
        If m_currentSectors Is Nothing OrElse m_currentSectors.Count <= 0 Then
            Return False
        End If

        For Each s1 As cSector In m_currentSectors
            If s1.Name = whichSectorName Then
                Return True
            End If
        Next
        Return False

    End Function
    Private Sub setBackColorName()
        ' Green means the name passed both the length check and the duplicate check.
        If m_isValidName = True Then
            Me.in_Name.BackColor = Color.LightGreen
        Else
            Me.in_Name.BackColor = Color.OrangeRed
        End If
    End Sub

    ' *******************************************************
    ' Procedures bound to buttons and controls of form.
    ' Those procedures could be called from other code,
    ' however this lead us to a poorly written program
    ' (Read Domain-Driven Design https://dddcommunity.org/).
    ' *******************************************************

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        ' A successful Update accepts all changes, so leftover changes mean saving failed and the
        ' insert is abandoned.
        Save_DG_Btn_Click(Me, e)
        If SimplyfactDBDataSet.Sectors.GetChanges() IsNot Nothing Then
            Exit Sub
        End If

        ' If name is OK, try to make the insertion
        If m_isValidName = False Then
            ' Error message and return focus to entry field
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), _
                            mMessages.translateEntry("<Invalid name>"))
            Me.in_Name.Focus()

        Else

            Try
                ' Try to insert new row in database
                SectorsTableAdapter.Insert(in_Name.Text)

            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new sector>"))

                MessageBox.Show(mMessages.translateEntry("<Error during save of new sector>"))
                Exit Sub
            End Try
            SectorsTableAdapter.Fill(SimplyfactDBDataSet.Sectors)
            ' Clearing the text raises TextChanged, which marks the name invalid (length 0), so a
            ' second click cannot add the same name again.
            Me.in_Name.Text = ""
        End If

    End Sub
    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Try

            '** Update procedure **
            SectorsTableAdapter.Update(SimplyfactDBDataSet.Sectors)
            MessageBox.Show(mMessages.translateEntry("<Changes saved>"))

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of current sectors>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of current sectors>"))
            Exit Sub
        End Try
    End Sub
    Private Sub Change_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Btn.Click
    End Sub
    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click

        ' With no cell selected nothing happens.
        If DataGridView1.SelectedCells.Count < 1 Then


        Else

            ' Only the row of the first selected cell is used, so one click deletes one record
            ' even when cells in several rows are selected.
            Dim rowIndex As Integer = Me.DataGridView1.SelectedCells(0).RowIndex
            If rowIndex < 0 Then


                Exit Sub
            End If
            ' DirectCast needs the id cell to hold a boxed Long; the column is found by its
            ' designer name.
            Dim mId As Long = DirectCast(DataGridView1("IdDataGridViewTextBoxColumn", rowIndex).Value, Long)
            ' Pending edits are saved first so the refill after the delete does not discard them.
            If SimplyfactDBDataSet.Sectors.GetChanges() IsNot Nothing Then
                Save_DG_Btn_Click(Me, e)
                If SimplyfactDBDataSet.Sectors.GetChanges() IsNot Nothing Then
                    Exit Sub
                End If
            End If
            Try
                SectorsTableAdapter.DeleteByIdQuery(mId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))

                MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            End Try

            ' Refilled whether or not the delete succeeded, so the grid shows the database state.
            SectorsTableAdapter.Fill(SimplyfactDBDataSet.Sectors)


        End If


    End Sub
    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged

        ' For example "ab" has length 2 and is rejected without a database query; "abc" goes on to
        ' the duplicate check.
        If in_Name.Text.Length < 3 Then
            m_isValidName = False
            setBackColorName()

            Exit Sub
        End If
        ' Each change to a name of three or more characters rereads the whole table.
        If checkIfNamePresent(in_Name.Text) = True Then
            m_isValidName = False
        Else
            m_isValidName = True
        End If
        setBackColorName()
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If

        ' The clicked cell's value is kept.
        m_helpSector = DirectCast(Me.DataGridView1(e.ColumnIndex, e.RowIndex).Value, String)
    End Sub
    Private Sub DataGridView1_Cellvaluechanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

    End Sub
    Private Sub DataGridView1_Cellvalidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        ' Check value entered is acceptable
        If e.FormattedValue.ToString = DataGridView1(e.ColumnIndex, e.RowIndex).Value Then
            Exit Sub
        End If


        Select Case e.ColumnIndex
            ' The id column gets no check.
            Case 0 'id

            Case 1 'sector
                If e.RowIndex > -1 Then
                    ' An edit shorter than three characters is reverted with CancelEdit.
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        DataGridView1.CancelEdit()
                    End If
                    ' A name equal to this row's own stored value is not a duplicate, so it
                    ' skips the duplicate check.
                    If e.FormattedValue.ToString <> Convert.ToString(DataGridView1(e.ColumnIndex, e.RowIndex).Value) Then

                        ' The check runs against the database, so a name typed in another unsaved
                        ' grid row is not treated as a duplicate.
                        If checkIfNamePresent(e.FormattedValue.ToString) = True Then
                            MessageBox.Show(mMessages.translateEntry("<Already in use>"))
                            DataGridView1.CancelEdit()
                        End If
                    End If
                End If
        End Select


    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Setting ThrowException to False stops the grid from raising the error after the message
        ' is shown.
        e.ThrowException = False

        'Forces to redraw
        DataGridView1.CancelEdit()

    End Sub
End Class
