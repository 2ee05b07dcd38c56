' A Windows Forms dialog for maintaining the ContactTypes table: a grid edits existing rows and a
' text box supplies a new name. Validity of the new name lives in m_isValidName. It is recomputed
' on every text change from a minimum length of three characters and a duplicate lookup that
' reloads all names from the database, and the box's colour mirrors it. Adding first pushes
' pending grid edits through Save_DG_Btn_Click, then inserts and refills the grid. Grid edits to
' the name column are checked in CellValidating against the same length and duplicate rules.
Option Explicit On

Public Class f_ContactType

    Private mMessages As languageFile = cGeneral.mMessages
    Private mLang As languageFile = cGeneral.languagefile
    ''' <summary>
    ''' Snapshot of id/name pairs, rebuilt from the database by each duplicate check rather than
    ''' kept in sync with the grid.
    ''' </summary>
    Private m_currentContactTypes As List(Of cContactType)
    ''' <summary>
    ''' Starts False, so the name box shows red until a valid name is typed.
    ''' </summary>
    Private m_isValidName As Boolean = False
    Private m_helpContactType As String = ""

    Private Sub f_ContactType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)

        mLang.LoadCaptions(Me)
        ' Paints the initial colour from m_isValidName, which is still False here.
        setBackColorName()
    End Sub


    Private Sub loadCurrentContactTypes()

        m_currentContactTypes = New List(Of cContactType)

        If ContactTypesTableAdapter Is Nothing Then
            Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)
        Else
            ' Writes any pending grid edits before the fresh read below, so the snapshot includes
            ' them.
            Me.ContactTypesTableAdapter.Update(Me.SimplyfactDBDataSet.ContactTypes)
        End If

        Dim dt As New DataTable
        ' GetData returns a new table straight from the database, independent of the bound
        ' dataset.
        dt = Me.ContactTypesTableAdapter.GetData()
        For Each r As DataRow In dt.Rows
            m_currentContactTypes.Add(New cContactType(CLng(r("id")), CStr(r("name"))))
        Next

    End Sub

    Private Function checkIfNamePresent(ByVal whichContactTypeName As String) As Boolean

        ' Runs on every call, so each keystroke past two characters causes a database round trip.
        loadCurrentContactTypes()
        If m_currentContactTypes IsNot Nothing AndAlso m_currentContactTypes.Count > 0 Then
            For Each c As cContactType In m_currentContactTypes
                ' A name counts as present only when it equals an existing name under the =
                ' operator; for example, typing "Client" when "Client" exists returns True.
                If c.Name = whichContactTypeName Then
                    Return (True)
                End If
            Next
            Return (False)
        Else
            Return (False)
        End If

    End Function
    Private Sub setBackColorName()
        If m_isValidName Then
            in_Name.BackColor = Color.LightGreen
        Else
            in_Name.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        Save_DG_Btn_Click(Me, e)
        ' A successful Update accepts the row changes, so GetChanges returns Nothing. Remaining
        ' changes mean the save threw, and the add is abandoned.
        If Me.SimplyfactDBDataSet.ContactTypes.GetChanges() IsNot Nothing Then Exit Sub
        If Not m_isValidName Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            Me.in_Name.Focus()
            Exit Sub
        End If
        Try
            Me.ContactTypesTableAdapter.Insert(Me.in_Name.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new contact type>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new contact type>"))
            Exit Sub
        End Try
        ' Refills so the grid shows the inserted row with its database-assigned id.
        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)
        ' Clearing the text fires TextChanged, which resets the name to invalid (red) because the
        ' length is under three.
        Me.in_Name.Text = ""
    End Sub

    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Try
            ContactTypesTableAdapter.Update(Me.SimplyfactDBDataSet.ContactTypes)
            MessageBox.Show(mMessages.translateEntry("<Changes saved>"))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of current contact types>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of current contact types>"))
        End Try
    End Sub

    Private Sub Change_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Btn.Click

    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click
        If Me.DataGridView1.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        ' Only the row of the first selected cell is deleted, even when cells from several rows
        ' are selected.
        Dim row As Integer = Me.DataGridView1.SelectedCells(0).RowIndex
        If row < 0 Then
            Exit Sub
        End If

        ' DirectCast succeeds only if the cell holds a boxed Long.
        Dim id As Long = DirectCast(Me.DataGridView1.Item("IdDataGridViewTextBoxColumn", row).Value, Long)

        Try
            Me.ContactTypesTableAdapter.DeleteByIdQuery(id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during delete current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try
        ' Refills whether or not the delete succeeded, so the grid reflects the database state.
        Me.ContactTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.ContactTypes)

    End Sub

    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged
        If in_Name.Text.Length < 3 Then
            m_isValidName = False
            setBackColorName()
        Else
            ' Valid only when the name is long enough and absent. For example, "ab" fails on
            ' length, and an existing name fails the lookup.
            m_isValidName = If(checkIfNamePresent(in_Name.Text), False, True)
            setBackColorName()

        End If
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 Then
            ' Keeps the text of the clicked cell in m_helpContactType.
            m_helpContactType = Convert.ToString(DataGridView1(e.ColumnIndex, e.RowIndex).Value)
        End If
    End Sub


    Private Sub DataGridView1_Cellvaluechanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

    End Sub

    Private Sub DataGridView1_Cellvalidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        ' Leaving a cell without altering its value skips all checks and messages.
        If e.FormattedValue.ToString = Convert.ToString(DataGridView1(e.ColumnIndex, e.RowIndex).Value) Then
            Exit Sub
        End If

        ' Column 0 gets no checks; only column 1, the name, is validated.
        Select Case e.ColumnIndex
            Case 0
            Case 1
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        ' Restores the cell's previous value instead of keeping the rejected text.
                        Me.DataGridView1.CancelEdit()
                        Exit Sub
                    End If

                    ' The duplicate check is skipped only when the name equals this cell's own
                    ' current value.
                    If e.FormattedValue.ToString <> Convert.ToString(DataGridView1(e.ColumnIndex, e.RowIndex).Value) Then
                        If checkIfNamePresent(e.FormattedValue.ToString) Then
                            MessageBox.Show(mMessages.translateEntry("<Already in use>"))
                            Me.DataGridView1.CancelEdit()
                        End If
                    End If

                End If
        End Select


    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Suppresses the grid's exception after showing the message and discards the failing edit.
        e.ThrowException = False
        Me.DataGridView1.CancelEdit()
    End Sub
End Class
