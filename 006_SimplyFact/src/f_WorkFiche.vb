Public Class f_WorkFiche
    Private mMessages As languageFile
    Private mLang As languageFile

    Dim m_CurrentCustomers As List(Of cTinyCustomer)
    Dim m_customerCodeList As AutoCompleteStringCollection
    Dim m_checkedCustomerAlready As Boolean = False
    Dim m_currentWorkficheId As Long = 0

    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions can only load after InitializeComponent has created the controls.
        mLang.LoadCaptions(Me)
    End Sub
    Private Sub f_WorkFiche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WorkficheTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche)
        Me.Workfiche_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche_Products)
        Me.Workfiche_CompleteProductsViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Workfiche_CompleteProductsView)

        Me.CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        ' Code matching and autocomplete use the lists held by Main, not the Customers table
        ' filled above.
        m_CurrentCustomers = My.Forms.Main.CurrentCustomers
        m_customerCodeList = My.Forms.Main.customerCodeList
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    ''' <summary>
    ''' Until a code matches, the box stays orange-red. Matching ignores case. Selecting the
    ''' customer runs Customer_combo_SelectedIndexChanged, which writes the code back here. The
    ''' second pass selects the same id, so the handlers stop.
    ''' </summary>
    Private Sub CustomerCode_tb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerCode_tb.TextChanged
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
        If Not Customer_combo.SelectedValue > 0 Then
            If Customer_combo.Items.Count > 0 Then
                Customer_combo.SelectedValue = Customer_combo.ValueMember(0)
            End If
        End If
        ' Ids below 1 count as no selection, so the code box is only filled for a real customer.
        If Not Customer_combo.SelectedValue < 1 Then
            For Each c As cTinyCustomer In m_CurrentCustomers
                If c.mId = Customer_combo.SelectedValue Then
                    CustomerCode_tb.Text = c.mCode
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The designer starts both pickers disabled, so times can only be entered once the order is
    ''' marked executed.
    ''' </summary>
    Private Sub isExecuted_cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles isExecuted_cb.CheckedChanged
        StartTime_dtp.Enabled = isExecuted_cb.Checked
        EndTime_dtp.Enabled = isExecuted_cb.Checked
    End Sub

    Private Sub AddExistingItem_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddExistingItem_btn.Click

    End Sub
End Class
