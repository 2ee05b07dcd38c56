' A window that shows invoice reports. The user picks a report through one of seven link labels,
' narrows it by a date range, a customer and a paid filter, and the viewer redraws with each
' change. Every link handler loads a report definition into the viewer, sets the two selection
' flags and then calls setParameters. setParameters reads those flags and the input controls to
' build the parameter list the loaded report receives. The date pickers and the two combo boxes
' also call setParameters whenever they change, so the report always follows the current inputs.
Imports Microsoft.Reporting.WinForms
Imports ZensaTo

Public Class ReportForm

    ''' <summary>
    ''' Customer parameter, also built in advance by the customer-based link handlers when a value
    ''' is already selected; setParameters rebuilds it before use.
    ''' </summary>
    Dim selCust As ReportParameter
    ''' <summary>
    ''' Paid-filter parameter; only built and passed while usePaymentSelection is True.
    ''' </summary>
    Dim payFilter As ReportParameter
    Dim p As ReportParameter
    Dim t As ReportParameter
    ''' <summary>
    ''' Set when the form starts closing so that combo-box selection events raised during shutdown
    ''' do not rebuild and push parameters to the viewer.
    ''' </summary>
    Dim isClosing = False
    ''' <summary>
    ''' True only for the report definitions that take CustomerId_Parameter; setParameters reads it
    ''' to decide whether to validate and pass a customer.
    ''' </summary>
    Dim useCustomerSelection As Boolean = False
    ''' <summary>
    ''' True only for the paid-filter report; it enables gb_filter and adds Payed_Parameter in
    ''' setParameters.
    ''' </summary>
    Dim usePaymentSelection As Boolean = False

    Private Sub ReportForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        isClosing = True
    End Sub

    Private Sub ReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are loaded first so the form shows translated labels before any data appears.
        cGeneral.languagefile.LoadCaptions(Me)

        'load all data
        Me.Reporting_Compl_InvoiceAndProductsTableAdapter.Fill(Me.simplyfactDBDataSet.Reporting_Compl_InvoiceAndProducts)
        ' The Customers table fills the data that Customers_cb selects from.
        Me.CustomersTableAdapter.Fill(Me.simplyfactDBDataSet.Customers)
        Me.ReportViewer1.RefreshReport()

        ' If this changes the index, it raises cb_filterpayed_SelectedIndexChanged, which calls
        ' setParameters because isClosing is still False.
        Me.cb_filterpayed.SelectedIndex = 0
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        setParameters()
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        setParameters()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked

        ' Plain report with no customer or paid filter, so the customer combo is disabled and
        ' setParameters passes only the two dates.
        useCustomerSelection = False
        Me.Customers_cb.Enabled = False
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoices.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()


    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked

        useCustomerSelection = True
        Me.Customers_cb.Enabled = True
        ' SelectedValue can be Nothing before the customer list is bound, so the parameter is only
        ' built when a value exists.
        If Me.Customers_cb.SelectedValue IsNot Nothing Then
            selCust = New ReportParameter("CustomerId_Parameter", Me.Customers_cb.SelectedValue.ToString)
        End If
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesCustomer.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()
    End Sub

    Private Sub Customers_cb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Customers_cb.SelectedIndexChanged
        'when the customer is changed and we are not closing the form => set the parameters

        If Me.isClosing = False Then
            setParameters()
        End If

    End Sub

    ''' <summary>
    ''' Builds the parameter array from the two date pickers and, depending on the flags, the
    ''' customer and paid filter, then redraws the report. If customer selection is on but no valid
    ''' customer is chosen, it shows a message and passes only the dates.
    ''' </summary>
    Private Sub setParameters()
        'set parameters (dates and customer selector) and show results
        Dim useCustomerSelect = True
        Dim usePaySelect = False

        ' The start date passed is one day before the picker value: a picker set to day 10 sends
        ' day 9. The date is converted to text with VB's CType.
        p = New ReportParameter("Start_Date_Parameter", CType(Me.DateTimePicker1.Value.AddDays(-1), String))

        t = New ReportParameter("End_Date_Parameter", CType(Me.DateTimePicker2.Value, String))

        If (Me.useCustomerSelection = True) Then
            ' SelectedValue is compared late-bound. A customer id of 5 passes this check and
            ' becomes the text "5". A Nothing value compares as 0 and fails, so the message is
            ' shown.
            If Not (Me.Customers_cb.SelectedValue > 0) Then
                MessageBox.Show("No customer selected")
            Else
                ' usePaySelect becomes True only when a valid customer was found. It is this
                ' local, not the field, that decides whether selCust is added below.
                usePaySelect = True
                selCust = New ReportParameter("CustomerId_Parameter", Me.Customers_cb.SelectedValue.ToString)
            End If
        End If

        If Me.usePaymentSelection Then
            Me.gb_filter.Enabled = True
            ' Setting the index here raises cb_filterpayed_SelectedIndexChanged, which runs
            ' setParameters once more before this call continues with index 0.
            If Me.cb_filterpayed.SelectedIndex <= -1 Then
                Me.cb_filterpayed.SelectedIndex = 0
            End If
            ' The displayed text of the chosen item is sent as the parameter value.
            payFilter = New ReportParameter("Payed_Parameter", Me.cb_filterpayed.SelectedItem.ToString)
        Else
            ' Reports without a paid filter leave the filter group disabled, so its combo cannot
            ' trigger a refresh that means nothing to them.
            Me.gb_filter.Enabled = False
        End If

        If (usePaySelect = False) Then
            ' Only the date pair is sent when customer selection is off or no valid customer was
            ' chosen.
            Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {p, t})
        Else
            ' The local useCustomerSelect is always True, so this branch runs whenever
            ' usePaySelect is True.
            If (usePaySelect = useCustomerSelect) Then
                If Me.usePaymentSelection = True Then
                    ' The paid-filter report gets four parameters, adding Payed_Parameter built
                    ' above.
                    Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {p, t, selCust, payFilter})
                Else
                    Me.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {p, t, selCust})
                End If
            End If
        End If

        ' The viewer redraws only after the parameters are set, so it shows the filtered result.
        Me.ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Non-customer report: both flags are cleared, so setParameters sends dates only.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        useCustomerSelection = False
        Me.Customers_cb.Enabled = False
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesById3.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()

    End Sub

    ''' <summary>
    ''' Customer-based report: customer selection is turned on, but the paid filter stays off.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        useCustomerSelection = True
        Me.Customers_cb.Enabled = True
        If Me.Customers_cb.SelectedValue IsNot Nothing Then
            selCust = New ReportParameter("CustomerId_Parameter", Me.Customers_cb.SelectedValue.ToString)
        End If
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesCustAndPaymentMethod.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()

    End Sub

    ''' <summary>
    ''' Non-customer report, loaded with the same data source and refresh steps as the other
    ''' handlers.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        useCustomerSelection = False
        Me.Customers_cb.Enabled = False
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesByPaymentAndId.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()

    End Sub

    ''' <summary>
    ''' Non-customer report: the customer combo is disabled and only the dates are passed.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        useCustomerSelection = False
        Me.Customers_cb.Enabled = False
        usePaymentSelection = False

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesAllCustomer.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()
    End Sub

    ''' <summary>
    ''' The only handler that turns on both flags, so setParameters sends dates, customer and paid
    ''' filter.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked

        useCustomerSelection = True
        Me.Customers_cb.Enabled = True
        If Me.Customers_cb.SelectedValue IsNot Nothing Then
            selCust = New ReportParameter("CustomerId_Parameter", Me.Customers_cb.SelectedValue.ToString)
        End If
        usePaymentSelection = True

        'clear the report
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'add needed datasource and the report file
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("simplyfactDBDataSet_Reporting_Compl_InvoiceAndProducts", CType(Me.Reporting_Compl_InvoiceAndProductsBindingSource, Object)))
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "SimplyFact.rep_OutInvoicesByCustomerIfPayed.rdlc"

        'refresh report
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

        'set the (new) selected parameters
        setParameters()

    End Sub

    ''' <summary>
    ''' The same closing guard as the customer combo. It is also reached when setParameters itself
    ''' resets the index to 0.
    ''' </summary>
    Private Sub cb_filterpayed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_filterpayed.SelectedIndexChanged
        If Me.isClosing = False Then
            setParameters()
        End If
    End Sub
End Class
