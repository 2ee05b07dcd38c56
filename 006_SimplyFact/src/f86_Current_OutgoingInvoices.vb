' Lists outgoing invoices in a Windows form, with grid columns, buttons, a context menu and two
' background workers declared here. On load, the form fills every lookup table from the database
' and sets the per-user settings folder. It then restores saved state, builds column titles and
' markable items, and applies defaults. Finally it tries to filter the invoice view to the
' bookyear that contains today. The first-load flag, the bookyear filter value and the filter
' buttons' enabled states are shared state that this load sequence sets in a fixed order.
Imports TemplateParser.TemplateParser
Imports TemplateInterface.TemplateInterface
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports ICSharpCode
Imports CarlosAg.ExcelXmlWriter
Imports Microsoft.Office.Interop

Partial Public Class f86_Current_OutgoingInvoices
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents grid columns and controls, so other partial parts of the form can attach handlers
    ''' to them with Handles clauses.
    ''' </summary>
    Friend WithEvents inv_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exp_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents payed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents payed_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PayTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percent_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amount_discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents prepaid_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid_amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prepaid_paytype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrepaidPaymentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxfree As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents use_remark As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents created_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents altered_datetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnabledDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dutable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_street As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_zip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_city As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents del_adress_country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customersince As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankaccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankiban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bankbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentmethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentterm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymentdiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paymenttax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancel_btn As System.Windows.Forms.Button
    Friend WithEvents Refresh_button As System.Windows.Forms.Button
    Friend WithEvents mail_button As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RC_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RC_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RC_Mail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_LastSendByMail As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ProductDiscount_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PrintSortedBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents PrintUnsortedBackgroundWorker As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Stays True while the Load handler restores state and builds columns. It is cleared just
    ''' before setDefaults, so code reached from setDefaults onward sees False.
    ''' </summary>
    Dim m_isFirstLoad As Boolean = True
    Dim m_printInvisibleRows As Boolean = False
    Dim m_changingFactor As Double = 1
    ''' <summary>
    ''' Set only when a bookyear for today is found on load; otherwise it keeps the Long default of
    ''' 0.
    ''' </summary>
    Dim m_bookyearToFilter As Long
    ''' <summary>
    ''' Not assigned by the constructor or the Load handler, so it starts at 0.
    ''' </summary>
    Dim m_customerToFilter As Long

    Dim sortIsFinished As Boolean = False
    Dim pdfIsPrinted As Boolean = False
    Dim ButtonsOverride As Boolean = False
    Dim cancelPrinting As Boolean = False
    Dim printIsCancelled As Boolean = False
    Dim selectedInvId As Long = 0
    Dim selectionFreezed As Boolean = False
    Dim dezeDir As String

    ''' <summary>
    ''' Both language files are taken from cGeneral when the instance is created, before the
    ''' constructor body runs, so mLang is already set when LoadCaptions is called.
    ''' </summary>
    Dim mLang As languageFile = cGeneral.languagefile
    Dim mMessages As languageFile = cGeneral.mMessages

    ''' <summary>
    ''' Captions can only be loaded after InitializeComponent, because LoadCaptions receives the
    ''' form and its controls must already exist.
    ''' </summary>
    Public Sub New()

        ' Dit gesprek is vereist voor de ontwerpfunctie.
        InitializeComponent()

        ' Voeg elke initialisering na de gesprek van InitializeComponent() toe.
        mLang.LoadCaptions(Me)

    End Sub

    ''' <summary>
    ''' Despite its name, this runs on the form's own Load event. It is the single startup path for
    ''' data, saved state and the initial filter.
    ''' </summary>
    Private Sub CustomerName_tb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creditnote_products is filled into SimplyfactDBDataSet1, while every other table goes
        ' into SimplyfactDBDataSet.
        Me.InvoiceRemindersTableAdapter.Fill(Me.SimplyfactDBDataSet.InvoiceReminders)
        Me.Creditnote_productsTableAdapter.Fill(Me.SimplyfactDBDataSet1.Creditnote_products)
        Me.Out_InvoiceTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Invoice)
        Me.PaymentTypesTableAdapter.Fill(Me.SimplyfactDBDataSet.PaymentTypes)
        Me.Out_ProductsTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_Products)
        Me.CurrenciesTableAdapter.Fill(Me.SimplyfactDBDataSet.Currencies)
        Me.CustomersTableAdapter.Fill(Me.SimplyfactDBDataSet.Customers)
        Me.BookyearsTableAdapter.Fill(Me.SimplyfactDBDataSet.Bookyears)
        ' Per-user roaming application data folder with a SimplyFact subfolder. It is assigned
        ' before the two deserialize calls, so any of them that reads dezeDir sees this path.
        dezeDir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
        deserializeCurrent()
        deserializeMarked()
        createCurrentColumnTitles()
        createMarkableItems()

        m_isFirstLoad = False

        setDefaults()

        ' No customer filter is active at startup, so there is nothing to clear.
        ClearFilterCustomer_button.Enabled = False

        ' Now.Date drops the time of day, so the bookyear lookup compares on the calendar date
        ' only.
        Dim dteToday As Date = Now.Date
        Dim dbBookYear As cBookyear = fetchBookyear(dteToday)

        ' AndAlso short-circuits, so Id is never read on Nothing. An Id of 0 or below is treated
        ' the same as no bookyear found.
        If Not dbBookYear Is Nothing AndAlso dbBookYear.Id > 0 Then

            ' The filter value is read back from the combo rather than from dbBookYear.Id. If the
            ' combo holds no item with that value, SelectedValue can be Nothing, and CLng(Nothing)
            ' yields 0.
            Bookyears_CB.SelectedValue = dbBookYear.Id
            m_bookyearToFilter = CLng(Bookyears_CB.SelectedValue)

            ' The filter is already in effect, so Apply is disabled and Clear is enabled before
            ' filterCurrentView runs.
            applyFilterBookyear_button.Enabled = False
            ClearFilterBookyear_button.Enabled = True
            filterCurrentView()
        Else
            ' Without a bookyear for today, the complete invoices view is filled unfiltered, and
            ' Clear stays disabled because no filter was applied.
            Me.Out_CompleteInvoicesViewTableAdapter.Fill(Me.SimplyfactDBDataSet.Out_CompleteInvoicesView)
            ClearFilterBookyear_button.Enabled = False
        End If


    End Sub

End Class
