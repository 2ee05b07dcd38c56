''' <summary>
''' Maintains direct debit records. Load fills the typed dataset tables and takes the customer lists
''' and code autocomplete sources from the main form. One group of controls adds a new debit, and a
''' second group edits the grid row that was entered, each pairing a customer combo with a code box
''' that keep each other in step. Change, delete and link act on the grid's selected rows. After
''' each add, change or delete only the complete view is refilled, so the grid shows the result, and
''' most failures are logged through the main form's err object.
''' </summary>
Public Class f_DirectDebits
    ''' <summary>
    ''' mMessages translates the message keys passed to translateEntry, and mLang loads the control
    ''' captions.
    ''' </summary>
    Dim mMessages As languageFile
    Dim mLang As languageFile

    ''' <summary>
    ''' The add group's customer list, searched in order by id in the combo handler and by code in
    ''' the text handler.
    ''' </summary>
    Dim m_CurrentCustomers As List(Of cTinyCustomer)
    Dim m_customerCodeList As AutoCompleteStringCollection

    Dim m_checkedCustomerAlready As Boolean

    ''' <summary>
    ''' Load assigns these from the same main-form properties as the add group's fields.
    ''' </summary>
    Dim m_Changing_CurrentCustomers As List(Of cTinyCustomer)
    Dim m_Changing_customerCodeList As AutoCompleteStringCollection

    Dim m_Changing_checkedCustomerAlready As Boolean


    Public Sub New()
        m_checkedCustomerAlready = False
        m_Changing_checkedCustomerAlready = False
        ' Both language objects are fetched before the designer call, but LoadCaptions can only
        ' run once InitializeComponent has created the controls.
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_DirectDebits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_CurrentCustomers = My.Forms.Main.CurrentCustomers
        m_customerCodeList = My.Forms.Main.customerCodeList
        m_Changing_CurrentCustomers = My.Forms.Main.CurrentCustomers
        m_Changing_customerCodeList = My.Forms.Main.customerCodeList
        ' Each Fill loads one table of SimplyfactDBDataSet; the rest of the form reads from these
        ' tables, and only DirectDebits_CompleteView is refilled later.
        CreditnrsTableAdapter.Fill(Me.SimplyfactDBDataSet.Creditnrs)
        SubscriptionsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscriptions)
        PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        DirectDebits_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.DirectDebits_CompleteView)
        DirectdebitsTableAdapter.Fill(Me.SimplyfactDBDataSet.directdebits)
        CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)

        ' The autocomplete sources are assigned after the fills, from the lists taken from the
        ' main form above.
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList

        Change_CustomerCode_tb.AutoCompleteCustomSource = m_Changing_customerCodeList

    End Sub

    Private Sub Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customer_combo.SelectedIndexChanged

        ' A value below 1 counts as no customer, so the first item is forced, which may raise this
        ' handler again for that item before the check below runs.
        If Customer_combo.SelectedValue < 1 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedIndex = 0
            End If
        End If

        If Not Customer_combo.SelectedValue < 1 Then
            For Each customer As cTinyCustomer In m_CurrentCustomers
                If customer.mId = Customer_combo.SelectedValue Then
                    ' Writing the code raises CustomerCode_tb_TextChanged, which finds the same
                    ' code and sets the combo back to the same id, so the two handlers settle
                    ' after one round.
                    CustomerCode_tb.Text = customer.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This handles the add group's code box. The box stays red until a code
    ''' matches case-insensitively. Selecting that customer makes the combo handler write back the
    ''' stored code, in its stored casing.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
        CustomerCode_tb.BackColor = Color.OrangeRed
        For Each customer As cTinyCustomer In m_CurrentCustomers
            ' ToUpper on both sides gives the case-insensitive match; if two stored codes differ
            ' only in case, the first one in the list wins.
            If customer.mCode.ToUpper = CustomerCode_tb.Text.ToUpper Then
                Customer_combo.SelectedValue = customer.mId
                CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    Private Sub Changing_Customer_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_Customer_combo.SelectedIndexChanged
        ' Mirrors the add group's combo handler, but uses the change combo, code box and list.
        If Change_Customer_combo.SelectedValue < 1 Then
            If Change_Customer_combo.Items.Count > 0 Then
                Change_Customer_combo.SelectedIndex = 0
            End If
        End If

        If Not Change_Customer_combo.SelectedValue < 1 Then
            For Each customer As cTinyCustomer In m_Changing_CurrentCustomers
                If customer.mId = Change_Customer_combo.SelectedValue Then
                    Change_CustomerCode_tb.Text = customer.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This handles the change group's code box. It works the same way as the add
    ''' group's handler, but uses the change lists.
    ''' </summary>
    Private Sub Change_CustomerCode_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_CustomerCode_tb.TextChanged
        Change_CustomerCode_tb.BackColor = Color.OrangeRed
        For Each customer As cTinyCustomer In m_Changing_CurrentCustomers
            If customer.mCode.ToUpper = Change_CustomerCode_tb.Text.ToUpper Then
                Change_Customer_combo.SelectedValue = customer.mId
                Change_CustomerCode_tb.BackColor = Color.LightGreen
                Exit For
            End If
        Next
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Entering any row enables GroupBox3; nothing in this form disables it again.
        GroupBox3.Enabled = True

        Try
            ' Copies the entered row into the change controls in this order; if any step throws,
            ' the exception is swallowed and the later controls keep their previous values.
            ' Setting the combo also writes the customer's code through its handler.
            Change_Customer_combo.SelectedValue = DataGridView1.Rows(e.RowIndex).Cells("customer").EditedFormattedValue
            Change_StartDate_dtp.Value = DataGridView1.Rows(e.RowIndex).Cells("startdate").Value
            Change_DebitKey_tb.Text = DataGridView1.Rows(e.RowIndex).Cells("debitkey").EditedFormattedValue
            Change_DebitCode_tb.Text = DataGridView1.Rows(e.RowIndex).Cells("debitnr").EditedFormattedValue
            Change_creditnr_combo.SelectedValue = DataGridView1.Rows(e.RowIndex).Cells("creditnr").EditedFormattedValue

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Add_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_btn.Click
        ' Checks run in a fixed order (customer, start date, key, code, uniqueness, credit
        ' number), and the first failure shows its translated message and stops the add.
        If Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub

        End If

        ' Nothing is the default DateTime here, so this check only stops a value equal to that
        ' default.
        If StartDate_dtp.Value = Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No startdate selected>"))
            Exit Sub

        End If

        If DebitKey_tb.TextLength <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No valid debit key entered>"))
            Exit Sub

        End If

        If DebitCode_tb.TextLength <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No valid debit code entered>"))
            Exit Sub

        Else
            Try
                ' If the count query throws, the error is only logged and the add continues
                ' without the duplicate check.
                If DirectdebitsTableAdapter.CountWithDebitNrQuery(DebitCode_tb.Text) > 0 Then
                    MessageBox.Show(mMessages.translateEntry("<Debit code already exists..pls choose another code>"))
                    Exit Sub

                End If
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to fetch total debit rows with given code>"))
            End Try
        End If

        Dim creditnr As Long
        creditnr = 0

        ' A SelectedValue of 0, a negative value or Nothing fails this test and ends the add with
        ' a message.
        If Creditnr_combo.SelectedValue > 0 Then
            creditnr = Creditnr_combo.SelectedValue
        Else
            MessageBox.Show(mMessages.translateEntry("<No valid creditnr selected>"))
            Exit Sub
        End If

        Try
            ' The debit key is stored in upper case, the code as typed, and only the date part of
            ' the start date is kept.
            DirectdebitsTableAdapter.Insert(DebitCode_tb.Text.ToString, Customer_combo.SelectedValue, DebitKey_tb.Text.ToUpper.ToString, StartDate_dtp.Value.Date, creditnr)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to save new direct debit>"))
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to save new direct debit>"))
        End Try


        ' The refill runs whether or not the insert succeeded.
        DirectDebits_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.DirectDebits_CompleteView)
    End Sub

    Private Sub Change_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_btn.Click
        ' Uses the same validation order as Add_btn_Click, applied to the change controls.
        If Change_Customer_combo.SelectedIndex < 0 Then
            MessageBox.Show(mMessages.translateEntry("<No customer selected>"))
            Exit Sub

        End If

        If Change_StartDate_dtp.Value = Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No startdate selected>"))
            Exit Sub

        End If

        If Change_DebitKey_tb.TextLength <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No valid debit key entered>"))
            Exit Sub

        End If

        If Change_DebitCode_tb.TextLength <= 0 Then
            MessageBox.Show(mMessages.translateEntry("<No valid debit code entered>"))
            Exit Sub

        Else
            Try
                ' The duplicate check is skipped when the code equals the selected row's current
                ' debitnr. For example, saving row "A1" with "A1" unchanged does not count itself
                ' as a duplicate, while changing it to "B2" does query.
                If Not Change_DebitCode_tb.Text = DataGridView1.SelectedRows(0).Cells("debitnr").FormattedValue Then
                    If DirectdebitsTableAdapter.CountWithDebitNrQuery(Change_DebitCode_tb.Text) > 0 Then
                        MessageBox.Show(mMessages.translateEntry("<Debit code already exists..pls choose another code>"))
                        Exit Sub

                    End If
                End If
            Catch ex As Exception
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to fetch total debit rows with given code>"))
            End Try
        End If

        Dim creditnr As Long
        creditnr = 0

        If Change_creditnr_combo.SelectedValue > 0 Then
            creditnr = Change_creditnr_combo.SelectedValue
        Else
            MessageBox.Show(mMessages.translateEntry("<No valid creditnr selected>"))
            Exit Sub
        End If

        Try
            ' The update targets the theId of the first selected grid row, not necessarily the row
            ' last entered.
            DirectdebitsTableAdapter.UpdateByIdQuery(Change_DebitCode_tb.Text.ToString, Change_Customer_combo.SelectedValue, Change_DebitKey_tb.Text.ToUpper.ToString, Change_StartDate_dtp.Value.Date, creditnr, DataGridView1.SelectedRows(0).Cells("theId").FormattedValue)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to update direct debit>"))
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to update direct debit>"))
        End Try

        DirectDebits_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.DirectDebits_CompleteView)
    End Sub

    Private Sub Delete_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Btn.Click
        Try
            ' If the usage count throws, the error is logged and nothing is deleted.
            If SubscriptionsTableAdapter.CountWithDirectdebitQuery(DataGridView1.SelectedRows(0).Cells("theId").FormattedValue) > 0 Then
                MessageBox.Show(mMessages.translateEntry("<Unable to delete selected direct debit because still in use in a subscription !>"))
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected direct debit>"))
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected direct debit>"))
            Exit Sub
        End Try

        ' The delete is only asked about after the subscription count shows that no subscription
        ' uses the debit.
        Dim confirmation As Integer = 0
        confirmation = MessageBox.Show(mMessages.translateEntry("<Are you sure, this action cannot be reversed !>"), mMessages.translateEntry("<Attention required>"), MessageBoxButtons.YesNoCancel)

        ' Only Yes continues; No, Cancel or closing the box leave the record in place.
        If Not confirmation = vbYes Then Exit Sub

        Try
            ' Deletes by the theId of the first selected row, the same id used for the usage count
            ' above.
            DirectdebitsTableAdapter.DeleteByIdQuery(DataGridView1.SelectedRows(0).Cells("theId").FormattedValue)
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to delete selected direct debit>"))
            My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to delete selected direct debit>"))
        End Try

        DirectDebits_CompleteViewTableAdapter.Fill(Me.SimplyfactDBDataSet.DirectDebits_CompleteView)
    End Sub

    Private Sub LinkDd_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkDd_btn.Click
        If PaymentType_combo.SelectedValue Is Nothing Then
            MessageBox.Show(mMessages.translateEntry("<No payment type selected>"))
            Exit Sub
        End If

        ' The payment type is read once and applied to every selected row below.
        Dim paymenttypeId As Long = PaymentType_combo.SelectedValue
        ' The button stays disabled while the loop runs and is enabled again after the final
        ' message.
        LinkDd_btn.Enabled = False

        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            Dim customerId As Long
            Dim subscriptionId As Long

            customerId = row.Cells("customer").Value
            ' The value named subscriptionId comes from the row's theId cell, the same id that
            ' change and delete pass for the direct debit.
            subscriptionId = row.Cells("theId").Value

            Try
                ' A failing row shows and logs its own error, and the loop goes on with the next
                ' row.
                SubscriptionsTableAdapter.UpdateDdByCustomerAndPaytypeQuery(subscriptionId, customerId, paymenttypeId)
            Catch ex As Exception
                MessageBox.Show(mMessages.translateEntry("<Error while trying to change current subscription>"))
                My.Forms.Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to change current subscription>"))
            End Try

        Next


        ' This message is shown even when some rows failed.
        MessageBox.Show(mMessages.translateEntry("<Link completed>"))
        LinkDd_btn.Enabled = True
    End Sub

End Class
