' Main MDI window of an invoicing program that covers offers, orders, invoices, credit notes,
' subscriptions and stock. The constructor loads translated messages and captions and registers a
' handler for unhandled exceptions. Main_Load runs the update and logo checks, asks for the
' password, then starts the background workers and loads customers, bookyears and the due checks.
' Most menu items create a new child form and pass it to showChildForm, which hides the start
' panel and makes this window the form's parent; Start_btn brings the panel back. Code on other
' threads reaches the UI through the private delegates and Control.Invoke, as the once-a-minute
' network status timer does, and caught exceptions are logged through the shared err handler with
' a translated message.
Imports System.Threading
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Windows.Forms

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents CreditproductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpOldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAllDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateInstallGeneratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PausedSubscriptionProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Started from Main_Load after a successful login, and only when
    ''' My.Settings.checkForUpdatesOnStartup is set; RunWorkerAsync throws while a worker is still
    ''' busy, so starting it anywhere else needs an IsBusy check first.
    ''' </summary>
    Friend WithEvents UpdateBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEmployeeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlEmployeesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProtectionTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.protectionTableAdapter
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockViewInTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockQuantityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowUserConfigLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ModeBackgroundWorker, DBUpdateBackgroundWorker and TmpClearBackgroundWorker are each started
    ''' once by Main_Load right after login, and they run alongside the rest of Load.
    ''' </summary>
    Friend WithEvents ModeBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExtendedProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockOnDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Start_btn As System.Windows.Forms.ToolStripButton
    Friend WithEvents StartDateFixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TmpClearBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExportToAccountantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DBUpdateBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TmpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCPUIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportGeoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Created in Main_Load, not by the designer; a System.Timers.Timer without a
    ''' SynchronizingObject raises Elapsed on a thread-pool thread, which is why its handler goes
    ''' through Invoke.
    ''' </summary>
    Private WithEvents myStatusTimer As System.Timers.Timer
    ''' <summary>
    ''' paymentTableAdapter supplies the fallback id in checkExistingPaymenttypes.
    ''' </summary>
    Friend WithEvents paymentTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.PaymentTypesTableAdapter
    Friend WithEvents outinvTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.Out_InvoiceTableAdapter
    Friend WithEvents ddTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.directdebitsTableAdapter
    Friend WithEvents creditTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.CreditnrsTableAdapter
    Friend WithEvents outInvoiceWithRemindersTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.OutInvoiceWithRemindersTableAdapter
    Friend WithEvents GeodataTableAdapter As ZensaTo.simplyfactDBDataSetTableAdapters.GeodataTableAdapter

    ''' <summary>
    ''' Shared handler for exceptions that no code catches on any thread of the process; the
    ''' constructor registers it with the current AppDomain.
    ''' </summary>
    Private Shared Sub CurrentDomain_UnhandledException( _
      ByVal sender As Object, _
      ByVal e As System.UnhandledExceptionEventArgs)


        'This handler is called only when the common language runtime stops. 
        'catch the error object and convert it to an error object that can be displayed 
        Try
            ' Log the exception and display it to the user now, 
            ' because you will not be able to display the error later.
            Dim ex As Exception = _
                CType(e.ExceptionObject, Exception)
            ' Create an event source if one does not already exist.   
            Dim exMsg As String = "An application error occurred. " & _
           "Please contact the adminstrator with the following " & _
           "information:" & vbLf & vbLf

            ' SourceExists and CreateEventSource need rights on the event log registration; if
            ' either throws, control jumps to the outer Catch and nothing is logged or passed to
            ' cErrorHandler.
            If Not EventLog.SourceExists("SimplyFact") = True Then
                'The first time you call EventLog.WriteEntry with a new source 
                'identifier, the system uses the 
                'registry to register the event source with the Application event log.
                ' This may take from 5 seconds to a few minutes to complete. 
                EventLog.CreateEventSource("SimplyFact", "Application")
            End If
            ' Write an event to the event log.  
            Dim myEventLog As New EventLog
            myEventLog.Source = "SimplyFact"
            ' The entry joins the fixed header, the exception message and its stack trace,
            ' separated by blank lines made of vbLf pairs.
            myEventLog.WriteEntry(exMsg & _
   ex.Message & vbLf & vbLf & "Stack Trace:" & vbLf & _
                                   ex.StackTrace)


            ' This runs only after the event log write succeeds. The local err is a new handler,
            ' not the shared err property.
            Dim err As New cErrorHandler
            err.appendError(ex, "CRITICAL ERROR")
        Catch exc As Exception
            ' The Event Log can't be written to. Alert the user. 
            Try
                ' The application exits only on this path, after the message box; when logging
                ' succeeds, the handler returns without calling Application.Exit.
                MessageBox.Show("Fatal Non-UI Error. Could not write the error to the event log. Reason: " & exc.Message, "Fatal Non-UI Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)


            Finally
                ' Exit the program.
                Application.Exit()
            End Try
        End Try
    End Sub

    'used for referent user when logged in
    Public ReadOnly Property GeneralProps As cGeneral
        Get
            ' Created in the constructor and not replaced anywhere in this class.
            Return mGeneral
        End Get
    End Property

    Public ReadOnly Property currentDirectory As String
        Get
            ' Ends with the directory separator, so callers append a file name directly: a startup
            ' folder App gives App\ and then App\SimplyFactUpdater.exe.
            Return m_currentDirectory
        End Get
    End Property

    Public Property CurrentCustomers As List(Of cTinyCustomer)
        Get
            ' The list is returned and stored as is, so a change made through one reference is
            ' seen by every caller holding it.
            Return m_CurrentCustomers
        End Get
        Set(value As List(Of cTinyCustomer))
            m_CurrentCustomers = value
        End Set
    End Property

    Public Property customerCodeList As System.Windows.Forms.AutoCompleteStringCollection
        Get
            Return m_customerCodeList
        End Get
        Set(value As System.Windows.Forms.AutoCompleteStringCollection)
            m_customerCodeList = value
        End Set
    End Property

    ''' <summary>
    ''' One handler is shared by all code that goes through Main.err, created together with the
    ''' type; assigning err replaces it for later callers, while references taken earlier keep the
    ''' old one.
    ''' </summary>
    Private Shared m_err As New cErrorHandler
    Private mGeneral As cGeneral

    ''' <summary>
    ''' Methods here call appendError on it with the exception and a translated context text.
    ''' </summary>
    Public Shared Property err As cErrorHandler
        Get
            Return m_err
        End Get
        Set(value As cErrorHandler)
            m_err = value
        End Set
    End Property

#Region "Start"
    ''' <summary>
    ''' These signatures match the UI helpers below (ShowMessageBox, closeGeneralApplication,
    ''' closeApplication, loadTheRegForm, bringMeToFront, SetStatusText, SetProgress,
    ''' SetOnlineText), so other threads can run them on the UI thread through Control.Invoke, as
    ''' myStatusTimer_Elapsed does with SetOnlineText.
    ''' </summary>
    Private Delegate Sub ShowMessageBoxCall(ByVal whichText As String)
    Private Delegate Sub closeGeneralApplicationCall()
    Private Delegate Sub closeApplicationCall()
    Private Delegate Sub loadTheRegFormCall()
    Private Delegate Sub bringMeToFrontCall()
    Private Delegate Sub SetStatusTextInvoke(ByVal whichText As String)
    Private Delegate Sub SetProgressBarInvoke(ByVal whichStep As Integer)
    Private Delegate Sub SetOnlineTextInvoke(ByVal isOnline As Boolean)

    ''' <summary>
    ''' Added into Panel1 by Main_Load; Panel1 is hidden while child forms show and is made visible
    ''' again by Start_btn.
    ''' </summary>
    Private m_startPanel As StartPanel
    ''' <summary>
    ''' Set as the last step of Main_Load; closeGeneralApplication reads it to decide whether Close
    ''' can run at once or must wait for Shown.
    ''' </summary>
    Private m_isLoaded As Boolean

    Public Sub New()
        'language files and messages for this form and every form opened from it
        mGeneral = New cGeneral
        ' mMessages is read from cGeneral right after an instance is built, and every
        ' translateEntry call in this form goes through it.
        mMessages = cGeneral.mMessages
        ' the program folder with its separator: Mono looks for the libraries of a program started
        ' as "<folder>\<name>.exe" in the folder above
        m_currentDirectory = Application.StartupPath & IO.Path.DirectorySeparatorChar
        queuedMailMessages = New List(Of System.Net.Mail.MailMessage)
        ' Registered before InitializeComponent, so the handler is already in place while the
        ' designer code runs.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cGeneral.languagefile.LoadCaptions(Me)
    End Sub

    ''' <summary>
    ''' Order matters: the file checks and the start panel come before the password, and everything
    ''' after the login dialog runs only when it returned OK.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'program files first: live update, new version, language update, new logo
        checkLiveUpdate()
        checkVersion()
        checkLanguageFilesUpdate()
        checkNewLogo()

        'the start panel
        m_startPanel = New StartPanel
        ' The start panel fills Panel1 and is added before login, so it is already in place when
        ' the form first shows.
        m_startPanel.Dock = DockStyle.Fill
        Panel1.Controls.Add(m_startPanel)

        'the program is protected by a password
        Dim login As New LoginForm
        If login.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            ' m_isLoaded is still False at this point, so closeGeneralApplication defers Close
            ' until Shown; Exit Sub keeps the workers, the loading and the timer from starting.
            closeGeneralApplication()
            Exit Sub
        End If

        'registration mode, database updates, temp folder, updates
        ModeBackgroundWorker.RunWorkerAsync()
        DBUpdateBackgroundWorker.RunWorkerAsync()
        TmpClearBackgroundWorker.RunWorkerAsync()
        If My.Settings.checkForUpdatesOnStartup Then
            UpdateBackgroundWorker.RunWorkerAsync()
        End If

        If My.Settings.isFirstStart Then
            ' The flag is cleared before the prompt runs, so promptForDataClearance is offered
            ' only while the stored setting is still True.
            My.Settings.isFirstStart = False
            promptForDataClearance()
        End If

        ' Customers, bookyears and the PDF check run on the UI thread, in this order, while the
        ' workers started above are already running.
        loadCurrentCustomers()
        setAvailableBookyearsMenu()
        doPDFCheck()

        If My.Settings.checkSubscriptionsOnStartup Then
            checkSubscriptions()
        End If
        ' Overdue invoices are checked at every start; subscriptions only when the setting asks
        ' for it.
        checkForOverdueInvoices()

        'network status
        myStatusTimer = New System.Timers.Timer(60000)
        myStatusTimer.AutoReset = False
        myStatusTimer.Start()
        m_isLoaded = True
    End Sub

    Private Sub myStatusTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles myStatusTimer.Elapsed
        ' The network check runs on the timer thread so that a slow check does not block the UI;
        ' only the label update is marshalled.
        Dim isOnline As Boolean = My.Application.IsNetAvail()
        Try
            ' Invoke waits until SetOnlineText has finished on the UI thread; it throws once the
            ' form's handle is gone, and the handler then returns without restarting the timer,
            ' which ends the checks.
            Me.Invoke(New SetOnlineTextInvoke(AddressOf SetOnlineText), isOnline)
        Catch ex As Exception
            'the main form is closing
            Exit Sub
        End Try
        myStatusTimer.Start()
    End Sub

    Private Sub SetOnlineText(ByVal isOnline As Boolean)
        If isOnline Then
            OnlineLabel.Text = mMessages.translateEntry("<Online>")
        Else
            OnlineLabel.Text = mMessages.translateEntry("<Offline>")
        End If
    End Sub

    Private Sub SetStatusText(ByVal whichText As String)
        ToolStripStatusLabel.Text = whichText
    End Sub

    Private Sub SetProgress(ByVal whichStep As Integer)
        ' Clamps at Maximum: Value 90, Maximum 100 and whichStep 15 give 100, not 105, which the
        ' ProgressBar setter would reject with an exception.
        If ToolStripProgressBar1.Value + whichStep > ToolStripProgressBar1.Maximum Then
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Maximum
        Else
            ToolStripProgressBar1.Value += whichStep
        End If
    End Sub

    ''' <summary>
    ''' Plain message box whose signature matches ShowMessageBoxCall.
    ''' </summary>
    Private Sub ShowMessageBox(ByVal whichText As String)
        MessageBox.Show(whichText)
    End Sub

    Private Sub closeGeneralApplication()
        If m_isLoaded Then
            Me.Close()
        Else
            'Load is still running: the form closes once it is shown
            AddHandler Me.Shown, Sub() Me.Close()
        End If
    End Sub

    Private Sub closeApplication()
        ' Unlike closeGeneralApplication, this closes every open form through Application.Exit
        ' rather than only this window.
        Application.Exit()
    End Sub

    Private Sub loadTheRegForm()
        Dim regForm As New f_Registration_ds
        ' Modal, with this form as its owner.
        regForm.ShowDialog(Me)
    End Sub

    Private Sub bringMeToFront()
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows the release notes of the new version; True when they were shown.
    ''' </summary>
    Private Function handUpdate(ByVal oldVersion As String, ByVal newVersion As String) As Boolean
        Try
            ' The form receives both version strings; any exception while building or showing it
            ' is logged and turned into False, and the user sees nothing.
            Dim versionForm As New p_VersionUpdate(oldVersion, newVersion)
            versionForm.ShowDialog()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while showing the new version information>"))
            Return False
        End Try
        Return True
    End Function

    Private Sub setNewVersionInfo(ByVal whichVersion As String)
        Try
            ' CreateSubKey opens the key under HKEY_CURRENT_USER, or creates it if it is absent,
            ' so the first run needs no setup; failures are logged but not shown.
            Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
            regKey.SetValue("installedVersion", whichVersion)
            regKey.Close()
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while setting current installed version>"))
        End Try
    End Sub

    ''' <summary>
    ''' Starts the updater; forceUpdate makes it download without asking the server first.
    ''' </summary>
    Public Sub checkForUpdates(ByVal forceUpdate As Boolean)
        Try
            ' With forceUpdate the updater gets the single argument true; Process.Start does not
            ' wait, so this program keeps running beside it.
            If forceUpdate Then
                Process.Start(m_currentDirectory & "SimplyFactUpdater.exe", "true")
            Else
                Process.Start(m_currentDirectory & "SimplyFactUpdater.exe")
            End If
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while starting the updater>"))
            MessageBox.Show(mMessages.translateEntry("<Error while starting the updater>"))
        End Try
    End Sub

    Private Sub checkExistingPaymenttypes()
        ' A saved default that isValidPaymentType rejects is replaced by the id that the adapter's
        ' SelectFirstIdQuery returns.
        If Not isValidPaymentType(My.Settings.defaultPaymentType) Then
            My.Settings.defaultPaymentType = paymentTableAdapter.SelectFirstIdQuery
        End If
    End Sub

    Public Sub setAvailableBookyearsMenu()
        Try
            ' Refills the dataset's Bookyears table from the database; Main_Load calls it once,
            ' and because it is Public it can be run again later.
            Me.BookyearsTableAdapter1.Fill(Me.SimplyfactDBDataSet1.Bookyears)
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while loading the bookyears>"))
        End Try
    End Sub

    Private Sub showChildForm(ByVal whichForm As Form)
        ' Hiding Panel1 uncovers the MDI client area; each call shows a new instance, so clicking
        ' the same menu item twice opens two windows.
        Panel1.Visible = False
        whichForm.MdiParent = Me
        whichForm.Show()
    End Sub

    Private Function useSmallForms() As Boolean
        ' Small forms are chosen when checkScreenResolution(1024, 1000) returns False or the
        ' window itself is smaller: a 1280 by 960 window has Height < 1001 and gets the f86 forms
        ' even on a large screen.
        Return mc_general.checkScreenResolution(1024, 1000) = False OrElse Me.Width < 1025 OrElse Me.Height < 1001
    End Function

    Private Function activeTextBox() As TextBoxBase
        ' Starts at the active MDI child when there is one and walks down nested containers such
        ' as user controls to the innermost focused control; if that control is not a TextBoxBase,
        ' the result is Nothing.
        Dim activeCntrl As Control = Me.ActiveControl
        If Me.ActiveMdiChild IsNot Nothing Then activeCntrl = Me.ActiveMdiChild.ActiveControl
        While TypeOf activeCntrl Is ContainerControl AndAlso CType(activeCntrl, ContainerControl).ActiveControl IsNot Nothing
            activeCntrl = CType(activeCntrl, ContainerControl).ActiveControl
        End While
        Return TryCast(activeCntrl, TextBoxBase)
    End Function
#End Region

#Region "Menu"
    Private Sub Start_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_btn.Click
        ' Shows the start panel again above any open child forms.
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub

    Private Sub NewBookyearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBookyearToolStripMenuItem.Click, CurrentBookyearsToolStripMenuItem.Click
        ' Both the new and the current bookyear items open the same form.
        showChildForm(New f_Bookyear)
    End Sub

    ''' <summary>
    ''' The incoming invoice item and the stock input item both open the incoming invoice form.
    ''' </summary>
    Public Sub InvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceToolStripMenuItem.Click, InputStockToolStripMenuItem.Click
        showChildForm(New f_In_Invoice)
    End Sub

    Public Sub OffertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffertToolStripMenuItem.Click
        If useSmallForms() Then
            showChildForm(New f86_Offert)
        Else
            showChildForm(New f_Offert)
        End If
    End Sub

    Public Sub OrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderToolStripMenuItem.Click
        If useSmallForms() Then
            showChildForm(New f86_Order)
        Else
            showChildForm(New f_Order)
        End If
    End Sub

    Public Sub DeliveryNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryNoteToolStripMenuItem.Click
        'the program has no delivery note form (the menu item is hidden)
    End Sub

    Public Sub InvoiceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvoiceToolStripMenuItem1.Click
        If useSmallForms() Then
            showChildForm(New f86_Out_Invoice)
        Else
            showChildForm(New f_Out_Invoice)
        End If
    End Sub

    Private Sub WorkficheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkficheToolStripMenuItem.Click
        showChildForm(New f_WorkFiche)
    End Sub

    Public Sub CreditnoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditnoteToolStripMenuItem.Click
        If useSmallForms() Then
            showChildForm(New f86_Creditnote)
        Else
            showChildForm(New f_Creditnote)
        End If
    End Sub

    Public Sub SubscriptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptionToolStripMenuItem.Click
        showChildForm(New f_Subscription)
    End Sub

    Private Sub ExportToAccountantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToAccountantToolStripMenuItem.Click
        showChildForm(New f_Accountant_Mails)
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' Normal check: the updater starts without the force argument.
        checkForUpdates(False)
    End Sub

    Private Sub ChangeUpdateServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeUpdateServerToolStripMenuItem.Click
        Dim serverForm As New p_ChangeUpdateServer
        serverForm.ShowDialog()
    End Sub

    Private Sub ImportTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportTemplateToolStripMenuItem.Click
        Dim templateForm As New f_TemplateInstaller_ds
        templateForm.ShowDialog()
    End Sub

    Private Sub ImportGeoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportGeoToolStripMenuItem.Click
        showChildForm(New f_ImportGeoData)
    End Sub

    Public Sub AutoBackupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoBackupSettingsToolStripMenuItem.Click
        showChildForm(New f_AutoBackupSettings)
    End Sub

    Private Sub RecoverAutoBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoverAutoBackupToolStripMenuItem.Click
        showChildForm(New f_AutoBackupRestore)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click, RedoToolStripMenuItem.Click
        ' activeTextBox is evaluated twice; both calls walk down from the current focus, which
        ' does not change between them.
        If activeTextBox() IsNot Nothing Then activeTextBox.Undo()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If activeTextBox() IsNot Nothing Then activeTextBox.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If activeTextBox() IsNot Nothing Then activeTextBox.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If activeTextBox() IsNot Nothing Then activeTextBox.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If activeTextBox() IsNot Nothing Then activeTextBox.SelectAll()
    End Sub

    Public Sub new_CustomersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_CustomersToolStripMenuItem1.Click
        showChildForm(New f_Customer)
    End Sub

    Public Sub current_CustomersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles current_CustomersToolStripMenuItem1.Click
        showChildForm(New f_CurrentCustomers)
    End Sub

    Public Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        showChildForm(New f_Settings)
    End Sub

    Private Sub CountriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountriesToolStripMenuItem.Click
        showChildForm(New F_Country)
    End Sub

    Private Sub SectorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectorsToolStripMenuItem.Click
        showChildForm(New f_Sector)
    End Sub

    Private Sub BanksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BanksToolStripMenuItem.Click
        showChildForm(New f_Bank)
    End Sub

    Private Sub PaymentTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentTypesToolStripMenuItem.Click
        showChildForm(New f_PaymentType)
    End Sub

    Private Sub ContactTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactTypesToolStripMenuItem.Click
        showChildForm(New F_ContactType)
    End Sub

    Private Sub SetLogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLogoToolStripMenuItem.Click
        showChildForm(New f_Logo)
    End Sub

    Private Sub CurrenciesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrenciesToolStripMenuItem.Click
        showChildForm(New f_Currency)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Try
            ' Started by name through the shell; a failure is logged but not shown to the user.
            Process.Start("calc.exe")
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while starting the calculator>"))
        End Try
    End Sub

    Private Sub HolidaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HolidaysToolStripMenuItem.Click
        showChildForm(New f_Holidays)
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        'the current password first, as at the start
        Dim login As New LoginForm
        ' The current password is checked with the same LoginForm as at startup; any result other
        ' than OK stops here.
        If login.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim newPassword As String = InputBox(mMessages.translateEntry("<New password>"), mMessages.translateEntry("<Change password>"))
        ' InputBox returns an empty string on Cancel as well as on empty input, so both leave the
        ' password unchanged.
        If newPassword = "" Then Exit Sub
        Try
            Using connection As New SqlConnection(My.Settings.simplyfactDBConnectionString)
                connection.Open()
                ' The statement has no WHERE clause, so user_protection is set on every row of the
                ' protection table; the value goes in as a parameter, so quotes in the password
                ' need no escaping.
                Dim command As New SqlCommand("UPDATE protection SET user_protection = @user_protection", connection)
                ' The stored value is the ExitPass of a cEncrypt built from the new password, not
                ' the typed text.
                command.Parameters.AddWithValue("@user_protection", New cEncrypt(newPassword).ExitPass)
                command.ExecuteNonQuery()
            End Using
            ' Shown only after ExecuteNonQuery has returned; by then the Using block has closed
            ' the connection.
            MessageBox.Show(mMessages.translateEntry("<Password changed>"))
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while changing the password>"))
            MessageBox.Show(mMessages.translateEntry("<Error while changing the password>"))
        End Try
    End Sub

    Private Sub SendSMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendSMSToolStripMenuItem.Click
        showChildForm(New f_SMS)
    End Sub

    Public Sub CurrentIncomingInvoices_tsmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentIncomingInvoices_tsmi.Click
        showChildForm(New f_CurrentIncomingInvoices)
    End Sub

    Public Sub CurrentOutgoingInvoices_tsmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentOutgoingInvoices_tsmi.Click
        If useSmallForms() Then
            showChildForm(New f86_Current_OutgoingInvoices)
        Else
            showChildForm(New f_CurrentOutgoingInvoices)
        End If
    End Sub

    Private Sub CurrentOfferts_tsmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentOfferts_tsmi.Click
        showChildForm(New f_CurrentOfferts)
    End Sub

    Private Sub CurrentOrders_tsmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentOrders_tsmi.Click, SingleOrderToInvoiceToolStripMenuItem.Click
        showChildForm(New f_CurrentOrders)
    End Sub

    Private Sub MultipleOrdersToInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultipleOrdersToInvoiceToolStripMenuItem.Click
        ' Same list form as for single orders, with multipleOrders set before it is shown.
        showChildForm(New f_CurrentOrders With {.multipleOrders = True})
    End Sub

    Private Sub CurrentCreditNotes_tsmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentCreditNotes_tsmi.Click
        showChildForm(New f_CurrentCreditnotes)
    End Sub

    Public Sub CurrentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentToolStripMenuItem1.Click
        showChildForm(New f_CurrentSubscriptions)
    End Sub

    Private Sub LastCheckDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCheckDateToolStripMenuItem.Click
        Dim checkDateForm As New p_LastCheckDate
        checkDateForm.ShowDialog()
    End Sub

    Private Sub AllSubscriptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllSubscriptionsToolStripMenuItem.Click
        ' Runs on demand the same check that Main_Load runs when checkSubscriptionsOnStartup is
        ' set.
        checkSubscriptions()
    End Sub

    Private Sub SelectSubscriptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSubscriptionsToolStripMenuItem.Click
        showChildForm(New f_SubscriptionCheck)
    End Sub

    Private Sub ProductReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductReportToolStripMenuItem.Click
        showChildForm(New f_SubscriptionProductCheck)
    End Sub

    Private Sub PausedSubscriptionProductsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PausedSubscriptionProductsToolStripMenuItem.Click
        showChildForm(New f_Paused_SubscriptionProducts)
    End Sub

    Private Sub DirectDebitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectDebitsToolStripMenuItem.Click
        showChildForm(New f_DirectDebits)
    End Sub

    Private Sub AddEmployeeMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEmployeeMenuItem.Click
        showChildForm(New f_Employee)
    End Sub

    Private Sub ControlEmployeesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlEmployeesMenuItem.Click
        showChildForm(New f_CurrentEmployees)
    End Sub

    Public Sub NewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem1.Click
        showChildForm(New f_Supplier)
    End Sub

    Public Sub CurrentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentToolStripMenuItem.Click
        showChildForm(New f_CurrentSuppliers)
    End Sub

    Public Sub new_ProductsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_ProductsToolStripMenuItem.Click
        showChildForm(New f_Product)
    End Sub

    Public Sub current_ProductsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles current_ProductsToolStripMenuItem.Click
        showChildForm(New f_AllProducts)
    End Sub

    Public Sub ViewStockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewStockToolStripMenuItem.Click
        ' Opens the same form as the current products item.
        showChildForm(New f_AllProducts)
    End Sub

    Public Sub StockQuantityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockQuantityToolStripMenuItem.Click
        showChildForm(New f_StockQuantity)
    End Sub

    Public Sub StockOnDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockOnDateToolStripMenuItem.Click, StockViewInTimeToolStripMenuItem.Click
        ' Both stock history items open the same form.
        showChildForm(New f_StockHistory)
    End Sub

    Private Sub ExportDirectDebitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDirectDebitsToolStripMenuItem.Click
        showChildForm(New er_DirectDebits)
    End Sub

    Private Sub CreditNrsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditNrsToolStripMenuItem.Click
        showChildForm(New er_CreditNr)
    End Sub

    Private Sub OutgoingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutgoingToolStripMenuItem.Click
        showChildForm(New ReportForm)
    End Sub

    Private Sub NewMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMailToolStripMenuItem.Click, SubmitBugRequestToolStripMenuItem.Click
        ' Both the new mail item and the bug request item open a new mail form.
        showChildForm(New m_Mail)
    End Sub

    Private Sub ViewAdressBookMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAdressBookMenuItem.Click
        showChildForm(New m_EAdressBook)
    End Sub

    Private Sub ImportAdressBookMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportAdressBookMenuItem.Click
        showChildForm(New m_AdressBook_Import)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the assembly name and the full four-part version from My.Application.Info.
        MessageBox.Show(My.Application.Info.AssemblyName & " " & My.Application.Info.Version.ToString, mMessages.translateEntry("<About>"))
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        loadTheRegForm()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' MdiChildren returns an array, so closing forms inside the loop does not disturb the
        ' enumeration; a child that cancels its closing stays open.
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Visibility follows the item's Checked state at the moment of the click.
        Me.ToolStrip.Visible = Me.ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        Me.StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub AdminToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem1.Click
        Dim adminLogin As New f_AdminLogin
        ' The admin menu appears only after the admin login returns OK; Logout hides it again and
        ' changes nothing else here.
        If adminLogin.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AdminToolStripMenuItem.Visible = True
        End If
    End Sub

    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click
        AdminToolStripMenuItem.Visible = False
    End Sub

    Private Sub CustomersFromExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomersFromExcelToolStripMenuItem.Click
        showChildForm(New f_ImportCustomersXls)
    End Sub

    Private Sub FromXlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromXlsToolStripMenuItem.Click, ProductsFromExcelToolStripMenuItem.Click
        showChildForm(New f_ImportProductsXls)
    End Sub

    Private Sub DataViewInOutProductsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataViewInOutProductsToolStripMenuItem.Click
        showChildForm(New f_DataView)
    End Sub

    Private Sub BackupCenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupCenterToolStripMenuItem.Click
        Try
            ' Started from the program folder, like the updater; errors are logged and also shown.
            Process.Start(m_currentDirectory & "BackupCenter.exe")
        Catch ex As Exception
            err.appendError(ex, mMessages.translateEntry("<Error while starting the Backup Center>"))
            MessageBox.Show(mMessages.translateEntry("<Error while starting the Backup Center>"))
        End Try
    End Sub

    Private Sub ChangeSubscriptionPaymentDaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeSubscriptionPaymentDaysToolStripMenuItem.Click
        Dim paymentTermForm As New p_ChangeSubscriptionPaymentTerm
        paymentTermForm.ShowDialog()
    End Sub

    Private Sub CleanUpOldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanUpOldToolStripMenuItem.Click
        cleanUpOldSubscriptionData()
    End Sub

    Private Sub CreditproductsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditproductsToolStripMenuItem.Click
        showChildForm(New CreditProducts)
    End Sub

    Private Sub DeleteAllDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllDataToolStripMenuItem.Click
        deleteAllData()
    End Sub

    Private Sub TemplateInstallGeneratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplateInstallGeneratorToolStripMenuItem.Click
        Dim generatorForm As New PritaFen.TemplateInstallGenerator
        generatorForm.ShowDialog()
    End Sub

    Private Sub ShowUserConfigLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowUserConfigLocationToolStripMenuItem.Click
        ' Shows the path of the per-user local config file where user-scoped My.Settings values
        ' such as isFirstStart are stored.
        MessageBox.Show(System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath)
    End Sub

    Private Sub ExtendedProductToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtendedProductToolStripMenuItem.Click
        showChildForm(New f_ExtendedProduct)
    End Sub

    Private Sub StartDateFixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateFixToolStripMenuItem.Click
        showChildForm(New f_Admin_Startdatefix)
    End Sub

    Private Sub ViewCPUIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCPUIDToolStripMenuItem.Click
        ' Shows whatever hwInfo.GetProcessorId returns, unformatted.
        MessageBox.Show(hwInfo.GetProcessorId)
    End Sub
#End Region

End Class
