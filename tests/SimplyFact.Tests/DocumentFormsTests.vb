Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The document jobs of SimplyFact through their own forms, opened as the main window's menu items
''' open them (a new form as MDI child), with the SQL Server stand-in behind the connection
''' strings. The forms run in an application domain of their own, on one thread: Mono's WinForms
''' keeps state of the first thread that showed a window.
''' </summary>
<Collection("registry")>
Public Class DocumentFormsTests

    ''' <summary>
    ''' Work for the UI thread, taken one item at a time in the order added, so two jobs never drive
    ''' forms at once.
    ''' </summary>
    Private Shared ReadOnly UiWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Shared fields initialise in declaration order. UiWork must already exist when this thread
    ''' starts reading it.
    ''' </summary>
    Private Shared ReadOnly UiThread As Thread = StartUiThread()
    ' A database of their own: the list forms show every row, other classes' rows too.
    Private Shared ReadOnly Database As New SqlStandIn()
    ''' <summary>
    ''' Must stay after Database, because CreateDomain reads Database.ConnectionString. Reordering
    ''' the two would pass Nothing to the domain.
    ''' </summary>
    Private Shared ReadOnly Domain As AppDomain = CreateDomain()

    Private Shared Function StartUiThread() As Thread
        ' GetConsumingEnumerable blocks while the queue is empty, and CompleteAdding is never
        ' called, so the thread waits for work for the life of the process. Being a background
        ' thread, it does not keep the process alive.
        Dim t As New Thread(Sub()
                                For Each work As Action In UiWork.GetConsumingEnumerable()
                                    work()
                                Next
                            End Sub)
        t.IsBackground = True
        ' WinForms windows and dialogs expect a single-threaded apartment, and the apartment can
        ' only be set before Start.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Shared Function CreateDomain() As AppDomain
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' The domain loads SimplyFact.exe and its libraries from the test folder. It reads its
        ' settings' defaults from the program's own config file rather than the test runner's.
        Dim setup As New AppDomainSetup() With {.ApplicationBase = dir, .ConfigurationFile = Path.Combine(dir, "SimplyFact.exe.config")}
        Dim d As AppDomain = AppDomain.CreateDomain("SimplyFactDocuments", Nothing, setup)
        ' Only a string crosses into the domain. StartProgram and Scalar read it back there with
        ' GetData("connection").
        d.SetData("connection", Database.ConnectionString)
        Return d
    End Function

    ''' <summary>Runs a job (a Shared Sub of this class) in the program's domain on the UI thread.</summary>
    Private Shared Sub RunJob(ByVal job As String)
        ' Catches only a failure to cross into the domain. A job's own exceptions are caught by
        ' Dispatch and come back as the "failure" text instead.
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        UiWork.Add(Sub()
                       Try
                           ' The job name and a cleared failure are set before each call, so a
                           ' previous job's failure is never reported twice.
                           Domain.SetData("job", job)
                           Domain.SetData("failure", Nothing)
                           ' Dispatch is Shared, so the callback carries no instance of this class
                           ' across the domain boundary.
                           Domain.DoCallBack(AddressOf Dispatch)
                       Catch ex As Exception
                           failure = ex
                       Finally
                           ' Set in Finally so the waiting test thread is released even when the
                           ' call throws.
                           done.Set()
                       End Try
                   End Sub)
        ' Waits at most 120000 ms, that is two minutes. A job stuck on a dialog that no handler
        ' answers then fails with "did not end" instead of hanging the run.
        Assert.True(done.Wait(120000), job & " did not end")
        If failure IsNot Nothing Then Throw New Exception(job & " failed", failure)
        ' The inner failure comes back as text, the exception string plus the message boxes seen,
        ' so no exception object has to cross the domain boundary.
        Dim inner As String = CStr(Domain.GetData("failure"))
        If inner IsNot Nothing Then Throw New Exception(job & " failed: " & inner)
    End Sub

    ''' <summary>
    ''' Each test only names its job. NameOf keeps the string in step with the method's name, which
    ''' Dispatch looks up by reflection.
    ''' </summary>
    <Fact> Public Sub OfferIsMadeWithAProductFromTheProductPicker()
        RunJob(NameOf(OfferJob))
    End Sub

    <Fact> Public Sub SmallOfferKeepsTheProductsConfirmedBeforeACancelledOne()
        RunJob(NameOf(SmallOfferJob))
    End Sub

    <Fact> Public Sub OfferLineKeepsTheNetPriceAsShown()
        RunJob(NameOf(OfferPriceJob))
    End Sub

    <Fact> Public Sub OfferListConvertsAnOfferToAnOrder()
        RunJob(NameOf(OfferToOrderJob))
    End Sub

    <Fact> Public Sub OrderIsMadeWithAnItemFromStock()
        RunJob(NameOf(OrderJob))
    End Sub

    <Fact> Public Sub OrderListConvertsAnOrderToAnInvoice()
        RunJob(NameOf(OrderToInvoiceJob))
    End Sub

    <Fact> Public Sub OrderListConvertsAnOrderToAnInvoiceWithADatePrefixOfNoParts()
        RunJob(NameOf(OrderToInvoiceDatePrefixJob))
    End Sub

    <Fact> Public Sub OrderListMakesNoInvoiceWhenTheNumberIsDeclined()
        RunJob(NameOf(OrderToInvoiceNoNumberJob))
    End Sub

    <Fact> Public Sub OutgoingInvoiceIsMadeWithAnItemFromStock()
        RunJob(NameOf(OutgoingInvoiceJob))
    End Sub

    <Fact> Public Sub IncomingInvoiceIsMadeWithAProductFromTheProductPicker()
        RunJob(NameOf(IncomingInvoiceJob))
    End Sub

    <Fact> Public Sub ReminderIsStoredForAnInvoice()
        RunJob(NameOf(ReminderJob))
    End Sub

    <Fact> Public Sub CreditNoteCreditsALineOfAnInvoice()
        RunJob(NameOf(CreditNoteJob))
    End Sub

    <Fact> Public Sub WorkFicheIsSavedAndChanged()
        RunJob(NameOf(WorkFicheJob))
    End Sub

    <Fact> Public Sub SubscriptionIsMadeWithAProductFromTheProductPicker()
        RunJob(NameOf(SubscriptionJob))
    End Sub

    <Fact> Public Sub CreditorNumberIsAdded()
        RunJob(NameOf(CreditNumberJob))
    End Sub

    <Fact> Public Sub DirectDebitMandateIsAdded()
        RunJob(NameOf(DirectDebitJob))
    End Sub

    <Fact> Public Sub PaymentTermOfAllSubscriptionsIsChanged()
        RunJob(NameOf(PaymentTermJob))
    End Sub

    <Fact> Public Sub OutgoingInvoiceListMarksAnInvoicePaid()
        RunJob(NameOf(OutgoingListJob))
    End Sub

    <Fact> Public Sub SmallOutgoingInvoiceListTotalsInAnotherCurrency()
        RunJob(NameOf(OutgoingTotalsJob))
    End Sub

    <Fact> Public Sub IncomingInvoiceListDeletesAnInvoiceWithItsProducts()
        RunJob(NameOf(IncomingListJob))
    End Sub

    <Fact> Public Sub CreditNoteListDeletesACreditNoteWithItsLines()
        RunJob(NameOf(CreditNoteListJob))
    End Sub

    <Fact> Public Sub SubscriptionListDeletesASubscriptionWithItsProducts()
        RunJob(NameOf(SubscriptionListJob))
    End Sub

    <Fact> Public Sub SubscriptionCheckCreatesTheInvoicesDue()
        RunJob(NameOf(SubscriptionCheckJob))
    End Sub

    <Fact> Public Sub SubscriptionCheckCreatesTheInvoicesDueWithADatePrefixOfNoParts()
        RunJob(NameOf(SubscriptionCheckDatePrefixJob))
    End Sub

    <Fact> Public Sub DirectDebitExportListsTheMonthsDebits()
        RunJob(NameOf(DirectDebitExportJob))
    End Sub

    ' ------------------------------------------------------------------------------------------
    ' Everything below runs in the program's domain.
    ' ------------------------------------------------------------------------------------------

    Private Shared s_Program As Assembly
    ''' <summary>
    ''' These Shared fields exist separately in each application domain. Only the program domain's
    ''' copies are ever set, by Dispatch and the code it calls; the test domain's copies stay
    ''' Nothing.
    ''' </summary>
    Private Shared s_Container As Form
    ''' <summary>
    ''' Texts of the message boxes answered and of unhandled UI exceptions. They are added to a
    ''' job's failure report.
    ''' </summary>
    Private Shared s_Messages As List(Of String)
    ''' <summary>
    ''' Form type name to the handler for the next dialog of that type. AnswerDialogs removes an
    ''' entry when it uses it, so each registration answers one dialog.
    ''' </summary>
    Private Shared s_Dialogs As Dictionary(Of String, Action(Of Form))
    ''' <summary>
    ''' The answer given to Yes/No and Yes/No/Cancel boxes. Dispatch resets it to Yes before each
    ''' job.
    ''' </summary>
    Private Shared s_YesNo As DialogResult

    Private Shared Sub Dispatch()
        Try
            ' Reset for every job, so a handler a job left unused or a No answer does not reach
            ' the next job.
            s_Messages = New List(Of String)
            s_Dialogs = New Dictionary(Of String, Action(Of Form))
            s_YesNo = DialogResult.Yes
            ' The program starts once per domain. s_Program is assigned partway through
            ' StartProgram, so after a failure it is cleared; the next job then starts the program
            ' again instead of using a half-set one.
            If s_Program Is Nothing Then
                Try
                    StartProgram()
                Catch
                    s_Program = Nothing
                    Throw
                End Try
            End If
            ' a window of its own for each job's forms
            If s_Container IsNot Nothing Then s_Container.Close()
            s_Container = New Form() With {.IsMdiContainer = True, .Width = 1280, .Height = 1024}
            s_Container.Show()
            ' The job is looked up by the name stored in "job". The flags are NonPublic and Static
            ' because jobs are Private Shared. Reflection wraps a job's exception in a
            ' TargetInvocationException, whose ToString still includes the inner one.
            GetType(DocumentFormsTests).GetMethod(CStr(AppDomain.CurrentDomain.GetData("job")), BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        Catch ex As Exception
            ' The message boxes noted so far are added to the report, since they often carry the
            ' program's reason for refusing a save.
            AppDomain.CurrentDomain.SetData("failure", ex.ToString() & vbNewLine & "messages: " & String.Join(" | ", s_Messages))
        End Try
    End Sub

    ''' <summary>The program's settings pointed at the stand-in and its main window's customer
    ''' lists loaded.</summary>
    Private Shared Sub StartProgram()
        ' the program folder as the installer registers it (ending with its separator), and the English language files there
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(InstallDir.Key)
            ' Trimming first and then appending gives exactly one trailing separator, whether or
            ' not BaseDirectory already ended with one.
            key.SetValue("InstallPath", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar)
        End Using
        ' the settings read the current directory, which a test before may have removed
        Try
            ' The read alone is the check; the value itself is not used.
            Dim current As String = Environment.CurrentDirectory
        Catch ex As IOException
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        End Try
        ' s_Program is set here, before the settings and the main window, which is why Dispatch
        ' clears it when a later step fails.
        s_Program = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SimplyFact.exe"))
        Dim connection As String = CStr(AppDomain.CurrentDomain.GetData("connection"))
        For Each program As Assembly In {s_Program, GetType(ZensaTo.simplyfactDBDataSet).Assembly}
            Dim settings As ApplicationSettingsBase = ProgramSettings(program)
            settings("simplyfactDBConnectionString") = connection
            If program Is s_Program Then settings("language") = "English"
        Next
        ' Unhandled exceptions on the UI thread reach this handler instead of the default error
        ' dialog. Each one is noted in s_Messages.
        AddHandler Application.ThreadException, Sub(sender, e) s_Messages.Add("exception: " & e.Exception.ToString())
        ' A WinForms timer ticks on the UI thread whenever messages are pumped, including inside a
        ' modal dialog's loop or DoEvents. Every 100 ms it can therefore answer a dialog that a
        ' click left open.
        Dim answer As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler answer.Tick, AddressOf AnswerDialogs
        answer.Start()
        ' the main window is not shown here; its lists are loaded through its own handle
        Dim handle As IntPtr = CType(MainWindow(), Form).Handle
        ' Invoke is this class's reflection helper, not Control.Invoke.
        Call Invoke(MainWindow(), "loadCurrentCustomers")
    End Sub

    Private Shared Function ProgramSettings(ByVal program As Assembly) As ApplicationSettingsBase
        ' Takes the first type named MySettings whose namespace ends in "My", for example
        ' SimplyFact.My.MySettings. First throws if an assembly has none.
        Dim settingsType As Type = program.GetTypes().First(Function(t) t.Name = "MySettings" AndAlso t.Namespace IsNot Nothing AndAlso t.Namespace.EndsWith("My"))
        Return CType(settingsType.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
    End Function

    ''' <summary>Message boxes are noted and answered Yes/OK; other dialogs by the job's handler.</summary>
    Private Shared Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' Iterates over a copy, because setting a DialogResult closes a modal form and so changes
        ' OpenForms during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Hidden forms, such as the main window whose handle was created but which was never
            ' shown, are skipped.
            If Not open.Visible Then Continue For
            Dim name As String = open.GetType().Name
            ' A message box form of the WinForms in use. Its text and button kind are read from
            ' private fields when they exist; otherwise the title and OK are taken.
            If name = "MessageBoxForm" Then
                Dim field As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                s_Messages.Add(If(field Is Nothing, open.Text, CStr(field.GetValue(open))))
                Dim buttons As FieldInfo = open.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim kind As MessageBoxButtons = If(buttons Is Nothing, MessageBoxButtons.OK, CType(buttons.GetValue(open), MessageBoxButtons))
                ' Setting DialogResult closes the modal box. Yes/No and Yes/No/Cancel boxes get
                ' s_YesNo; every other kind, such as OK/Cancel, gets OK.
                open.DialogResult = If(kind = MessageBoxButtons.YesNo OrElse kind = MessageBoxButtons.YesNoCancel, s_YesNo, DialogResult.OK)
            ElseIf open IsNot s_Container AndAlso s_Dialogs.ContainsKey(name) Then
                Dim handler As Action(Of Form) = s_Dialogs(name)
                Dim dialog As Form = open
                ' Removed before the handler runs, so the next tick cannot hand the same dialog
                ' over again. A handler that must answer a later dialog of the same type registers
                ' itself anew.
                s_Dialogs.Remove(name)
                ' after this tick, so that the message boxes the handler raises are answered too
                dialog.BeginInvoke(New MethodInvoker(Sub() handler(dialog)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' My.Forms creates the default Main instance on first access and returns the same one
    ''' afterwards. The handle and loadCurrentCustomers therefore act on one window.
    ''' </summary>
    Private Shared Function MainWindow() As Object
        Dim project As Type = s_Program.GetType("SimplyFact.My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static).GetValue(Nothing)
        Return forms.GetType().GetProperty("Main").GetValue(forms)
    End Function

    ''' <summary>A new form of the program, opened as the main window opens its menu items' forms.</summary>
    Private Shared Function OpenChild(ByVal formName As String, ByVal ParamArray args As Object()) As Form
        ' Activator picks the constructor matching args. For example, f_Reminder is given an
        ' invoice id, and f_Out_Invoice a loaded cOut_Invoice to edit.
        Dim frm As Form = CType(Activator.CreateInstance(s_Program.GetType("SimplyFact." & formName), args), Form)
        frm.MdiParent = s_Container
        frm.Show()
        ' Lets the form's Load and first layout events run before the job reads or sets its
        ' controls.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Walks from the form's type to its bases, trying a property first and then a field at each
    ''' level. This finds designer controls by name whether they are declared as a WithEvents
    ''' property or a plain field.
    ''' </summary>
    Private Shared Function Ctl(ByVal frm As Object, ByVal name As String) As Object
        Dim t As Type = frm.GetType()
        While t IsNot Nothing
            Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(frm)
            Dim f As FieldInfo = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(frm)
            t = t.BaseType
        End While
        Throw New MissingMemberException(frm.GetType().Name, name)
    End Function

    Private Shared Function Invoke(ByVal target As Object, ByVal method As String, ByVal ParamArray args As Object()) As Object
        ' Looks up instance methods only, by name, of any visibility.
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Private Shared Sub Click(ByVal frm As Object, ByVal button As String)
        ' When the click opens a modal dialog, PerformClick returns only once the dialog closes;
        ' meanwhile the timer answers it. DoEvents then runs the work the click posted.
        CType(Ctl(frm, button), Button).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Scalar(ByVal sql As String, ByVal ParamArray values As Object()) As Object
        Using con As New SqlConnection(CStr(AppDomain.CurrentDomain.GetData("connection")))
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            ' Values bind by position to @p0, @p1 and so on. One placeholder can appear twice in
            ' the SQL, as @p1 does in NewStock.
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' Gives the first column of the first row. An INSERT gives Nothing, which the callers
            ' ignore.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A customer of its own for a job, known to the main window's customer lists.</summary>
    Private Shared Function NewCustomer(ByVal code As String) As Long
        ' A customer with a payment term of 30 days, named "Customer " & code, the name the list
        ' filters search for, such as "Customer SL1".
        Scalar("INSERT INTO Customers (enabled, code, name, dutable, customersince, paymentmethod, paymentterm) VALUES (1, @p0, @p1, 0, @p2, 1, 30)", code, "Customer " & code, Today)
        ' The main window's lists are reloaded so the new customer is among them before a job
        ' opens its form.
        Call Invoke(MainWindow(), "loadCurrentCustomers")
        ' MAX(id) picks the newest customer of that code, so a job run again in the same database
        ' gets its own new row.
        Return CLng(Scalar("SELECT MAX(id) FROM Customers WHERE code = @p0", code))
    End Function

    Private Shared Function NewProduct(ByVal code As String, ByVal inPrice As Double, ByVal outPrice As Double) As Long
        ' The product is taxed at 21 in and out and named "Product " & code, the name the pickers
        ' are searched with. The prices given become netinprice and netoutprice.
        Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES (@p0, '', @p1, '', @p2, 21, @p3, 21, 0, 0, 0, 0)", code, "Product " & code, inPrice, outPrice)
        Return CLng(Scalar("SELECT MAX(id) FROM Products WHERE code = @p0", code))
    End Function

    ''' <summary>Picks the product in the product picker with a quantity and confirms.</summary>
    Private Shared Sub PickProduct(ByVal productName As String, ByVal quantity As Decimal)
        ' Runs when the picker shows, not now. The search text must match the product's name as
        ' NewProduct stores it.
        s_Dialogs("f_SelectProduct") = Sub(picker)
                                             CType(Ctl(picker, "Search_tb"), TextBox).Text = productName
                                             CType(Ctl(picker, "Quantity_nud"), NumericUpDown).Value = quantity
                                             Click(picker, "OK_Button")
                                         End Sub
    End Sub

    ''' <summary>Items in stock: an incoming invoice of a supplier of its own with one line.</summary>
    Private Shared Function NewStock(ByVal code As String, ByVal product As Long, ByVal quantity As Double) As Long
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, @p0, @p1, 0, @p2)", code, "Supplier " & code, Today)
        Dim supplier As Long = CLng(Scalar("SELECT MAX(id) FROM Suppliers WHERE code = @p0", code))
        Scalar("INSERT INTO In_Invoice (inv_nr, supplier, inv_date, payed, paydate, paytype, exp_date) VALUES (1, @p0, @p1, 0, @p1, 1, @p1)", supplier, Today)
        Dim invoice As Long = CLng(Scalar("SELECT MAX(id) FROM In_Invoice WHERE supplier = @p0", supplier))
        ' The stock line costs 10, with the quantity given. Its In_Products id is what order and
        ' invoice lines store as in_prod_id.
        Scalar("INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES (@p0, @p1, '', 21, '', 0, @p2, 10)", product, invoice, quantity)
        Return CLng(Scalar("SELECT MAX(id) FROM In_Products WHERE inv_id = @p0", invoice))
    End Function

    ''' <summary>An outgoing invoice of the customer with one line of the stock item.</summary>
    Private Shared Function NewInvoice(ByVal customer As Long, ByVal stock As Long, ByVal quantity As Double) As Long
        ' The number 900000 + customer id keeps invoice numbers apart between customers; customer
        ' 12, for example, gets 900012. The invoice is dated 40 days back and due 10 days back.
        Scalar("INSERT INTO Out_Invoice (inv_nr, customer, inv_date, exp_date, payed, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_paytype) VALUES (@p0, @p1, @p2, @p3, 0, 1, 0, 0, 0, 0, '', 0, 1)", 900000 + customer, customer, Today.AddDays(-40), Today.AddDays(-10))
        Dim invoice As Long = CLng(Scalar("SELECT MAX(id) FROM Out_Invoice WHERE customer = @p0", customer))
        ' One line at 25 and 21 tax, linked to the stock item.
        Scalar("INSERT INTO Out_Products (inv_id, in_prod_id, quantity, out_price, out_tax, remark, discount_amount, discount_percent) VALUES (@p0, @p1, @p2, 25, 21, '', 0, 0)", invoice, stock, quantity)
        Return invoice
    End Function

    Private Shared Sub SelectRow(ByVal grid As DataGridView, ByVal column As String, ByVal value As Long)
        For Each row As DataGridViewRow In grid.Rows
            ' Compares ids as Long, so a cell holding an Integer or a Decimal id still matches.
            If CLng(row.Cells(column).Value) = value Then
                grid.ClearSelection()
                ' CurrentCell is set to the first visible cell, because a hidden cell cannot be
                ' made current. The row is also marked Selected, so the forms find it either way.
                grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                row.Selected = True
                Application.DoEvents()
                Return
            End If
        Next
        ' A missing row fails with the column and the value sought, not at a later click on the
        ' wrong row.
        Throw New InvalidOperationException("no row " & column & " = " & value)
    End Sub

    ''' <summary>Picks the stock item of the product in the item picker with a quantity and confirms.</summary>
    Private Shared Sub PickItem(ByVal productName As String, ByVal quantity As Decimal)
        s_Dialogs("f_NewSelectOutProduct") = Sub(picker)
                                                   CType(Ctl(picker, "Search_tb"), TextBox).Text = productName
                                                   ' Lets the list filter on the typed text before the
                                                   ' quantity is set and OK is clicked.
                                                   Application.DoEvents()
                                                   CType(Ctl(picker, "Quantity_nud"), NumericUpDown).Value = quantity
                                                   Click(picker, "OK_Button")
                                               End Sub
    End Sub

    ' The jobs -------------------------------------------------------------------------------

    Private Shared Sub OfferJob()
        Dim customer As Long = NewCustomer("OFF1")
        NewProduct("OFFP", 10, 25)
        Dim offer As Form = OpenChild("f_Offert")
        ' The combo's value is the customer id from NewCustomer.
        CType(Ctl(offer, "Customer_combo"), ComboBox).SelectedValue = customer
        PickProduct("Product OFFP", 3)
        ' After the picker, a sell dialog opens for the picked product and is confirmed with its
        ' defaults.
        s_Dialogs("p_ProdSellItem") = Sub(sell) Click(sell, "OK_Button")
        ' The click opens the picker modally. The timer hands the picker and then the sell dialog
        ' to their handlers before the click returns.
        Click(offer, "AddExistingProduct_btn")
        Click(offer, "Save_btn")

        Dim offerId As Long = CLng(Scalar("SELECT MAX(id) FROM Offert WHERE customer = @p0", customer))
        Assert.Equal(3.0, CDbl(Scalar("SELECT quantity FROM Offert_Products WHERE offert_id = @p0", offerId)))
        ' 25 is the product's net out price from NewProduct, kept because the sell dialog was
        ' confirmed unchanged.
        Assert.Equal(25.0, CDbl(Scalar("SELECT net_out_price FROM Offert_Products WHERE offert_id = @p0", offerId)))
    End Sub

    Private Shared Sub SmallOfferJob()
        Dim customer As Long = NewCustomer("SOF1")
        Dim kept As Long = NewProduct("SOFA", 10, 25)
        NewProduct("SOFB", 10, 30)
        Dim offer As Form = OpenChild("f86_Offert")
        CType(Ctl(offer, "Customer_combo"), ComboBox).SelectedValue = customer
        ' two products picked; the first one's sell dialog confirmed, the second one's cancelled
        s_Dialogs("f_SelectProduct") = Sub(picker)
                                             For Each name As String In {"Product SOFA", "Product SOFB"}
                                                 CType(Ctl(picker, "Search_tb"), TextBox).Text = name
                                                 Application.DoEvents()
                                                 Click(picker, "Add_btn")
                                             Next
                                             Click(picker, "OK_Button")
                                         End Sub
        s_Dialogs("p_ProdSellItem") = Sub(sell)
                                            ' The entry was removed when the first sell dialog was
                                            ' handed over. Registering Cancel here, before
                                            ' clicking OK, makes the second product's dialog get
                                            ' Cancel.
                                            s_Dialogs("p_ProdSellItem") = Sub(second) Click(second, "Cancel_Button")
                                            Click(sell, "OK_Button")
                                        End Sub
        ' The products tab is brought forward before the add button is clicked.
        CType(Ctl(offer, "TabControl1"), TabControl).SelectedTab = CType(Ctl(offer, "tab_products"), TabPage)
        Click(offer, "AddExistingProduct_btn")
        Click(offer, "Save_btn")

        Dim offerId As Long = CLng(Scalar("SELECT MAX(id) FROM Offert WHERE customer = @p0", customer))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Offert_Products WHERE offert_id = @p0", offerId)))
        ' Only the first product, SOFA, is stored; the cancelled SOFB adds no line.
        Assert.Equal(kept, CLng(Scalar("SELECT prod_id FROM Offert_Products WHERE offert_id = @p0", offerId)))
    End Sub

    Private Shared Sub OfferPriceJob()
        Dim customer As Long = NewCustomer("OFF2")
        NewProduct("OFFQ", 10, 25)
        Dim offer As Form = OpenChild("f_Offert")
        CType(Ctl(offer, "Customer_combo"), ComboBox).SelectedValue = customer
        PickProduct("Product OFFQ", 1)
        ' a net price typed with five decimals, which the box shows as 10.0001
        s_Dialogs("p_ProdSellItem") = Sub(sell)
                                          CType(Ctl(sell, "nud_out_PricePerPiece"), NumericUpDown).Value = 10.00005D
                                          Click(sell, "OK_Button")
                                      End Sub
        Click(offer, "AddExistingProduct_btn")
        Click(offer, "Save_btn")

        Dim offerId As Long = CLng(Scalar("SELECT MAX(id) FROM Offert WHERE customer = @p0", customer))
        ' With precision 4, both values are rounded to four places, so the stored price must come
        ' out as 10.0001, the value the box shows.
        Assert.Equal(10.0001, CDbl(Scalar("SELECT net_out_price FROM Offert_Products WHERE offert_id = @p0", offerId)), 4)
    End Sub

    Private Shared Sub OfferToOrderJob()
        Dim customer As Long = NewCustomer("OTO1")
        Dim product As Long = NewProduct("OTOP", 10, 25)
        Scalar("INSERT INTO Offert (customer, offert_date, exp_date, percent_discount, amount_discount, taxfree, use_remark, remark) VALUES (@p0, @p1, @p1, 0, 0, 0, 0, '')", customer, Today)
        Dim offerId As Long = CLng(Scalar("SELECT MAX(id) FROM Offert WHERE customer = @p0", customer))
        ' One line of 2 at 25, with in_prod_id 0, since an offer line names a product rather than
        ' a stock item.
        Scalar("INSERT INTO Offert_Products (prod_id, offert_id, quantity, net_out_price, out_tax, remark, in_prod_id) VALUES (@p0, @p1, 2, 25, 21, '', 0)", product, offerId)
        Dim list As Form = OpenChild("f_CurrentOfferts")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", offerId)
        ' Conversion records the new order's id in the offer's order_id, which the assertions read
        ' back.
        Click(list, "Convert_btn")

        Dim orderId As Long = CLng(Scalar("SELECT order_id FROM Offert WHERE id = @p0", offerId))
        Assert.Equal(customer, CLng(Scalar("SELECT customer FROM [Order] WHERE id = @p0", orderId)))
        Assert.Equal(2.0, CDbl(Scalar("SELECT quantity FROM Order_Products WHERE order_id = @p0 AND prod_id = @p1", orderId, product)))

        ' An offer with an amount discount of 10: the list's total takes it off (2 x 25 - 10 net
        ' plus 10.5 VAT), and converted while a currency of factor 2 is shown, the order keeps 10
        Scalar("INSERT INTO Offert (customer, offert_date, exp_date, percent_discount, amount_discount, taxfree, use_remark, remark) VALUES (@p0, @p1, @p1, 0, 10, 0, 0, '')", customer, Today)
        Dim discounted As Long = CLng(Scalar("SELECT MAX(id) FROM Offert WHERE customer = @p0", customer))
        Scalar("INSERT INTO Offert_Products (prod_id, offert_id, quantity, net_out_price, out_tax, remark, in_prod_id) VALUES (@p0, @p1, 2, 25, 21, '', 0)", product, discounted)
        ' A currency of value 2, created only for this part and deleted in the Finally.
        Scalar("INSERT INTO Currencies (name, symbol, value) VALUES ('Offer Double', 'OD', 2)")
        Dim currency As Long = CLng(Scalar("SELECT MAX(id) FROM Currencies WHERE name = 'Offer Double'"))
        Try
            Dim list2 As Form = OpenChild("f_CurrentOfferts")
            SelectRow(CType(Ctl(list2, "DataGridView1"), DataGridView), "theId", offerId)
            ' SelectRow clears the selection each time, so only the discounted offer ends up
            ' selected. Selecting the first offer beforehand makes this selection a change of row.
            SelectRow(CType(Ctl(list2, "DataGridView1"), DataGridView), "theId", discounted)
            ' Read before the currency is chosen. 2 x 25 = 50, less 10 gives 40 net, plus 10.5 VAT
            ' (21% of the 50 before the discount), making 50.5.
            Assert.Equal(50.5, CDbl(CType(Ctl(list2, "totalInclVat_tb"), TextBox).Text))
            CType(Ctl(list2, "Currency_combo"), ComboBox).SelectedValue = currency
            Application.DoEvents()
            Click(list2, "Convert_btn")
            Dim discountedOrder As Long = CLng(Scalar("SELECT order_id FROM Offert WHERE id = @p0", discounted))
            ' The order keeps the discount of 10 as stored, not the amount as shown in the
            ' factor-2 currency.
            Assert.Equal(10.0, CDbl(Scalar("SELECT amount_discount FROM [Order] WHERE id = @p0", discountedOrder)))
        Finally
            ' Removed even on failure, because the list forms of later jobs share this database
            ' and would offer the currency.
            Scalar("DELETE FROM Currencies WHERE id = @p0", currency)
        End Try
    End Sub

    Private Shared Sub OrderJob()
        Dim customer As Long = NewCustomer("ORD1")
        Dim product As Long = NewProduct("ORDP", 10, 25)
        Dim stock As Long = NewStock("ORDS", product, 5)
        Dim order As Form = OpenChild("f_Order")
        CType(Ctl(order, "Customer_combo"), ComboBox).SelectedValue = customer
        PickItem("Product ORDP", 2)
        Click(order, "AddExistingItem_btn")
        Click(order, "Save_btn")

        Dim orderId As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", customer))
        Assert.Equal(stock, CLng(Scalar("SELECT in_prod_id FROM Order_Products WHERE order_id = @p0", orderId)))
        Assert.Equal(2.0, CDbl(Scalar("SELECT quantity FROM Order_Products WHERE order_id = @p0", orderId)))
    End Sub

    Private Shared Sub OrderToInvoiceJob()
        Dim customer As Long = NewCustomer("OTI1")
        Dim product As Long = NewProduct("OTIP", 10, 25)
        Dim stock As Long = NewStock("OTIS", product, 5)
        ' An order not yet delivered or invoiced: delivered, deliverynote_id and invoice_id are
        ' all 0.
        Scalar("INSERT INTO [Order] (customer, order_date, expectation_date, percent_discount, amount_discount, taxfree, use_remark, remark, delivered, deliverynote_id, invoice_id, prepaid, isprepaid, prepaid_date, prepaid_paymenttype) VALUES (@p0, @p1, @p1, 0, 0, 0, 0, '', 0, 0, 0, 0, 0, @p1, 1)", customer, Today)
        Dim orderId As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", customer))
        Scalar("INSERT INTO Order_Products (prod_id, in_prod_id, order_id, quantity, net_out_price, out_tax, remark) VALUES (@p0, @p1, @p2, 3, 25, 21, '')", product, stock, orderId)
        Dim list As Form = OpenChild("f_CurrentOrders")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", orderId)
        Click(list, "Convert_Invoice_btn")

        ' Conversion sets the order's invoice_id to the new invoice.
        Dim invoiceId As Long = CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", orderId))
        Assert.Equal(customer, CLng(Scalar("SELECT customer FROM Out_Invoice WHERE id = @p0", invoiceId)))
        Assert.Equal(3.0, CDbl(Scalar("SELECT quantity FROM Out_Products WHERE inv_id = @p0 AND in_prod_id = @p1", invoiceId, stock)))

        ' An order with an amount discount of 10, converted while a currency of factor 2 is shown:
        ' the invoice keeps 10
        Dim stock2 As Long = NewStock("OTIS2", product, 5)
        Scalar("INSERT INTO [Order] (customer, order_date, expectation_date, percent_discount, amount_discount, taxfree, use_remark, remark, delivered, deliverynote_id, invoice_id, prepaid, isprepaid, prepaid_date, prepaid_paymenttype) VALUES (@p0, @p1, @p1, 0, 10, 0, 0, '', 0, 0, 0, 0, 0, @p1, 1)", customer, Today)
        Dim discounted As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", customer))
        Scalar("INSERT INTO Order_Products (prod_id, in_prod_id, order_id, quantity, net_out_price, out_tax, remark) VALUES (@p0, @p1, @p2, 3, 25, 21, '')", product, stock2, discounted)
        Scalar("INSERT INTO Currencies (name, symbol, value) VALUES ('Order Double', 'RD', 2)")
        Dim currency As Long = CLng(Scalar("SELECT MAX(id) FROM Currencies WHERE name = 'Order Double'"))
        Try
            Dim list2 As Form = OpenChild("f_CurrentOrders")
            ' Here the currency is chosen before the row is selected, the reverse of the offer
            ' list.
            CType(Ctl(list2, "Currency_combo"), ComboBox).SelectedValue = currency
            Application.DoEvents()
            SelectRow(CType(Ctl(list2, "DataGridView1"), DataGridView), "theId", discounted)
            Click(list2, "Convert_Invoice_btn")
            Dim discountedInvoice As Long = CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", discounted))
            Assert.Equal(10.0, CDbl(Scalar("SELECT amount_discount FROM Out_Invoice WHERE id = @p0", discountedInvoice)))
        Finally
            Scalar("DELETE FROM Currencies WHERE id = @p0", currency)
        End Try
    End Sub

    Private Shared Sub OrderToInvoiceDatePrefixJob()
        ' WithNumbering puts the numbering settings in place for this job only and restores them
        ' afterwards.
        WithNumbering(s_DatePrefixOfNoParts, AddressOf OrderToInvoiceDatePrefix)
    End Sub

    Private Shared Sub OrderToInvoiceDatePrefix()
        Dim customer As Long = NewCustomer("ODP1")
        ' an invoice of today numbered above 1
        Dim orderId As Long = NewOrderAfterInvoice41(customer, "ODP")
        Dim list As Form = OpenChild("f_CurrentOrders")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", orderId)
        Click(list, "Convert_Invoice_btn")

        Dim invoiceId As Long = CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", orderId))
        Dim number As Long = CLng(Scalar("SELECT inv_nr FROM Out_Invoice WHERE id = @p0", invoiceId))
        ' The number must come after 41, not restart at 1 under a date prefix of no parts. The
        ' count of 1 shows that no other invoice shares it.
        Assert.True(number > 41, "invoice number " & number)
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Out_Invoice WHERE inv_nr = @p0", number)))
    End Sub

    Private Shared Sub OrderToInvoiceNoNumberJob()
        ' Settings > numbering: a fixed count of 1 digit, which the last number 41 passes; the
        ' user declines the proposed last + 1
        WithNumbering(New Dictionary(Of String, Object) From {{"myNumUseCustomPrefix", False}, {"myNumUseFixCount", True}, {"myNumFixCount", 1L}, {"myNumUseDatePrefix", False}}, AddressOf OrderToInvoiceNoNumber)
    End Sub

    Private Shared Sub OrderToInvoiceNoNumber()
        Dim customer As Long = NewCustomer("ONN1")
        Dim orderId As Long = NewOrderAfterInvoice41(customer, "ONN")
        Dim list As Form = OpenChild("f_CurrentOrders")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", orderId)
        ' Answers No to the Yes/No box that proposes last + 1.
        s_YesNo = DialogResult.No
        Click(list, "Convert_Invoice_btn")

        ' "the invoice has not been saved": no invoice numbered 0, the order not converted
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Out_Invoice WHERE customer = @p0 AND inv_nr = 0", customer)))
        ' invoice_id stays 0, so the order is still unconverted.
        Assert.Equal(0L, CLng(Scalar("SELECT invoice_id FROM [Order] WHERE id = @p0", orderId)))
    End Sub

    ''' <summary>
    ''' Runs a job with the numbering settings given, as Settings > numbering sets them, and puts
    ''' the earlier values back after it.
    ''' </summary>
    Private Shared Sub WithNumbering(ByVal values As Dictionary(Of String, Object), ByVal job As Action)
        Dim settings As ApplicationSettingsBase = ProgramSettings(s_Program)
        ' Earlier values are saved under the same names before any is changed. The Finally
        ' restores them even when the job fails, so later jobs run with the numbering they expect.
        Dim saved As Dictionary(Of String, Object) = values.Keys.ToDictionary(Function(n) n, Function(n) settings(n))
        Try
            For Each value As KeyValuePair(Of String, Object) In values
                settings(value.Key) = value.Value
            Next
            job()
        Finally
            For Each value As KeyValuePair(Of String, Object) In saved
                settings(value.Key) = value.Value
            Next
        End Try
    End Sub

    ' Settings > numbering: a date prefix with neither years, months nor days
    Private Shared ReadOnly s_DatePrefixOfNoParts As New Dictionary(Of String, Object) From {{"myNumUseCustomPrefix", False}, {"myNumUseFixCount", False}, {"myNumUseDatePrefix", True}, {"myNumDateUseYears", False}, {"myNumDateUseMonths", False}, {"myNumDateUseDays", False}}

    ''' <summary>
    ''' An order of one stock item for the customer, whose invoice of today is numbered 41; gives
    ''' the order's id. The stock's product and item are coded code &amp; "P" and code &amp; "S".
    ''' </summary>
    Private Shared Function NewOrderAfterInvoice41(ByVal customer As Long, ByVal code As String) As Long
        ' With code "ODP", for example, the product is "ODPP" and the stock "ODPS".
        Dim stock As Long = NewStock(code & "S", NewProduct(code & "P", 10, 25), 5)
        ' This customer's invoice numbered 41 and dated today, the last number the conversion must
        ' follow.
        Scalar("INSERT INTO Out_Invoice (inv_nr, customer, inv_date, exp_date, payed, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_paytype) VALUES (41, @p0, @p1, @p1, 0, 1, 0, 0, 0, 0, '', 0, 1)", customer, Today)
        Scalar("INSERT INTO [Order] (customer, order_date, expectation_date, percent_discount, amount_discount, taxfree, use_remark, remark, delivered, deliverynote_id, invoice_id, prepaid, isprepaid, prepaid_date, prepaid_paymenttype) VALUES (@p0, @p1, @p1, 0, 0, 0, 0, '', 0, 0, 0, 0, 0, @p1, 1)", customer, Today)
        Dim orderId As Long = CLng(Scalar("SELECT MAX(id) FROM [Order] WHERE customer = @p0", customer))
        ' The line's prod_id is read from the stock item, so the order line names the same product
        ' as its stock.
        Scalar("INSERT INTO Order_Products (prod_id, in_prod_id, order_id, quantity, net_out_price, out_tax, remark) VALUES (@p0, @p1, @p2, 1, 25, 21, '')", CLng(Scalar("SELECT prod_id FROM In_Products WHERE id = @p0", stock)), stock, orderId)
        Return orderId
    End Function

    Private Shared Sub OutgoingInvoiceJob()
        Dim customer As Long = NewCustomer("OUT1")
        Dim product As Long = NewProduct("OUTP", 10, 25)
        Dim stock As Long = NewStock("OUTS", product, 5)
        Dim invoice As Form = OpenChild("f_Out_Invoice")
        CType(Ctl(invoice, "Customer_combo"), ComboBox).SelectedValue = customer
        PickItem("Product OUTP", 4)
        Click(invoice, "AddExistingItem_btn")
        Click(invoice, "Save_btn")

        Dim invoiceId As Long = CLng(Scalar("SELECT MAX(id) FROM Out_Invoice WHERE customer = @p0", customer))
        Assert.Equal(4.0, CDbl(Scalar("SELECT quantity FROM Out_Products WHERE inv_id = @p0 AND in_prod_id = @p1", invoiceId, stock)))
        ' 25 is the product's net out price.
        Assert.Equal(25.0, CDbl(Scalar("SELECT out_price FROM Out_Products WHERE inv_id = @p0", invoiceId)))

        ' The line split to serials, each typed longer than the stock's serial column holds, after
        ' another item came into stock: no line is linked to that other item
        Dim other As Long = NewStock("OUTS2", product, 1)
        ' An existing invoice is loaded and handed to the form's constructor, which opens the form
        ' on that invoice.
        Dim loaded As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cOut_Invoice"), invoiceId)
        Call Invoke(loaded, "loadPropertiesById")
        Dim edit As Form = OpenChild("f_Out_Invoice", loaded)
        SelectRow(CType(Ctl(edit, "DataGridView1"), DataGridView), "id", CLng(Scalar("SELECT id FROM Out_Products WHERE inv_id = @p0", invoiceId)))
        Dim serial As Action(Of Form) = Nothing
        ' The handler re-registers itself before answering, so every serial dialog the split
        ' opens, one after another, gets a 60-character serial.
        serial = Sub(box)
                     s_Dialogs("Form") = serial
                     box.Controls.OfType(Of TextBox).First().Text = New String("7"c, 60)
                     ' The dialog's AcceptButton confirms it as Enter would.
                     box.AcceptButton.PerformClick()
                 End Sub
        s_Dialogs("Form") = serial
        Click(edit, "SplitToSerial_btn")
        ' Removed afterwards so no later plain Form is answered by this handler.
        s_Dialogs.Remove("Form")
        ' No invoice line refers to the stock item added after the invoice was made.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Out_Products WHERE in_prod_id = @p0", other)))
    End Sub

    Private Shared Sub IncomingInvoiceJob()
        NewProduct("INP", 12, 25)
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, 'INS', 'Supplier INS', 0, @p0)", Today)
        Dim supplier As Long = CLng(Scalar("SELECT MAX(id) FROM Suppliers WHERE code = 'INS'"))
        Dim invoice As Form = OpenChild("f_In_Invoice")
        ' Mono leaves the filled payment type list without a selection: the user picks one
        CType(Ctl(invoice, "PaymentType_combo"), ComboBox).SelectedIndex = 0
        CType(Ctl(invoice, "Supplier_combo"), ComboBox).SelectedValue = supplier
        ' The invoice number that the second part gives to another supplier as well.
        CType(Ctl(invoice, "In_InvoiceNr_nud"), NumericUpDown).Value = 4711
        PickProduct("Product INP", 6)
        Click(invoice, "AddExistingItem_btn")
        Click(invoice, "Save_btn")

        Dim invoiceId As Long = CLng(Scalar("SELECT MAX(id) FROM In_Invoice WHERE supplier = @p0 AND inv_nr = 4711", supplier))
        Assert.Equal(6.0, CDbl(Scalar("SELECT quantity FROM In_Products WHERE inv_id = @p0", invoiceId)))
        ' 12 is the product's net in price.
        Assert.Equal(12.0, CDbl(Scalar("SELECT net_in_price FROM In_Products WHERE inv_id = @p0", invoiceId)))

        ' changed to a supplier that already has an invoice 4711: refused, as on a new invoice
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, 'INS2', 'Supplier INS2', 0, @p0)", Today)
        Dim other As Long = CLng(Scalar("SELECT MAX(id) FROM Suppliers WHERE code = 'INS2'"))
        Scalar("INSERT INTO In_Invoice (inv_nr, supplier, inv_date, payed, paydate, paytype, exp_date) VALUES (4711, @p0, @p1, 0, @p1, 1, @p1)", other, Today)
        Dim list As Form = OpenChild("f_CurrentIncomingInvoices")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", invoiceId)
        Click(list, "Edit_button")
        ' The list opens its edit form as an MDI child. The earlier new-invoice form is also still
        ' open, so the edit form is the last f_In_Invoice whose Change_Button is visible.
        Dim edit As Form = s_Container.MdiChildren.Last(Function(f) f.GetType().Name = "f_In_Invoice" AndAlso CType(Ctl(f, "Change_Button"), Button).Visible)
        CType(Ctl(edit, "PaymentType_combo"), ComboBox).SelectedIndex = 0
        CType(Ctl(edit, "Supplier_combo"), ComboBox).SelectedValue = other
        Click(edit, "Change_Button")
        ' The supplier is unchanged, so the change to a supplier that already has 4711 was
        ' refused.
        Assert.Equal(supplier, CLng(Scalar("SELECT supplier FROM In_Invoice WHERE id = @p0", invoiceId)))
    End Sub

    Private Shared Sub ReminderJob()
        Dim customer As Long = NewCustomer("REM1")
        Dim stock As Long = NewStock("REMS", NewProduct("REMP", 10, 25), 5)
        Dim invoiceId As Long = NewInvoice(customer, stock, 1)
        ' The reminder form is opened directly for the invoice id.
        Dim reminder As Form = OpenChild("f_Reminder", invoiceId)
        CType(Ctl(reminder, "Surcharge_nud"), NumericUpDown).Value = 7.5D
        Click(reminder, "Save_btn")

        Assert.Equal(7.5, CDbl(Scalar("SELECT surcharge FROM InvoiceReminders WHERE out_inv_id = @p0", invoiceId)))
        ' The form closes itself after saving.
        Assert.True(reminder.IsDisposed)
    End Sub

    Private Shared Sub CreditNoteJob()
        Dim customer As Long = NewCustomer("CRN1")
        Dim stock As Long = NewStock("CRNS", NewProduct("CRNP", 10, 25), 5)
        Dim invoiceId As Long = NewInvoice(customer, stock, 3)
        Dim creditnote As Form = OpenChild("f_Creditnote")
        CType(Ctl(creditnote, "Customer_combo"), ComboBox).SelectedValue = customer
        ' The invoice from NewInvoice sold 3 of the stock item.
        CType(Ctl(creditnote, "OutInvoice_combo"), ComboBox).SelectedValue = invoiceId
        CType(Ctl(creditnote, "Quantity_nud"), NumericUpDown).Value = 2
        Click(creditnote, "AddItem_btn")
        ' more than was sold is refused
        Click(creditnote, "AddItem_btn")
        CType(Ctl(creditnote, "DiscountAmount_nud"), NumericUpDown).Value = 10
        Click(creditnote, "Save_btn")

        Dim creditnoteId As Long = CLng(Scalar("SELECT MAX(id) FROM Creditnotes WHERE customer = @p0", customer))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Creditnote_products WHERE creditnote_id = @p0", creditnoteId)))
        Assert.Equal(2.0, CDbl(Scalar("SELECT quantity FROM Creditnote_products WHERE creditnote_id = @p0", creditnoteId)))
        Assert.Equal(25.0, CDbl(Scalar("SELECT net_price FROM Creditnote_products WHERE creditnote_id = @p0", creditnoteId)))
        ' the amount discount comes off the total, on the form as on the printed credit note
        Dim loaded As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cCreditnote"), creditnoteId)
        Call Invoke(loaded, "loadPropertiesById")
        ' 2 x 25 = 50, less the amount discount of 10, gives 40.
        Assert.Equal(40.0, CDbl(Ctl(loaded, "TotalNetWithDiscount")), 2)
        ' The total shown on the form is compared with the loaded credit note's TotalAll rounded
        ' to two places.
        Assert.Equal(Math.Round(CDbl(Ctl(loaded, "TotalAll")), 2), CDbl(CType(Ctl(creditnote, "TotalAll_tb"), TextBox).Text), 2)
    End Sub

    Private Shared Sub WorkFicheJob()
        Dim customer As Long = NewCustomer("WF1")
        Dim fiche As Form = OpenChild("f_WorkFiche")
        CType(Ctl(fiche, "Customer_combo"), ComboBox).SelectedValue = customer
        CType(Ctl(fiche, "ProblemDescription_tb"), TextBox).Text = "Printer jams"
        ' Saving first creates the fiche; Change then updates that same record.
        Click(fiche, "Save_btn")
        CType(Ctl(fiche, "ProvidedSolution_tb"), TextBox).Text = "Roller replaced"
        Click(fiche, "Change_Button")

        Assert.Equal("Roller replaced", CStr(Scalar("SELECT problem_solution FROM Workfiche WHERE customer = @p0 AND problem_description = 'Printer jams'", customer)))
    End Sub

    Private Shared Sub SubscriptionJob()
        Dim customer As Long = NewCustomer("SUB1")
        NewProduct("SUBP", 10, 30)
        Dim subscription As Form = OpenChild("f_Subscription")
        CType(Ctl(subscription, "Customer_combo"), ComboBox).SelectedValue = customer
        For Each combo As String In {"PaymentType_combo", "SubsIntervalKind_cb", "AutoInvoicePreAlertKind_cb", "InvoiceTimerKind_cb"}
            ' Each list is given its first entry, as on the incoming invoice.
            CType(Ctl(subscription, combo), ComboBox).SelectedIndex = 0
        Next
        PickProduct("Product SUBP", 2)
        Click(subscription, "AddExistingItem_btn")
        Click(subscription, "Save_btn")

        Dim subscriptionId As Long = CLng(Scalar("SELECT MAX(id) FROM Subscriptions WHERE customer = @p0", customer))
        Assert.Equal(2.0, CDbl(Scalar("SELECT quantity FROM Subscription_Products WHERE subscription_id = @p0", subscriptionId)))
        ' 30 is the product's net out price.
        Assert.Equal(30.0, CDbl(Scalar("SELECT net_price FROM Subscription_Products WHERE subscription_id = @p0", subscriptionId)))
    End Sub

    Private Shared Sub CreditNumberJob()
        Dim numbers As Form = OpenChild("er_CreditNr")
        CType(Ctl(numbers, "Creditnr_tb"), TextBox).Text = "CR-4711"
        CType(Ctl(numbers, "Iban_tb"), TextBox).Text = "BE71096123456769"
        Click(numbers, "Add_btn")

        Assert.Equal("BE71096123456769", CStr(Scalar("SELECT creditiban FROM Creditnrs WHERE creditnr = 'CR-4711'")))
    End Sub

    Private Shared Sub DirectDebitJob()
        Dim customer As Long = NewCustomer("DD1")
        Scalar("INSERT INTO Creditnrs (creditnr, creditiban, remark) VALUES ('CR-DD1', 'BE71096123456769', '')")
        Dim creditnr As Long = CLng(Scalar("SELECT MAX(id) FROM Creditnrs WHERE creditnr = 'CR-DD1'"))
        Dim mandates As Form = OpenChild("f_DirectDebits")
        CType(Ctl(mandates, "Customer_combo"), ComboBox).SelectedValue = customer
        CType(Ctl(mandates, "Creditnr_combo"), ComboBox).SelectedValue = creditnr
        CType(Ctl(mandates, "DebitKey_tb"), TextBox).Text = "key1"
        CType(Ctl(mandates, "DebitCode_tb"), TextBox).Text = "DD-0001"
        Click(mandates, "Add_btn")

        Assert.Equal(customer, CLng(Scalar("SELECT customer FROM directdebits WHERE debitnr = 'DD-0001'")))
        ' "key1" as typed comes back as "KEY1".
        Assert.Equal("KEY1", CStr(Scalar("SELECT debitkey FROM directdebits WHERE debitnr = 'DD-0001'")))
    End Sub

    Private Shared Sub PaymentTermJob()
        Dim customer As Long = NewCustomer("PT1")
        Scalar("INSERT INTO Subscriptions (customer, startdate, periodcount, intervalcount, intervalkind, paytype, topaywithindays) VALUES (@p0, @p1, 0, 1, 'Month(s)', 1, 30)", customer, Today)
        ' Created directly and shown modally with the container as owner, not opened as an MDI
        ' child.
        Dim term As Form = CType(Activator.CreateInstance(s_Program.GetType("SimplyFact.p_ChangeSubscriptionPaymentTerm")), Form)
        s_Dialogs("p_ChangeSubscriptionPaymentTerm") = Sub(dialog)
                                                          CType(Ctl(dialog, "ToChangeValue_nud"), NumericUpDown).Value = 45
                                                          Click(dialog, "OK_Button")
                                                      End Sub
        ' ShowDialog blocks until the timer hands the dialog to its handler, which sets 45 and
        ' clicks OK.
        Assert.Equal(DialogResult.OK, term.ShowDialog(s_Container))

        ' The subscription's term went from 30 to 45 days.
        Assert.Equal(45, CInt(Scalar("SELECT topaywithindays FROM Subscriptions WHERE customer = @p0", customer)))
    End Sub

    ''' <summary>Lets the form's worker threads reach the UI thread until the condition holds.</summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String)
        ' Fails after 60 seconds. Each pass pumps messages, so work the form's threads post to the
        ' UI thread and the dialog timer can both run.
        Dim until As Date = Now.AddSeconds(60)
        While Not condition()
            If Now > until Then Throw New TimeoutException(what)
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Shared Sub OutgoingListJob()
        Dim customer As Long = NewCustomer("OL1")
        Dim invoiceId As Long = NewInvoice(customer, NewStock("OLS", NewProduct("OLP", 10, 25), 5), 1)
        Dim list As Form = OpenChild("f_CurrentOutgoingInvoices")
        ' the payment type the invoice is paid with, as the user picks it
        CType(Ctl(list, "PaymentType_combo"), ComboBox).SelectedIndex = 0
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "inv_id", invoiceId)
        ' Marks the selected invoice paid with the payment type picked above.
        Click(list, "ChangePayed_btn")

        Assert.True(CBool(Scalar("SELECT payed FROM Out_Invoice WHERE id = @p0", invoiceId)))

        ' Print (unsorted) clicked again while that print still runs
        Click(list, "print_unsorted_btn")
        Click(list, "print_unsorted_btn")
        ' The button is expected to come back enabled once the print ends.
        WaitFor(Function() CType(Ctl(list, "print_unsorted_btn"), Button).Enabled, "the unsorted print")

        ' An amount discount of 10 comes off the invoice as the list's edit, print and mail load
        ' it: 25 - 10 net plus 3.15 VAT
        Scalar("UPDATE Out_Invoice SET amount_discount = 10 WHERE id = @p0", invoiceId)
        Dim loaded As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cOut_Invoice"), invoiceId)
        Call Invoke(loaded, "loadPropertiesById")
        ' Here the VAT is on the discounted amount: 15 x 0.21 = 3.15, and 15 + 3.15 = 18.15.
        Assert.Equal(18.15, CDbl(Ctl(loaded, "InvoiceTotalAll")), 2)
    End Sub

    Private Shared Sub OutgoingTotalsJob()
        Dim customer As Long = NewCustomer("OT1")
        Dim invoiceId As Long = NewInvoice(customer, NewStock("OTS", NewProduct("OTP", 10, 25), 5), 2)
        ' A prepaid part of 10 on an invoice of 2 x 25.
        Scalar("UPDATE Out_Invoice SET prepaid = 1, prepaid_amount = 10 WHERE id = @p0", invoiceId)
        ' value is bracketed here as a column name; the other currency inserts leave it
        ' unbracketed.
        Scalar("INSERT INTO Currencies (name, symbol, [value]) VALUES ('Total Dollar', 'T$', 2)")
        Dim currency As Long = CLng(Scalar("SELECT MAX(id) FROM Currencies WHERE name = 'Total Dollar'"))
        ' the small outgoing invoices' list in that currency: Totals > Calculate
        Dim list As Form = OpenChild("f86_Current_OutgoingInvoices")
        CType(Ctl(list, "Currency_combo"), ComboBox).SelectedValue = currency
        CType(Ctl(list, "TabControl1"), TabControl).SelectedTab = CType(Ctl(list, "Totals_tp"), TabPage)
        Click(list, "CalcTotals_btn")
        Dim calc As Button = CType(Ctl(list, "CalcTotals_btn"), Button)
        ' Waits like WaitFor but does not throw at the deadline; the assertions below then fail
        ' instead.
        Dim until As Date = Now.AddSeconds(60)
        While Not calc.Enabled AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Dim shown As Func(Of String, Double) = Function(box) CDbl(CType(Ctl(list, box), TextBox).Text)

        ' the amounts shown add up (to the rounding of each): net and VAT make the totals, the
        ' prepaid part comes off the amount due
        Assert.True(shown("VatTotal") > 0, "no VAT shown")
        ' A tolerance of 0.03 allows for each shown figure being rounded on its own.
        Assert.InRange(shown("TotalInclAll_tb") - shown("TotalAmount_all_tb") - shown("VatTotal"), -0.03, 0.03)
        Assert.InRange(shown("TotalInclUnpayed_tb") - shown("TotalAmount_unpayed_tb") - shown("VatUnpayed_tb") - shown("TotalInclPrepaid_tb"), -0.03, 0.03)
    End Sub

    Private Shared Sub IncomingListJob()
        Dim stock As Long = NewStock("ILS", NewProduct("ILP", 10, 25), 5)
        ' The incoming invoice is the one NewStock made for the stock line.
        Dim invoiceId As Long = CLng(Scalar("SELECT inv_id FROM In_Products WHERE id = @p0", stock))
        Dim list As Form = OpenChild("f_CurrentIncomingInvoices")
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", invoiceId)
        Click(list, "Delete_button")

        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM In_Invoice WHERE id = @p0", invoiceId)))
        ' The invoice's lines are deleted along with it.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM In_Products WHERE inv_id = @p0", invoiceId)))
    End Sub

    Private Shared Sub CreditNoteListJob()
        Dim customer As Long = NewCustomer("CL1")
        Dim invoiceId As Long = NewInvoice(customer, NewStock("CLS", NewProduct("CLP", 10, 25), 5), 2)
        Dim line As Long = CLng(Scalar("SELECT id FROM Out_Products WHERE inv_id = @p0", invoiceId))
        Scalar("INSERT INTO Creditnotes (customer, date, use_remark, remark, taxfree, creditnote_nr, amount_discount, percent_discount) VALUES (@p0, @p1, 0, '', 0, 77, 0, 0)", customer, Today)
        Dim creditnoteId As Long = CLng(Scalar("SELECT MAX(id) FROM Creditnotes WHERE customer = @p0", customer))
        Scalar("INSERT INTO Creditnote_products (creditnote_id, out_prod_id, quantity, net_price, tax, remark) VALUES (@p0, @p1, 1, 25, 21, '')", creditnoteId, line)
        Dim list As Form = OpenChild("f_CurrentCreditnotes")
        ' This list names its id column "CreditnoteId", not "theId".
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "CreditnoteId", creditnoteId)
        Click(list, "Delete_button")

        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Creditnotes WHERE id = @p0", creditnoteId)))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Creditnote_products WHERE creditnote_id = @p0", creditnoteId)))
    End Sub

    Private Shared Function NewSubscription(ByVal customer As Long, ByVal product As Long, ByVal directDebit As Long) As Long
        Scalar("INSERT INTO Subscriptions (customer, startdate, periodcount, intervalcount, intervalkind, paytype, topaywithindays, autocreateinvoice, autoinvoicecount, autoinvoiceplusmin, autoinvoiceprealertkind, taxfree, useremark, remark, overruleprodprices, overruledperiodnetprice, overruledintervalnetpirce, overruledvat, autoinvoiceprealertcount, autoinvoicetimer, directdebit) " &
               "VALUES (@p0, @p1, 12, 1, 'Month(s)', 1, 30, 1, 1, 1, 'Day(s)', 0, 0, '', 0, 0, 0, 0, 0, 'Month(s)', @p2)", customer, New Date(Today.Year, Today.Month, 1).AddMonths(-1), directDebit)
        Dim subscriptionId As Long = CLng(Scalar("SELECT MAX(id) FROM Subscriptions WHERE customer = @p0", customer))
        Scalar("INSERT INTO Subscription_Products (subscription_id, product_id, quantity, tax, remark, net_price) VALUES (@p0, @p1, 1, 21, '', 30)", subscriptionId, product)
        Return subscriptionId
    End Function

    Private Shared Sub SubscriptionListJob()
        Dim customer As Long = NewCustomer("SL1")
        Dim subscriptionId As Long = NewSubscription(customer, NewProduct("SLP", 10, 30), 0)
        ' An overruled period price of 100, which shows as 50 in the factor-2 currency.
        Scalar("UPDATE Subscriptions SET overruledperiodnetprice = 100 WHERE id = @p0", subscriptionId)
        Scalar("INSERT INTO Currencies (name, symbol, value) VALUES ('Subscription Double', 'SD', 2)")
        Dim currency As Long = CLng(Scalar("SELECT MAX(id) FROM Currencies WHERE name = 'Subscription Double'"))
        Dim settings As ApplicationSettingsBase = ProgramSettings(s_Program)
        ' Filters as the search text is typed. It is turned off again in the Finally.
        settings("Search_FilterDirect") = True
        Try
            Dim list As Form = OpenChild("f_CurrentSubscriptions")
            Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
            Dim search As TextBox = CType(Ctl(list, "filter_in"), TextBox)
            ' Single throws unless exactly one row shows the subscription.
            Dim shownPrice As Func(Of Double) = Function() CDbl(grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells("theId").Value) = subscriptionId).Cells("overruledperiodnetprice").Value)
            ' in a currency of factor 2 the price shows halved, after the customer's filter and a search too
            CType(Ctl(list, "Currency_combo"), ComboBox).SelectedValue = currency
            Assert.Equal(50.0, shownPrice())
            CType(Ctl(list, "Customers_CB"), ComboBox).SelectedValue = customer
            Click(list, "applyFilterCustomer_button")
            Assert.Equal(50.0, shownPrice())
            CType(Ctl(list, "FilterOnDescription_cb"), CheckBox).Checked = True
            search.Text = "Customer SL1"
            Assert.Equal(50.0, shownPrice())
            ' a search word typed while filtering directly, then wiped: every subscription shows again
            search.Text = "Customer SL"
            Assert.Equal(0, grid.Rows.Count)
            ' With the search text empty, the subscription is listed again and can be selected for
            ' deletion.
            search.Text = ""
            SelectRow(grid, "theId", subscriptionId)
            Click(list, "Delete_button")
        Finally
            settings("Search_FilterDirect") = False
            Scalar("DELETE FROM Currencies WHERE id = @p0", currency)
        End Try

        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Subscriptions WHERE id = @p0", subscriptionId)))
        ' The subscription's products are deleted along with it.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Subscription_Products WHERE subscription_id = @p0", subscriptionId)))
    End Sub

    Private Shared Sub SubscriptionCheckJob()
        Dim customer As Long = NewCustomer("SC1")
        NewSubscription(customer, NewProduct("SCP", 10, 30), 0)
        ' The check runs over the last 40 days with all due invoices selected.
        CreateDueSubscriptionInvoices()

        Assert.True(CInt(Scalar("SELECT COUNT(*) FROM Out_Invoice WHERE customer = @p0", customer)) > 0)
    End Sub

    ' Control > Subscriptions > Check over the last 40 days: all due invoices selected and created.
    Private Shared Sub CreateDueSubscriptionInvoices()
        Dim check As Form = OpenChild("f_SubscriptionCheck")
        CType(Ctl(check, "StartDate_dtp"), DateTimePicker).Value = Today.AddDays(-40)
        CType(Ctl(check, "EndDate_dtp"), DateTimePicker).Value = Today
        Click(check, "CheckNow_btn")
        ' Create_btn is expected to become enabled once the check has finished.
        WaitFor(Function() CType(Ctl(check, "Create_btn"), Button).Enabled, "the check")
        CType(Ctl(check, "SelectAll_cb"), CheckBox).Checked = True
        ' The results dialog shown after creation is confirmed with OK.
        s_Dialogs("p_ShowResults") = Sub(results) Click(results, "OK_Button")
        ' Any Yes/No question during creation is answered No.
        s_YesNo = DialogResult.No
        Click(check, "Create_btn")
        WaitFor(Function() CType(Ctl(check, "Create_btn"), Button).Enabled, "the invoices")
    End Sub

    Private Shared Sub SubscriptionCheckDatePrefixJob()
        WithNumbering(s_DatePrefixOfNoParts, AddressOf SubscriptionCheckDatePrefix)
    End Sub

    Private Shared Sub SubscriptionCheckDatePrefix()
        Dim customer As Long = NewCustomer("SCD1")
        NewSubscription(customer, NewProduct("SCDP", 10, 30), 0)
        ' another customer's invoices numbered above 1 on the days the subscription's invoices fall
        ' (a number no other job uses, so their numbers stay unique)
        Dim other As Long = NewCustomer("SCD2")
        ' The first of last month, the first of this month and today, each with an invoice
        ' numbered 7341 for the other customer.
        For Each day As Date In {New Date(Today.Year, Today.Month, 1).AddMonths(-1), New Date(Today.Year, Today.Month, 1), Today}
            Scalar("INSERT INTO Out_Invoice (inv_nr, customer, inv_date, exp_date, payed, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_paytype) VALUES (7341, @p0, @p1, @p1, 0, 1, 0, 0, 0, 0, '', 0, 1)", other, day)
        Next
        CreateDueSubscriptionInvoices()

        ' The customer's new invoices must be numbered after 7341, not restart at 1 under a date
        ' prefix of no parts.
        Assert.True(CInt(Scalar("SELECT COUNT(*) FROM Out_Invoice WHERE customer = @p0 AND inv_nr > 7341", customer)) > 0)
    End Sub

    Private Shared Sub DirectDebitExportJob()
        Dim customer As Long = NewCustomer("DE1")
        Scalar("INSERT INTO Creditnrs (creditnr, creditiban, remark) VALUES ('CR-DE1', 'BE71096123456769', '')")
        Dim creditnr As Long = CLng(Scalar("SELECT MAX(id) FROM Creditnrs WHERE creditnr = 'CR-DE1'"))
        ' A mandate started a year ago, linked to the creditor number above.
        Scalar("INSERT INTO directdebits (debitnr, customer, debitkey, startdate, creditnr) VALUES ('DD-DE1', @p0, 'KEY', @p1, @p2)", customer, Today.AddYears(-1), creditnr)
        Dim mandate As Long = CLng(Scalar("SELECT MAX(id) FROM directdebits WHERE debitnr = 'DD-DE1'"))
        ' The subscription carries the mandate's id, which makes it a direct debit.
        NewSubscription(customer, NewProduct("DEP", 10, 30), mandate)
        Dim export As Form = OpenChild("er_DirectDebits")
        Click(export, "CheckNow_btn")
        WaitFor(Function() CType(Ctl(export, "CheckNow_btn"), Button).Enabled, "the check")

        Dim grid As DataGridView = CType(Ctl(export, "DataGridView1"), DataGridView)
        ' The export grid must list the mandate's number.
        Assert.Contains(grid.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("myDebitNr").Value) = "DD-DE1")
    End Sub

End Class
