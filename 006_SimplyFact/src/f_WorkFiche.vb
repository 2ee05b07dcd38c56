''' <summary>
''' A form for entering one work fiche. The customer is chosen either by typing a code, which is
''' matched case-insensitively against the customer list shared from the main form, or from a combo
''' box, and each of these two controls updates the other. Save inserts a workfiche row and reads
''' back the latest id. After that, Save is disabled and the Change button updates the same row by
''' that id. Work times are sent only when the executed box is checked. Deleting a product line from
''' the grid refills the products view.
''' </summary>
Public Class f_WorkFiche
    Private mMessages As languageFile
    Private mLang As languageFile

    Dim m_CurrentCustomers As List(Of cTinyCustomer)
    Dim m_customerCodeList As AutoCompleteStringCollection
    Dim m_checkedCustomerAlready As Boolean = False
    ''' <summary>
    ''' Stays 0 until the first successful save, and then holds the key that Change_Button_Click
    ''' updates.
    ''' </summary>
    Dim m_currentWorkficheId As Long = 0

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the captions are applied to controls that must
        ' already exist.
        mLang.LoadCaptions(Me)
    End Sub
    Private Sub f_WorkFiche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The selection handlers walk this shared list, so it is taken from the main form before
        ' any table is filled.
        m_CurrentCustomers = My.Forms.Main.CurrentCustomers
        m_customerCodeList = My.Forms.Main.customerCodeList
        Me.WorkficheTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche)
        Me.Workfiche_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche_Products)
        Me.Workfiche_CompleteProductsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche_CompleteProductsView)

        Me.CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    Private Sub CustomerCode_tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        ' The box stays red unless a code matches. For example, typing "ab" when a customer has
        ' code "AB" turns it green and selects that customer's id in the combo.
        CustomerCode_tb.BackColor = Color.OrangeRed
        For Each c As cTinyCustomer In m_CurrentCustomers
            If c.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = c.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged
        ' A selection without a positive id falls back to the first item, if the combo has any
        ' items.
        If Not Customer_combo.SelectedValue > 0 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If
        ' Writing the code into the text box fires its TextChanged handler. That handler finds the
        ' same customer, reselects it and turns the box green.
        If Not Customer_combo.SelectedValue < 1 Then
            For Each c As cTinyCustomer In m_CurrentCustomers
                If c.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = c.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub isExecuted_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles isExecuted_cb.CheckedChanged
        ' The work-time pickers are editable only for an executed fiche, which matches what
        ' workTime sends.
        StartTime_dtp.Enabled = isExecuted_cb.Checked
        EndTime_dtp.Enabled = isExecuted_cb.Checked
    End Sub

    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click

    End Sub

    ''' <summary>
    ''' The work times are stored only for an executed fiche, as their pickers are only enabled
    ''' then. After the first save the fiche is changed rather than saved again.
    ''' </summary>
    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        ' A negative index means no customer is selected, so nothing is written.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        Try
            WorkficheTableAdapter.InsertAndReturnIdQuery(CLng(Customer_combo.SelectedValue), RegistrationDate_dtp.Value, isExecuted_cb.Checked, isSigned_cb.Checked, Employee_combo.SelectedValue, InterventionDateTime_dtp.Value, workTime(StartTime_dtp), workTime(EndTime_dtp), ProblemDescription_tb.Text, ProvidedSolution_tb.Text)
            ' The new id is fetched by a second query for the latest id, not taken from the
            ' insert, and is kept for later updates.
            m_currentWorkficheId = mc_lng(WorkficheTableAdapter.SelectLatestIdQuery())
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving work fiche>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving work fiche>"))
            Exit Sub
        End Try
        ' From here on, edits go through Change_Button, so the fiche is not inserted a second
        ' time.
        Save_btn.Enabled = False
        Change_Button.Visible = True
        Change_Button.Enabled = True
        MessageBox.Show(mMessages.translateEntry("<Successfully saved>"))
    End Sub

    Private Sub Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Button.Click
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub
        End If
        Try
            ' Sends the same fields as the insert, keyed by the id stored on the first save.
            WorkficheTableAdapter.UpdateByIdQuery(CLng(Customer_combo.SelectedValue), RegistrationDate_dtp.Value, isExecuted_cb.Checked, isSigned_cb.Checked, Employee_combo.SelectedValue, InterventionDateTime_dtp.Value, workTime(StartTime_dtp), workTime(EndTime_dtp), ProblemDescription_tb.Text, ProvidedSolution_tb.Text, m_currentWorkficheId)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving work fiche>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving work fiche>"))
            Exit Sub
        End Try
        MessageBox.Show(mMessages.translateEntry("<Successfully updated>"))
    End Sub

    Private Function workTime(ByVal whichPicker As DateTimePicker) As Nullable(Of Date)
        ' An unexecuted fiche yields Nothing, so both work times are stored as null.
        If isExecuted_cb.Checked Then Return whichPicker.Value
        Return Nothing
    End Function

    Private Sub DeleteItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem_btn.Click
        ' Only the first selected row is deleted.
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub
        Try
            Workfiche_ProductsTableAdapter.DeleteByIdQuery(CLng(DataGridView1.SelectedRows(0).Cells("id").Value))
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while deleting product>"))
            MessageBox.Show(mMessages.translateEntry("<Error while deleting product>"))
            Exit Sub
        End Try
        ' The view is refilled so that the grid no longer shows the deleted product.
        Me.Workfiche_CompleteProductsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche_CompleteProductsView)
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        ' Closes without saving any unsaved changes.
        Me.Close()
    End Sub
End Class
