' Windows Forms dialog for maintaining the payment types held in a database table, shown in a grid
' bound to the PaymentTypes table of a typed dataset and filled on load. The name box is checked
' as the user types: the name needs at least three characters and must not already be in the
' database. The result is stored in m_isValidName, which colours the box and decides whether Add
' may run. Add, Save and Remove write to the database through the table adapter and then bring the
' bound table back in line. Grid edits to a name go through the same length and duplicate checks
' during cell validation.
Imports ZensaTo
Public Class f_PaymentType
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Supplies translated message texts for every message box on this form; taken from cGeneral in
    ''' the constructor.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_currentPaymentTypes As List(Of cPaymentType)
    ''' <summary>
    ''' Starts False, so an empty name box shows red and Add is refused until TextChanged has
    ''' validated a name.
    ''' </summary>
    Private m_isValidName As Boolean = False

    ''' <summary>
    ''' Holds the cell value from when editing began, so validation can tell a renamed cell from one
    ''' whose text still matches its own stored name.
    ''' </summary>
    Private m_helpPaymentType As String = ""


    Public Sub New()
        MyBase.New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        'Required by the Windows Form Designer
        InitializeComponent()
        ' Runs after InitializeComponent because it applies captions to controls that must already
        ' exist.
        mLang.LoadCaptions(Me)

    End Sub

#Region "Loading/Closing form"
    Private Sub f_PaymentType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)

        ' m_isValidName is still False here, so the name box opens coloured red.
        setBackColorName()

    End Sub
#End Region

#Region "Miscellaneous"

    ''' <summary>
    ''' Builds the list from GetData, a new table read from the database, so unsaved rows and edits
    ''' in the bound grid table are not part of it.
    ''' </summary>
    Private Sub loadCurrentPaymentTypes()
        m_currentPaymentTypes = New List(Of cPaymentType)

        If Me.PaymentTypesTableAdapter Is Nothing = True Then
            Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Else
            ' Pending grid edits stay in the bound table until Save; only the database is read below.
        End If

        Dim rec As New DataTable
        rec = Me.PaymentTypesTableAdapter.GetData()

        Dim tmpPayType As DataRow

        For Each tmpPayType In rec.Rows
            ' Reads the "id" and "name" columns of each database row.
            m_currentPaymentTypes.Add(New cPaymentType(tmpPayType("id"), tmpPayType("name")))
        Next
    End Sub
    ''' <summary>
    ''' Returns True when a stored name equals the argument, e.g. "Cash" against a stored "Cash"; an
    ''' empty list skips the loop and the function ends with the Boolean default False.
    ''' </summary>
    Private Function checkIfNamePresent(ByVal whichPaymentTypeName As String) As Boolean

        ' Queries the database on every call, which happens on each keystroke once the name has
        ' three or more characters.
        loadCurrentPaymentTypes()

        If Not m_currentPaymentTypes Is Nothing AndAlso m_currentPaymentTypes.Count > 0 Then
            For Each payType As cPaymentType In m_currentPaymentTypes
                If payType.Name = whichPaymentTypeName Then
                    Return True
                End If
            Next
            Return False
        Else
        End If

    End Function

    Private Sub setBackColorName()

        If m_isValidName = True Then
            in_Name.BackColor = Color.LightGreen
        Else
            in_Name.BackColor = Color.OrangeRed
        End If

    End Sub

#End Region

#Region "Button clicks"

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        ' Depends on the flag set by in_Name_TextChanged, not on a fresh check of the text.
        If m_isValidName = False Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            in_Name.Focus()
            Exit Sub
        End If

        ' Pending grid edits are written first, because the Fill below replaces the whole table
        ' and would discard them.
        Try
            Me.PaymentTypesTableAdapter.Update(Me.SimplyfactDBDataSet.PaymentTypes)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of current payment types>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of current payment types>"))
            Exit Sub
        End Try

        Try
            ' Only the name is passed to Insert.
            Me.PaymentTypesTableAdapter.Insert(in_Name.Text)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during save of new payment type>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new payment type>"))
            Exit Sub
        End Try

        ' Insert writes straight to the database, so the bound table must be refilled for the new
        ' row to show.
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        ' Clearing the text raises TextChanged, whose length check resets the flag to False and
        ' turns the box red again.
        in_Name.Text = ""

    End Sub

    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Try
            ' The form closes only when Update succeeds; on failure it stays open with the edits
            ' still in the grid.
            Me.PaymentTypesTableAdapter.Update(Me.SimplyfactDBDataSet.PaymentTypes)
            MessageBox.Show(mMessages.translateEntry("<Changes saved>"))
            Me.Close()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during update of current payment types>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of current payment types>"))
            Exit Sub
        End Try

    End Sub

    Private Sub Change_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Btn.Click

    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click
        ' Make sure a row is selected.
        If DataGridView1.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        ' With several cells selected, only the row of the first selected cell is deleted.
        Dim rowIndex As Integer = _
            DataGridView1.SelectedCells(0).RowIndex
        If rowIndex < 0 Then
            Exit Sub
        End If

        ' The id comes from the grid's id column, not from the selected cell itself.
        Dim id As Long = DataGridView1("IdDataGridViewTextBoxColumn", rowIndex).Value

        Try
            Me.PaymentTypesTableAdapter.DeleteByIdQuery(id)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
            Exit Sub
        End Try

        ' Removes only the deleted row from the bound table, so unsaved grid edits are kept.
        For Each delRow As DataRow In Me.SimplyfactDBDataSet.PaymentTypes.Select("id = " & id)
            Me.SimplyfactDBDataSet.PaymentTypes.Rows.Remove(delRow)
        Next

    End Sub
#End Region

    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged

        ' For example, "Ca" has length 2 and is marked invalid without querying the database.
        If in_Name.Text.Length < 3 Then
            m_isValidName = False
            setBackColorName()
            Exit Sub
        End If
        ' A name already in the database makes the entry invalid, so the same name cannot be added
        ' twice.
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

        m_helpPaymentType = CType(DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value, String)

    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        ' Convert.ToString turns a Nothing or DBNull cell into an empty string, which avoids an
        ' error on new rows.
        m_helpPaymentType = Convert.ToString(DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value)
    End Sub

    Private Sub DataGridView1_Cellvaluechanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

    End Sub

    ''Cell Validating/ Changing Values
    Private Sub DataGridView1_Cellvalidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        ' When the text is unchanged, the duplicate and length checks are skipped.
        If e.FormattedValue.ToString = DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value Then
            Exit Sub
        End If

        Select Case e.ColumnIndex

            ' The id column is not validated.
            Case 0 '(_Id)

            Case 1 '(_Name)
                ' A row index of -1 is the header row and is ignored.
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        DataGridView1.CancelEdit()
                        Exit Sub
                    End If
                    'changed payment type name
                    If e.FormattedValue.ToString <> m_helpPaymentType Then
                        If checkIfNamePresent(e.FormattedValue.ToString) = True Then
                            MessageBox.Show(mMessages.translateEntry("<Already in use>"))
                            DataGridView1.CancelEdit()
                        End If
                    End If

                End If
        End Select

    End Sub


    Private Sub DataGridView1_dataerror(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' Stops the grid from raising the data error as an exception after the message is shown.
        e.ThrowException = False
        DataGridView1.CancelEdit()

    End Sub

End Class
