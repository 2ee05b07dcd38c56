''' <summary>
''' Payment reminder for one outgoing invoice: shows the invoice and the reminders sent for it,
''' stores a new reminder with its date and surcharge and opens the invoice's reminder PDF.
''' </summary>
Public Class f_Reminder
    Private mLang As languageFile
    Private mMessages As languageFile
    Private m_invoice As cOut_Invoice

    Public Sub New(ByVal whichInvoiceId As Long)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_invoice = New cOut_Invoice(whichInvoiceId)
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub f_Reminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' loadPropertiesById reports its own errors and loads the reminders with the invoice.
        m_invoice.loadPropertiesById()

        InvoiceNr_tb.Text = m_invoice.invoice_nr.ToString
        If m_invoice.completeCustomer IsNot Nothing Then Customer_tb.Text = m_invoice.completeCustomer.name
        InvoiceDate_tb.Text = m_invoice.invoice_date.ToShortDateString
        ExpirationDate_tb.Text = m_invoice.exp_date.ToShortDateString
        ToPay_tb.Text = Math.Round(m_invoice.InvoiceTotalToPay, My.Settings.default_dec_price).ToString
        DataGridView1.DataSource = m_invoice.listOfReminders
        ReminderDate_dtp.Value = Now.Date
    End Sub

    Private Sub Save_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_btn.Click
        Try
            InvoiceRemindersTableAdapter.Insert(ReminderDate_dtp.Value.Date, m_invoice.id, Surcharge_nud.Value)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while saving reminder>"))
            MessageBox.Show(mMessages.translateEntry("<Error while saving reminder>"))
            Exit Sub
        End Try

        ' The reminder is the invoice printed on its reminder layout.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim reminderFact As New FactObject(m_invoice.id, typeOfDoc.outgoing)
            Dim reminderPdf As New cToPDF(reminderFact)
            reminderPdf.pdfFunc(True, My.Settings.defaultUseEuroForm, My.Settings.defaultUseNewEuroForm, False, True)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating the reminder>"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating the reminder>"))
        End Try
        Me.Cursor = Cursors.Default

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_btn.Click
        Me.Close()
    End Sub

End Class
