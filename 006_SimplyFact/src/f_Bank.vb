''' <summary>
''' Maintains the list of banks on one form. The load handler fills the Suppliers, Customers and
''' Banks tables of the shared dataset. Add inserts a bank only when the name has at least 3
''' characters and the BIC is empty or exactly 8 characters. Remove deletes the selected bank only
''' when no customer, supplier or the own-bank setting still refers to it. The two validity flags
''' are shared by the text-changed handlers and Add, and they drive the field colours. Grid edits
''' are checked against the same rules as each cell is left, and are written back by the save
''' button.
''' </summary>
Public Class f_Bank
    ''' <summary>
    ''' Both language objects are read from cGeneral when the form is created; mMessages supplies
    ''' the translated text of every prompt shown here.
    ''' </summary>
    Private mMessages As languageFile = cGeneral.mMessages
    Private mLang As languageFile = cGeneral.languagefile

    ''' <summary>
    ''' These flags are written only by checkIfValidName and checkIfValidBic, which also recolour
    ''' the matching field.
    ''' </summary>
    Private m_isValidName As Boolean = False
    Private m_isValidBic As Boolean = False

    Private Sub f_Bank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SuppliersTableAdapter.Fill(Me.SimplyfactDBDataSet.Suppliers)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.BanksTableAdapter.Fill(Me.SimplyfactDBDataSet.Banks)
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub Add_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Btn.Click
        ' Both checks are run again here because the flags start False and change only on
        ' TextChanged. Without this, an empty BIC, which is valid, would still read as invalid if
        ' its box was never touched.
        checkIfValidName(in_Name.Text.ToString)
        checkIfValidBic(in_Bic.Text.ToString)

        ' The name is checked first, so only one message appears even when both fields are wrong.
        If Not m_isValidName Then
            MessageBox.Show(mMessages.translateEntry("<Invalid name>"), mMessages.translateEntry("<Invalid name>"))
            in_Name.Focus()
            Exit Sub
        ElseIf Not m_isValidBic Then
            MessageBox.Show(mMessages.translateEntry("<Invalid BIC explain>"), mMessages.translateEntry("<Invalid BIC>"))
            in_Bic.Focus()
            Exit Sub
        End If

        Try
            BanksTableAdapter.Insert(in_Name.Text.ToString, in_Bic.Text.ToString)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error during save of new bank>"))
            MessageBox.Show(mMessages.translateEntry("<Error during save of new bank>"))
            Exit Sub
        End Try

        ' The table is refilled so the grid shows the inserted row, including its
        ' database-assigned id.
        BanksTableAdapter.Fill(SimplyfactDBDataSet.Banks)

        in_Name.Text = ""
        in_Bic.Text = ""
    End Sub

    Private Sub Remove_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove_Btn.Click
        If DataGridView1.SelectedCells.Count < 1 Then
            Exit Sub
        End If

        ' Only the row of the first selected cell is used, so one bank is removed per click even
        ' when several rows are selected.
        Dim whichRow As Integer = DataGridView1.SelectedCells.Item(0).RowIndex
        If whichRow < 0 Then
            Exit Sub
        End If
        Dim readId As Long = DataGridView1.Item("IdDataGridViewTextBoxColumn", whichRow).Value

        ' The reference checks run in order against customers, then suppliers, then
        ' My.Settings.myBank. The first match blocks the delete and shows its own message.
        If CustomersTableAdapter.CountWithBankQuery(readId) > 0 Then
            MessageBox.Show(mMessages.translateEntry("<Unable to delete, still in use by 1 or more customers>"))
            Exit Sub
        ElseIf SuppliersTableAdapter.CountWithBankQuery(readId) > 0 Then
            MessageBox.Show(mMessages.translateEntry("<Unable to delete, still in use by 1 or more suppliers>"))
            Exit Sub
        ElseIf My.Settings.myBank = readId Then
            MessageBox.Show(mMessages.translateEntry("<Unable to delete, still in use as your bank>"))
            Exit Sub
        End If

        Try
            BanksTableAdapter.DeleteByIdQuery(readId)
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error during deleting current entry>"))
            MessageBox.Show(mMessages.translateEntry("<Error during deleting current entry>"))
        End Try

        ' The refill also runs after a failed delete, which resets the grid to the database
        ' contents.
        BanksTableAdapter.Fill(SimplyfactDBDataSet.Banks)
    End Sub

    Private Sub Change_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Btn.Click

    End Sub

    Private Sub Save_DG_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_DG_Btn.Click
        Try
            ' Update writes every pending grid edit for Banks. The form closes only on success; on
            ' failure it stays open and shows both the translated message and the full exception
            ' text.
            BanksTableAdapter.Update(SimplyfactDBDataSet.Banks)
            MessageBox.Show(mMessages.translateEntry("<Changes saved>"))
            Me.Close()
        Catch err As Exception
            Main.err.appendError(err, mMessages.translateEntry("<Error during update of current banks>"))
            MessageBox.Show(mMessages.translateEntry("<Error during update of current banks>"))
            MessageBox.Show(err.ToString)
        End Try
    End Sub

    Private Sub in_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Name.TextChanged
        checkIfValidName(in_Name.Text.ToString)
    End Sub

    Private Sub in_Bic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles in_Bic.TextChanged
        checkIfValidBic(in_Bic.Text.ToString)
    End Sub

    ''' <summary>
    ''' Besides returning the result, this updates the flag and the colour. For example, "AB" gives
    ''' False and orange-red, while "ABC" gives True and light green.
    ''' </summary>
    Private Function checkIfValidName(ByVal whichName As String) As Boolean
        If whichName.Length < 3 Then
            m_isValidName = False
            setBackColorName()
            Return False
        Else
            m_isValidName = True
            setBackColorName()
            Return True
        End If
    End Function


    ''' <summary>
    ''' The only valid lengths are 0 and 8. For example, "" and "ABCDEFGH" pass, while the
    ''' 11-character "ABCDEFGHXXX" fails both comparisons and is rejected.
    ''' </summary>
    Private Function checkIfValidBic(ByVal whichBic As String) As Boolean
        If whichBic.Length <> 8 And whichBic.Length <> 0 Then
            m_isValidBic = False
            setBackColorBic()
            Return False
        Else
            m_isValidBic = True
            setBackColorBic()
            Return True
        End If
    End Function

    Private Sub setBackColorName()
        If m_isValidName Then
            in_Name.BackColor = System.Drawing.Color.LightGreen
        Else
            in_Name.BackColor = System.Drawing.Color.OrangeRed
        End If
    End Sub

    Private Sub setBackColorBic()
        If m_isValidBic Then
            in_Bic.BackColor = System.Drawing.Color.LightGreen
        Else
            in_Bic.BackColor = System.Drawing.Color.OrangeRed
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub DataGridView1_Cellvaluechanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
    End Sub

    Private Sub DataGridView1_Cellvalidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        ' When the text is unchanged, validation is skipped, so simply leaving a cell never raises
        ' a message.
        If e.FormattedValue.ToString = Convert.ToString(DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value) Then
            Exit Sub
        End If

        ' Columns are matched by position: 0 is the id, 1 the name and 2 the BIC. Reordering the
        ' grid columns would change which rule applies.
        Select Case e.ColumnIndex
            Case 0  ' id...
                Exit Sub

            Case 1  ' name...
                ' RowIndex must be a real row before it is used as an index.
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length < 3 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        ' CancelEdit discards the typed value, so the cell returns to its previous
                        ' content.
                        DataGridView1.CancelEdit()
                    End If
                End If

            Case 2  ' bic...
                If e.RowIndex > -1 Then
                    If e.FormattedValue.ToString.Length <> 0 And e.FormattedValue.ToString.Length <> 8 Then
                        MessageBox.Show(mMessages.translateEntry("<Invalid entry>"))
                        DataGridView1.CancelEdit()
                    End If
                End If
        End Select
    End Sub

    Private Sub DataGridView1_dataerror(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(mMessages.translateEntry("<Unexpected error>"))
        ' This stops the grid from throwing the data error after the message has been shown.
        e.ThrowException = False
        DataGridView1.CancelEdit()
    End Sub
End Class
