' A form for creating a subscription or editing an existing one. On load it fills the dataset
' tables through their table adapters and binds three separate interval-kind lists to their combo
' boxes. If a subscription was handed in, it then copies that subscription's values into the
' controls and swaps the Save button for the Change button. Picking a currency updates both
' currency symbol labels and recomputes the totals. The subscription id kept in
' m_currentSubscriptionId filters the product view. The lookup tables and combo sources must be
' filled before any SelectedValue is assigned to them.
Imports System.Windows.Forms
Imports System.Globalization.DateTimeFormatInfo
Imports System.Data.SqlClient
Partial Public Class f_Subscription
    Inherits System.Windows.Forms.Form

    Friend WithEvents net_price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents netinprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents intaxrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents netoutprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents outtaxrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_years As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_months As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents war_days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nostockcount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PaymentTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PaymentTypesTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents AddExceptionDates_btn As System.Windows.Forms.Button
    Friend WithEvents SubscriptionProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ProductsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ProductsTableAdapter
    Friend WithEvents SubscriptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SubscriptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.SubscriptionsTableAdapter
    Friend WithEvents ToPayWithinDays_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents SubscriptionExceptionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_ExceptionsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Subscription_ExceptionsTableAdapter
    Friend WithEvents InvoiceTimerKind_cb As System.Windows.Forms.ComboBox
    Friend WithEvents StartOf_button As System.Windows.Forms.Button
    Friend WithEvents EndOf_button As System.Windows.Forms.Button
    Friend WithEvents DirectdebitsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DirectdebitsTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
    Friend WithEvents LinkToDirectDebit_cb As System.Windows.Forms.CheckBox
    Friend WithEvents AvailableDirectDebits_combo As System.Windows.Forms.ComboBox
    Friend WithEvents DirectdebitsSmallByCustomerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Directdebits_SmallByCustomerTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebits_SmallByCustomerTableAdapter
    Friend WithEvents Pause_btn As System.Windows.Forms.Button
    Friend WithEvents SubscriptionproductspausedBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Subscription_products_pausedTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.subscription_products_pausedTableAdapter
    Friend WithEvents PauseDate_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label

#Region "SP"
    Dim mLang As languageFile
    Dim mMessages As languageFile
    Dim m_subscriptionProductList As List(Of cSubscription_Product)
    ''' <summary>
    ''' Stays 0 for a new subscription, so the product view at load is filled for id 0. For an edit
    ''' it is taken from the subscription passed in.
    ''' </summary>
    Dim m_currentSubscriptionId As Long = 0
    Dim m_previousCurrencyId As Long
    Dim m_checkedCustomerAlready As Boolean = False
    ''' <summary>
    ''' Each combo needs its own list instance. Binding one list to several combos would give them
    ''' one shared position through the form's BindingContext, so changing one selection would
    ''' change all three.
    ''' </summary>
    Dim m_listOfIntervalKinds As List(Of cIntervalKind)
    Dim m_listOfIntervalKinds2 As List(Of cIntervalKind)
    Dim m_listOfIntervalKinds3 As List(Of cIntervalKind)
    Dim m_currentExcelColumns As Hashtable
    Dim m_currencyFactor As Double = 1.0
    Dim m_changingSubscription As cSubscription
    Dim m_changingFactor As Double = 1.0
    Dim m_customerLookup As cCustomer
    Dim m_CurrentCustomers As List(Of cTinyCustomer)
    Dim m_customerCodeList As AutoCompleteStringCollection
    ''' <summary>
    ''' Computed once, when the form instance is created.
    ''' </summary>
    Dim sTempFN As String = System.IO.Path.GetRandomFileName
    ''' <summary>
    ''' Stays empty until Load sets it to the SimplyFact folder under the user's application data.
    ''' </summary>
    Dim dezeDir As String
    Dim m_pauseStatus As Boolean = False
    Dim m_currentPause As cSubscriptionPause
#End Region

#Region "constructor, al"
    Public Property changingSubscription() As cSubscription
        Get
            Return m_changingSubscription
        End Get
        Set(ByVal value As cSubscription)
            m_changingSubscription = value
        End Set

    End Property

    ''' <summary>
    ''' Used for a new subscription: m_changingSubscription stays Nothing, so setNewOrUpdate leaves
    ''' the controls at their defaults. Captions are loaded only after InitializeComponent has
    ''' created the controls they apply to.
    ''' </summary>
    Public Sub New()
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mLang.LoadCaptions(Me)


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the subscription and its id before the controls exist, so the Load handler can fill
    ''' the product view for this id. Passing Nothing fails at the id read.
    ''' </summary>
    Public Sub New(ByVal whichSubscription As cSubscription)


        m_changingSubscription = whichSubscription
        m_currentSubscriptionId = whichSubscription.id
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mLang.LoadCaptions(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

    ''' <summary>
    ''' The order of steps matters here. Currencies must be filled before loadDefaultCurrency, which
    ''' does nothing on an empty combo. The interval lists must be bound before setNewOrUpdate
    ''' assigns SelectedValue to those combos, and the totals are computed only after the edit
    ''' values are in place.
    ''' </summary>
    Private Sub f_Subscription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        m_CurrentCustomers = Main.CurrentCustomers
        m_customerCodeList = Main.customerCodeList
        Subscription_products_pausedTableAdapter.Fill(Me.SimplyfactDBDataSet.subscription_products_paused)
        DirectdebitsTableAdapter.Fill(Me.SimplyfactDBDataSet.directdebits)
        Subscription_ExceptionsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscription_Exceptions)
        SubscriptionsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscriptions)
        Subscription_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Subscription_Products)
        PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        ' Runs with the id known at construction. setNewOrUpdate refills the same view later with
        ' the edited subscription's id.
        Me.CompleteSubscriptionProductsViewTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsView, Me.m_currentSubscriptionId)
        CurrenciesTableAdapter.Fill(SimplyfactDBDataSet.Currencies)
        CustomersTableAdapter.Fill(SimplyfactDBDataSet.Customers)
        ' Reuses the customer code collection held by Main instead of building a new one.
        CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
        loadDefaultCurrency()
        createListsOfIntervalKinds()
        dezeDir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SimplyFact\"
        setNewOrUpdate()
        ' A failure while computing totals is logged, but the form still opens and the pauses are
        ' still coloured.
        Try

            computeTotals()
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while computing totals>"))
        End Try
        setPausesColoured()
    End Sub

    ''' <summary>
    ''' Also runs when setNewOrUpdate assigns Checked, so a loaded subscription's group is enabled
    ''' to match.
    ''' </summary>
    Private Sub AutoCreateInvoice_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCreateInvoice_cb.CheckedChanged
        AutoInvoice_gb.Enabled = AutoCreateInvoice_cb.Checked
    End Sub

    Private Sub UseRemark_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRemark_cb.CheckedChanged
        Remark_gb.Enabled = UseRemark_cb.Checked
    End Sub

    ''' <summary>
    ''' The three overrule fields can only be edited while the checkbox is ticked. Their values are
    ''' still filled in setNewOrUpdate even when it is unticked.
    ''' </summary>
    Private Sub OverruleProductPrice_cb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverruleProductPrice_cb.CheckedChanged
        OverruledPeriodNetPrice_nud.Enabled = OverruleProductPrice_cb.Checked
        OverruledIntervalNetPrice_nud.Enabled = OverruleProductPrice_cb.Checked
        OverruledVat_nud.Enabled = OverruleProductPrice_cb.Checked
    End Sub

    ''' <summary>
    ''' setSelectedCurrency runs first, so the labels and the table currency are updated before
    ''' computeTotals runs.
    ''' </summary>
    Private Sub Currency_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_combo.SelectedIndexChanged
        setSelectedCurrency()
        computeTotals()
    End Sub

    ''' <summary>
    ''' Acts only when an existing subscription is being edited. Saving goes through the Change
    ''' button instead of Save.
    ''' </summary>
    Private Sub setNewOrUpdate()
        If Not m_changingSubscription Is Nothing Then
            Save_btn.Enabled = False
            Change_Button.Enabled = True
            Change_Button.Visible = True
            m_currentSubscriptionId = m_changingSubscription.id
            Customer_combo.SelectedValue = m_changingSubscription.customer
            ' The currency comes from the user's default setting, not from the subscription.
            Currency_combo.SelectedValue = My.Settings.defaultCurrency
            PaymentType_combo.SelectedValue = m_changingSubscription.paymentType.Id
            StartDate_dtp.Value = m_changingSubscription.startDate
            SubsInterval_nud.Value = m_changingSubscription.intervalCount
            ' The interval-kind combos match on myKind, the ValueMember set in
            ' createListsOfIntervalKinds.
            SubsIntervalKind_cb.SelectedValue = m_changingSubscription.intervalKind.myKind
            SubsPeriod_nud.Value = m_changingSubscription.periodCount
            ToPayWithinDays_nud.Value = m_changingSubscription.toPayWithinDays
            InvoiceTimerKind_cb.SelectedValue = m_changingSubscription.autoInvoiceTimer.myKind
            AutoCreateInvoice_cb.Checked = m_changingSubscription.autoCreateInvoice
            IsTaxFree_cb.Checked = m_changingSubscription.taxFree
            InvoiceCreator_nud.Value = m_changingSubscription.autoInvoiceCount
            AutoInvoicePreAlert_nud.Value = m_changingSubscription.autoInvoicePreAlertCount
            AutoInvoicePreAlertKind_cb.SelectedValue = m_changingSubscription.autoInvoicePreAlertKind.myKind
            UseRemark_cb.Checked = m_changingSubscription.useRemark
            Remark_tb.Text = m_changingSubscription.remark
            OverruleProductPrice_cb.Checked = m_changingSubscription.overruleProdPrices
            OverruledPeriodNetPrice_nud.Value = m_changingSubscription.overruledPeriodNetPrice
            OverruledIntervalNetPrice_nud.Value = m_changingSubscription.overruledIntervalNetPrice
            OverruledVat_nud.Value = m_changingSubscription.overruledVat
            ' A direct debit of 0 means no link, and the checkbox is then left at its designer
            ' state. Otherwise the box is ticked before the matching debit is selected.
            If m_changingSubscription.directDebit <> 0 Then
                LinkToDirectDebit_cb.Checked = True
                AvailableDirectDebits_combo.SelectedValue = m_changingSubscription.directDebit
            End If
            ' Refills the product view with the edited subscription's id, replacing the fill done
            ' earlier in Load.
            Me.CompleteSubscriptionProductsViewTableAdapter.FillBySubscriptionId(Me.SimplyfactDBDataSet.CompleteSubscriptionProductsView, m_currentSubscriptionId)
        End If
    End Sub

#Region "menu"
    ''' <summary>
    ''' Rebuilds the customer list and the autocomplete codes from the Customers table, taking only
    ''' rows whose enabled column is True. New collections replace the references instead of
    ''' changing Main's shared ones. The first row that fails to load is logged and shown to the
    ''' user, and the loop stops there. Customers added up to that point are kept, and the code list
    ''' is still attached to the textbox.
    ''' </summary>
    Private Sub loadCurrentCustomers()
        Dim dt As New DataTable
        m_CurrentCustomers = New List(Of cTinyCustomer)
        m_customerCodeList = New AutoCompleteStringCollection
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        ' GetData returns its own table, separate from the dataset table filled on the line above.
        dt = Me.CustomersTableAdapter.GetData
        For Each datRow As DataRow In dt.Rows
            If datRow.Item("enabled") = True Then
                Try
                    m_CurrentCustomers.Add(New cTinyCustomer(datRow.Item("id"), datRow.Item("code")))
                    m_customerCodeList.Add(datRow.Item("code"))

                Catch ex As Exception
                    Main.err.appendError(ex, mMessages.translateEntry("<Error while loading current customers>"))
                    MessageBox.Show(mMessages.translateEntry("<Error while loading current customers>"))
                    Exit For
                End Try
            End If
        Next
        Me.CustomerCode_tb.AutoCompleteCustomSource = m_customerCodeList
    End Sub

    ''' <summary>
    ''' A defaultCurrency of 0 means no default is set, and the combo is left as it is. For example,
    ''' with a setting of 3 the combo selects currency id 3 and the labels show its symbol. If that
    ''' changes the index, the SelectedIndexChanged handler also runs.
    ''' </summary>
    Private Sub loadDefaultCurrency()
        If Currency_combo.Items.Count > 0 Then
            If My.Settings.defaultCurrency <> 0 Then
                Currency_combo.SelectedValue = My.Settings.defaultCurrency
                setSelectedCurrency()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each list holds Day(s), Weekday(s), Week(s), Month(s) and Year(s), in that order. Display
    ''' text comes from myName, and the stored value comes from myKind.
    ''' </summary>
    Public Sub createListsOfIntervalKinds()
        m_listOfIntervalKinds = New List(Of cIntervalKind)

        m_listOfIntervalKinds.Add(New cIntervalKind("Day(s)"))
        m_listOfIntervalKinds.Add(New cIntervalKind("Weekday(s)"))
        m_listOfIntervalKinds.Add(New cIntervalKind("Week(s)"))
        m_listOfIntervalKinds.Add(New cIntervalKind("Month(s)"))
        m_listOfIntervalKinds.Add(New cIntervalKind("Year(s)"))

        SubsIntervalKind_cb.DataSource = m_listOfIntervalKinds
        SubsIntervalKind_cb.ValueMember = "myKind"
        SubsIntervalKind_cb.DisplayMember = "myName"

        m_listOfIntervalKinds2 = New List(Of cIntervalKind)

        m_listOfIntervalKinds2.Add(New cIntervalKind("Day(s)"))
        m_listOfIntervalKinds2.Add(New cIntervalKind("Weekday(s)"))
        m_listOfIntervalKinds2.Add(New cIntervalKind("Week(s)"))
        m_listOfIntervalKinds2.Add(New cIntervalKind("Month(s)"))
        m_listOfIntervalKinds2.Add(New cIntervalKind("Year(s)"))

        AutoInvoicePreAlertKind_cb.DataSource = m_listOfIntervalKinds2
        AutoInvoicePreAlertKind_cb.ValueMember = "myKind"
        AutoInvoicePreAlertKind_cb.DisplayMember = "myName"

        m_listOfIntervalKinds3 = New List(Of cIntervalKind)

        m_listOfIntervalKinds3.Add(New cIntervalKind("Day(s)"))
        m_listOfIntervalKinds3.Add(New cIntervalKind("Weekday(s)"))
        m_listOfIntervalKinds3.Add(New cIntervalKind("Week(s)"))
        m_listOfIntervalKinds3.Add(New cIntervalKind("Month(s)"))
        m_listOfIntervalKinds3.Add(New cIntervalKind("Year(s)"))

        InvoiceTimerKind_cb.DataSource = m_listOfIntervalKinds3
        InvoiceTimerKind_cb.ValueMember = "myKind"
        InvoiceTimerKind_cb.DisplayMember = "myName"

    End Sub

    ''' <summary>
    ''' The labels show the translated "&lt;No default&gt;" text when nothing is selected (index -1)
    ''' or when the symbol lookup throws. changeTableToCurrency runs only after the symbol query
    ''' succeeds, because it sits after that query in the same Try. Both labels always show the same
    ''' text.
    ''' </summary>
    Private Sub setSelectedCurrency()
        Dim roepnaam As String = mMessages.translateEntry("<No default>")

        If Currency_combo.SelectedIndex >= 0 Then
            Try

                roepnaam = Me.CurrenciesTableAdapter.SelectSymbolByIdQuery(Currency_combo.SelectedValue)
                changeTableToCurrency()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<No default currency found>"))
                roepnaam = mMessages.translateEntry("<No default>")
            End Try
        End If
        CurrentCurrency_label.Text = roepnaam
        CurrentCurrency_2_label.Text = roepnaam
    End Sub
#End Region

End Class
