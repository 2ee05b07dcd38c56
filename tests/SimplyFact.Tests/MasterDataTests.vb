Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The master data, settings, backup, import, mail and admin jobs of SimplyFact through their own
''' forms, each opened by the main window's menu item handler (the form becomes an MDI child of the
''' main window), with the SQL Server stand-in behind the connection strings. The forms run in an
''' application domain of their own, on one thread: Mono's WinForms keeps state of the first thread
''' that showed a window.
''' </summary>
<Collection("registry")>
<KeepsInstallValues>
Public Class MasterDataTests

    ''' <summary>
    ''' Work items for the one UI thread. Test threads add to it and the UI thread takes items in
    ''' the order they were added, one at a time. Two jobs therefore never run at once, even when
    ''' facts are started from different threads.
    ''' </summary>
    Private Shared ReadOnly UiWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Shared fields are initialized in the order they are declared. UiWork must come before this
    ''' line: the thread's loop reads UiWork when it starts, and if the field were still Nothing the
    ''' loop would fail on that thread.
    ''' </summary>
    Private Shared ReadOnly UiThread As Thread = StartUiThread()
    ''' <summary>
    ''' This domain is created once for the whole test run. Every job runs in it, so the loaded
    ''' program, its in-memory settings and its main window carry over from one job to the next.
    ''' </summary>
    Private Shared ReadOnly Domain As AppDomain = CreateDomain()

    Private Shared Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                ' The enumeration blocks while the queue is empty and never
                                ' completes. The thread lives as long as the process. Each item
                                ' must catch its own exceptions, because an escaping exception
                                ' would end this loop and no later job would run.
                                For Each work As Action In UiWork.GetConsumingEnumerable()
                                    work()
                                Next
                            End Sub)
        ' A background thread does not keep the process alive, so the endless loop does not stop
        ' the test run from ending.
        t.IsBackground = True
        ' WinForms dialogs and controls expect a single-threaded apartment. The apartment can only
        ' be set before Start.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Shared Function CreateDomain() As AppDomain
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' The application base is the test output folder, so SimplyFact.exe and its dependencies
        ' resolve from there. The configuration file is the program's own, so inside the new
        ' domain ConfigurationManager and the settings classes read the program's connection
        ' strings and settings, not the test assembly's.
        Dim setup As New AppDomainSetup() With {.ApplicationBase = dir, .ConfigurationFile = Path.Combine(dir, "SimplyFact.exe.config")}
        Dim d As AppDomain = AppDomain.CreateDomain("SimplyFactMasterData", Nothing, setup)
        ' Shared fields do not cross domains, so the connection string goes across as domain data.
        ' PointAtStandIn and Scalar read it back inside the domain.
        d.SetData("connection", SqlStandIn.Instance.ConnectionString)
        Return d
    End Function

    ''' <summary>Runs a job (a Shared Sub of this class) in the program's domain on the UI thread.</summary>
    Private Shared Sub RunJob(ByVal job As String)
        ' Written on the UI thread and read here only after done.Wait returns, so the event orders
        ' the write before the read.
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        UiWork.Add(Sub()
                       Try
                           ' Dispatch reads the job's name from domain data, because DoCallBack
                           ' passes no arguments.
                           Domain.SetData("job", job)
                           ' Cleared first, so that a failure left by the previous job is not
                           ' reported for this one.
                           Domain.SetData("failure", Nothing)
                           ' DoCallBack runs Dispatch inside the program's domain on this same UI
                           ' thread and returns when it ends. Dispatch is Shared, so no instance
                           ' has to cross the boundary.
                           Domain.DoCallBack(AddressOf Dispatch)
                       Catch ex As Exception
                           ' Only failures of the crossing itself land here. Dispatch catches the
                           ' job's own exceptions and leaves them as text in "failure".
                           failure = ex
                       Finally
                           ' Set in every case, so a crashed crossing is reported at once instead
                           ' of after the full wait.
                           done.Set()
                       End Try
                   End Sub)
        ' The 180-second wait is longer than Dispatch's 150-second dialog deadline. A job stuck in
        ' a dialog is closed at the deadline and can still end before this wait gives up.
        Assert.True(done.Wait(180000), job & " did not end")
        If failure IsNot Nothing Then Throw New Exception(job & " failed", failure)
        ' The job's failure comes back as text. A string crosses the domain boundary by value, so
        ' the test domain never has to load the exception types of the program's assemblies.
        Dim inner As String = CStr(Domain.GetData("failure"))
        If inner IsNot Nothing Then Throw New Exception(job & " failed: " & inner)
    End Sub

    ''' <summary>
    ''' Each fact only names a job. The job itself runs in the program's domain through RunJob, and
    ''' its exception text becomes this fact's failure.
    ''' </summary>
    <Fact> Public Sub CustomerIsAddedListedExportedChangedAndDeleted()
        RunJob(NameOf(CustomersJob))
    End Sub

    <Fact> Public Sub SupplierIsAddedListedAndDeleted()
        RunJob(NameOf(SuppliersJob))
    End Sub

    <Fact> Public Sub ReferenceListsTakeNewEntries()
        RunJob(NameOf(ReferenceListsJob))
    End Sub

    <Fact> Public Sub ProductIsAddedListedChangedInBothEditorsAndDeleted()
        RunJob(NameOf(ProductsJob))
    End Sub

    <Fact> Public Sub StockIsShownOnADateAndSoldBetweenDatesAndItsLinesEdited()
        RunJob(NameOf(StockJob))
    End Sub

    <Fact> Public Sub EmployeeIsAddedListedAndChanged()
        RunJob(NameOf(EmployeesJob))
    End Sub

    <Fact> Public Sub SettingsAreSavedWithTheLanguageInTheRegistry()
        RunJob(NameOf(SettingsJob))
    End Sub

    <Fact> Public Sub UpdateServerLastCheckDateAndLogoAreSet()
        RunJob(NameOf(SmallSettingsJob))
    End Sub

    <Fact> Public Sub AutomaticBackupIsSetMadeAndRestored()
        RunJob(NameOf(BackupJob))
    End Sub

    <Fact> Public Sub PostalCodesCustomersAndAddressBooksAreImported()
        RunJob(NameOf(ImportsJob))
    End Sub

    <Fact> Public Sub MailSettingsAreTestedAndAMailIsSentAndArchived()
        RunJob(NameOf(MailJob))
    End Sub

    <Fact> Public Sub TextMessageIsSentThroughTheGateway()
        RunJob(NameOf(SmsJob))
    End Sub

    <Fact> Public Sub OutgoingInvoiceReportIsShown()
        RunJob(NameOf(ReportJob))
    End Sub

    <Fact> Public Sub AdminLoginRefusesAnUnknownCombination()
        RunJob(NameOf(AdminJob))
    End Sub

    <Fact> Public Sub CompanyHolidaysAreSavedAndCounted()
        RunJob(NameOf(HolidaysJob))
    End Sub

    <Fact> Public Sub InvoicesAreMailedToTheAccountant()
        RunJob(NameOf(AccountantJob))
    End Sub


    ' ------------------------------------------------------------------------------------------
    ' Everything below runs in the program's domain.
    ' ------------------------------------------------------------------------------------------

    Private Shared s_Program As Assembly
    ''' <summary>
    ''' A shown MDI container. FromMenu moves opened forms here because the program's main window is
    ''' never shown, and Dispatch closes its children after each job.
    ''' </summary>
    Private Shared s_Container As Form
    ''' <summary>
    ''' Notes message-box texts, unhandled UI exceptions and deadline closes. Jobs assert on it, and
    ''' failure texts append it.
    ''' </summary>
    Private Shared s_Messages As List(Of String)
    ''' <summary>
    ''' Keyed by form type name. AnswerDialogs removes each handler when it fires, so each handler
    ''' works one showing of its dialog.
    ''' </summary>
    Private Shared s_Dialogs As Dictionary(Of String, Action(Of Form))
    ''' <summary>Message box texts (parts of) answered No instead of Yes.</summary>
    Private Shared s_AnswerNo As List(Of String)
    ''' <summary>The files the next file dialogs choose.</summary>
    Private Shared s_Files As Queue(Of String)
    ''' <summary>After this time the job's dialogs are closed, so that a job that hangs in a dialog
    ''' does not keep the UI thread from the next jobs.</summary>
    Private Shared s_Deadline As Date

    Private Shared Sub Dispatch()
        Try
            ' These are made fresh for each job, so queued files, No answers and unused handlers
            ' from one job never act in the next.
            s_Messages = New List(Of String)
            s_Dialogs = New Dictionary(Of String, Action(Of Form))
            s_AnswerNo = New List(Of String)
            s_Files = New Queue(Of String)
            ' AnswerDialogs compares the time against this deadline on each tick.
            s_Deadline = Now.AddSeconds(150)
            ' The program is loaded and its main window made only for the first job. Later jobs
            ' reuse them, along with the answering timer.
            If s_Program Is Nothing Then StartProgram()
            ' (again: the settings dialog reloads the settings from the configuration)
            PointAtStandIn()
            ' The job is found by name among this class's non-public Shared methods and called
            ' with no arguments. An exception inside it arrives wrapped in
            ' TargetInvocationException, and that wrapper's text includes the inner exception.
            GetType(MasterDataTests).GetMethod(CStr(AppDomain.CurrentDomain.GetData("job")), BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        Catch ex As Exception
            ' The job's messages are attached to the text, so a failure that follows an unexpected
            ' message box shows what the box said.
            AppDomain.CurrentDomain.SetData("failure", ex.ToString() & vbNewLine & "messages: " & String.Join(" | ", s_Messages))
        Finally
            ' Every form still docked in the container is closed, so the next job finds none of
            ' this job's windows.
            For Each child As Form In s_Container.MdiChildren
                child.Close()
            Next
        End Try
    End Sub

    ''' <summary>The program's settings pointed at the stand-in and its main window's handle made,
    ''' the window the menu items open their forms in.</summary>
    Private Shared Sub StartProgram()
        ' the settings of this domain as a fresh installation has them
        Dim userConfig As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
        ' The per-user file is where saved user-scoped settings live for this domain's
        ' configuration. Deleting it makes this domain start from the defaults in the program's
        ' configuration file.
        If File.Exists(userConfig) Then File.Delete(userConfig)
        ' LoadFrom loads the program from the test output folder. Other code reaches the program's
        ' types through this assembly.
        s_Program = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SimplyFact.exe"))
        ' This must run right after loading, before the main window is made, so that the window's
        ' start already sees the connection string and the English language.
        PointAtStandIn()
        ' With a handler attached, exceptions thrown in UI event handlers are not shown in the
        ' default dialog. They are noted here instead and show up in a failing job's text.
        AddHandler Application.ThreadException, Sub(sender, e) s_Messages.Add("exception: " & e.Exception.ToString())
        ' A WinForms timer ticks through the UI thread's message loop. It keeps ticking while a
        ' modal dialog runs its own loop, so dialogs are answered even while a job is blocked
        ' inside ShowDialog.
        Dim answer As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler answer.Tick, AddressOf AnswerDialogs
        answer.Start()
        s_Container = New Form() With {.IsMdiContainer = True, .Width = 1280, .Height = 1024}
        ' The container is shown so that the forms moved into it become visible. Controls on a
        ' hidden form cannot be clicked with PerformClick.
        s_Container.Show()
        ' the main window is not shown (its start asks for the password); its handle is made
        Dim handle As IntPtr = CType(MainWindow(), Form).Handle
        ' Invoke here is this class's reflection helper. It calls the main window's
        ' loadCurrentCustomers by name.
        Call Invoke(MainWindow(), "loadCurrentCustomers")
    End Sub

    ''' <summary>The program's folder registered, its connection strings at the stand-in, its language English.</summary>
    Private Shared Sub PointAtStandIn()
        ' the program folder as the installer registers it (ending with its separator), with the English language files there
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(InstallDir.Key)
            ' Trimming and then appending leaves exactly one trailing separator. For example,
            ' "/out/bin" and "/out/bin/" both become "/out/bin/".
            key.SetValue("InstallPath", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar)
        End Using
        Dim connection As String = CStr(AppDomain.CurrentDomain.GetData("connection"))
        ' Two assemblies each have a settings class of their own: the program, and the one holding
        ' simplyfactDBDataSet. Each one needs the connection string. Only in-memory values are
        ' changed here; nothing is saved.
        For Each program As Assembly In {s_Program, GetType(ZensaTo.simplyfactDBDataSet).Assembly}
            Dim settings As ApplicationSettingsBase = ProgramSettings(program)
            settings("simplyfactDBConnectionString") = connection
            ' Only the program's settings carry the language.
            If program Is s_Program Then settings("language") = "English"
        Next
    End Sub

    Private Shared Function ProgramSettings(ByVal program As Assembly) As ApplicationSettingsBase
        ' The settings class is found by its name, MySettings, in a namespace ending with "My".
        ' First throws when an assembly has none.
        Dim settingsType As Type = program.GetTypes().First(Function(t) t.Name = "MySettings" AndAlso t.Namespace IsNot Nothing AndAlso t.Namespace.EndsWith("My"))
        ' Default may be non-public, hence the binding flags. The same object comes back on each
        ' call, so values set through it persist for the life of the domain.
        Return CType(settingsType.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
    End Function

    Private Shared Property Setting(ByVal name As String) As Object
        Get
            ' Reads and writes go to the program's in-memory settings. They reach the per-user
            ' file only when Save is called, as SettingsJob does.
            Return ProgramSettings(s_Program)(name)
        End Get
        Set(value As Object)
            ProgramSettings(s_Program)(name) = value
        End Set
    End Property

    ''' <summary>Message boxes are noted and answered Yes/OK; other dialogs by the job's handler.</summary>
    Private Shared Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' A snapshot is taken first, because closing a form or setting its DialogResult changes
        ' Application.OpenForms during the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Hidden forms are skipped, among them the main window, which exists but is never
            ' shown.
            If Not open.Visible Then Continue For
            ' After the deadline, every visible modal form is closed whatever its kind. The job
            ' then returns from its blocking call instead of holding the UI thread.
            If Now > s_Deadline AndAlso open.Modal Then
                s_Messages.Add("closed after the deadline: " & open.GetType().Name)
                open.Close()
                Continue For
            End If
            Dim name As String = open.GetType().Name
            If name = "MessageBoxForm" Then
                ' The text comes from a non-public field of the message-box form. When no such
                ' field exists, the box's title is noted instead.
                Dim field As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                s_Messages.Add(If(field Is Nothing, open.Text, CStr(field.GetValue(open))))
                Dim buttons As FieldInfo = open.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' Without the buttons field, the box is treated as an OK box.
                Dim kind As MessageBoxButtons = If(buttons Is Nothing, MessageBoxButtons.OK, CType(buttons.GetValue(open), MessageBoxButtons))
                ' This is the text just noted: the field's text, or the title when there was no
                ' field.
                Dim text As String = s_Messages(s_Messages.Count - 1)
                If kind = MessageBoxButtons.YesNo OrElse kind = MessageBoxButtons.YesNoCancel Then
                    ' The answer is Yes unless any fragment in s_AnswerNo is part of the text. For
                    ' example, after s_AnswerNo.Add("restart"), a Yes/No box whose text contains
                    ' "restart" gets No.
                    open.DialogResult = If(s_AnswerNo.Any(Function(no) text.Contains(no)), DialogResult.No, DialogResult.Yes)
                Else
                    ' Setting DialogResult on a modal form closes it. Any other button kind is
                    ' answered OK.
                    open.DialogResult = DialogResult.OK
                End If
            ElseIf name = "DialogForm" AndAlso s_Files.Count > 0 Then
                ' a file dialog: the file typed in its name box and opened
                Dim fileDialog As Object = open.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)
                ' The file dialog's name box is reached through the dialog object that owns this
                ' form.
                Dim fileBox As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fileDialog), ComboBox)
                fileBox.Text = s_Files.Dequeue()
                ' One queued path is used for each file dialog, and the dialog's own open/save
                ' handler accepts it. With the queue empty, the dialog is left alone until the
                ' deadline closes it.
                GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fileDialog, {Nothing, EventArgs.Empty})
            ElseIf open.Modal AndAlso s_Dialogs.ContainsKey(name) Then
                Dim handler As Action(Of Form) = s_Dialogs(name)
                ' The handler is removed before it runs. It starts later through BeginInvoke, and
                ' without this the next tick, 100 ms on, could start it a second time.
                s_Dialogs.Remove(name)
                ' run outside this tick, so that the message boxes the handler raises are answered
                Dim dialog As Form = open
                s_Container.BeginInvoke(New MethodInvoker(Sub() handler(dialog)))
            End If
        Next
    End Sub

    Private Shared Function MainWindow() As Object
        ' MyProject.Forms is the VB default-instance collection. Main returns the same form on
        ' every call for as long as it is not disposed.
        Dim project As Type = s_Program.GetType("SimplyFact.My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static).GetValue(Nothing)
        Return forms.GetType().GetProperty("Main").GetValue(forms)
    End Function

    ''' <summary>Runs the main window's handler of a menu item; returns the form it opened as MDI child,
    ''' moved to a shown window (the main window itself is not shown).</summary>
    Private Shared Function FromMenu(ByVal menuItem As String, ByVal formName As String) As Form
        Dim main As Form = CType(MainWindow(), Form)
        ' The menu item is passed as the sender, as a real click would pass it.
        Dim item As Object = Ctl(main, menuItem)
        ' The handler is found by the convention of item name plus "_Click" and called directly.
        ' The menu item does not have to be visible or enabled.
        main.GetType().GetMethod(menuItem & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(main, {item, EventArgs.Empty})
        ' The newest child of that type is taken, compared without case, so the form just opened
        ' wins over an older one of the same type.
        Dim opened As Form = main.MdiChildren.LastOrDefault(Function(f) String.Equals(f.GetType().Name, formName, StringComparison.OrdinalIgnoreCase))
        ' Messages are included because a handler that shows a message box instead of a form ends
        ' up here.
        If opened Is Nothing Then Throw New InvalidOperationException(menuItem & " opened no " & formName & "; messages: " & String.Join(" | ", s_Messages))
        ' The form is moved to the shown container; under the hidden main window it would not be
        ' visible.
        opened.MdiParent = s_Container
        opened.Show()
        ' DoEvents lets Load, data binding and other posted work finish before the job reads or
        ' sets controls.
        Application.DoEvents()
        Return opened
    End Function

    ''' <summary>Runs the main window's handler of a menu item that shows a dialog; the handler
    ''' works the dialog.</summary>
    Private Shared Sub MenuDialog(ByVal menuItem As String, ByVal formName As String, ByVal handler As Action(Of Form))
        ' The handler is registered before the click because the menu handler blocks in
        ' ShowDialog. The timer starts the handler from inside that modal loop.
        s_Dialogs(formName) = handler
        Dim main As Form = CType(MainWindow(), Form)
        ' Invoke returns only once the dialog has closed.
        main.GetType().GetMethod(menuItem & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(main, {Ctl(main, menuItem), EventArgs.Empty})
        Application.DoEvents()
        ' A key still present means the timer never met a visible modal form of that type name
        ' during the call.
        Assert.False(s_Dialogs.ContainsKey(formName), menuItem & " showed no " & formName)
    End Sub

    Private Shared Function OpenForm(ByVal formName As String) As Form
        ' The search covers every open form, not only MDI children, and the last one of that exact
        ' type name wins.
        Dim found As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType().Name = formName)
        If found Is Nothing Then Throw New InvalidOperationException(formName & " is not open; messages: " & String.Join(" | ", s_Messages))
        Return found
    End Function

    Private Shared Function Ctl(ByVal frm As Object, ByVal name As String) As Object
        Dim t As Type = frm.GetType()
        While t IsNot Nothing
            ' Each type in the chain is searched with DeclaredOnly, because private members of a
            ' base class are not returned when searching from the derived type. Properties come
            ' first: VB WithEvents controls are properties over hidden fields, and the property
            ' gives the control.
            Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(frm)
            Dim f As FieldInfo = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(frm)
            t = t.BaseType
        End While
        ' Thrown only when no type in the chain declares a property or field by that name.
        Throw New MissingMemberException(frm.GetType().Name, name)
    End Function

    Private Shared Function Invoke(ByVal target As Object, ByVal method As String, ByVal ParamArray args As Object()) As Object
        ' The method is found by name alone. An overloaded name makes GetMethod throw an
        ' AmbiguousMatchException. Arguments are passed as given, so the caller must match the
        ' parameter types.
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Private Shared Sub Click(ByVal frm As Object, ByVal button As String)
        Dim clicked As Button = CType(Ctl(frm, button), Button)
        ' the tab pages it stands on shown first, as a user does
        Dim parent As Control = clicked.Parent
        While parent IsNot Nothing
            ' Every tab page above the button is selected in its own tab control, nested ones
            ' included. PerformClick does nothing for a button that cannot be selected, and
            ' controls on an unselected page are not visible.
            If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
            parent = parent.Parent
        End While
        ' Lets the tab change and any layout it causes run before the click.
        Application.DoEvents()
        clicked.PerformClick()
        ' Lets work the click posted to the message loop run before the job checks the result.
        Application.DoEvents()
    End Sub

    Private Shared Sub SetText(ByVal frm As Object, ByVal box As String, ByVal text As String)
        ' Setting Text raises TextChanged but no key events, so handlers that listen to keys alone
        ' do not run.
        CType(Ctl(frm, box), Control).Text = text
    End Sub

    Private Shared Function Scalar(ByVal sql As String, ByVal ParamArray values As Object()) As Object
        ' Each call opens a new connection from the domain's connection data and closes it when
        ' done.
        Using con As New SqlConnection(CStr(AppDomain.CurrentDomain.GetData("connection")))
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' Parameters are named by position. The first value binds @p0, the second @p1, and
                ' so on.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' ExecuteScalar returns the first column of the first row. For INSERT and DELETE there
            ' is no row, and callers ignore the result.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub SelectRow(ByVal grid As DataGridView, ByVal column As String, ByVal value As Object)
        For Each row As DataGridViewRow In grid.Rows
            ' Values are compared as strings, so a Long id of 42 matches a cell holding the
            ' Integer 42 or the text "42".
            If Object.Equals(CStr(row.Cells(column).Value), CStr(value)) Then
                ' Other rows are unselected, so handlers that act on the selected rows see only
                ' this one.
                grid.ClearSelection()
                ' The current cell moves to the row's first visible cell, because a hidden cell
                ' cannot be made current and the id column may be hidden. Moving it also updates
                ' the grid's binding position.
                grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                row.Selected = True
                Application.DoEvents()
                Return
            End If
        Next
        ' Thrown when no row matches, so a save that wrote nothing fails here, not later.
        Throw New InvalidOperationException("no row " & column & " = " & CStr(value))
    End Sub

    ''' <summary>The grid exported to an Excel file by the program's cExcelGenerator; the file's text.</summary>
    Private Shared Function ExcelExport(ByVal grid As DataGridView) As String
        Dim generator As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cExcelGenerator"))
        ' The program's own generator builds a workbook from the grid's contents. The second
        ' argument is passed as False.
        Dim book As Object = Invoke(generator, "generate", grid, False)
        ' A fresh GUID name keeps parallel or repeated runs from sharing a file.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        ' The Save overload that takes one string is chosen explicitly, so another overload cannot
        ' make the call ambiguous.
        book.GetType().GetMethod("Save", {GetType(String)}).Invoke(book, {file})
        ' The file is read as text and deleted at once. Callers only look for a known value inside
        ' it.
        Dim text As String = IO.File.ReadAllText(file)
        IO.File.Delete(file)
        Return text
    End Function

    ' The jobs -------------------------------------------------------------------------------

    Private Shared Sub CustomersJob()
        ' Customers > New: the card saved, a blank card opens in its place
        Dim card As Form = FromMenu("new_CustomersToolStripMenuItem1", "f_Customer")
        SetText(card, "in_CompanyName", "Master Customer One")
        SetText(card, "in_Code", "MCUST1")
        SetText(card, "in_Adress_street", "Mainstreet 1")
        Click(card, "Save_Btn")
        ' The id is found by the unique code typed on the card. Later checks and the list's row
        ' selection use it.
        Dim id As Long = CLng(Scalar("SELECT id FROM Customers WHERE code = @p0", "MCUST1"))
        Assert.Equal("Master Customer One", CStr(Scalar("SELECT name FROM Customers WHERE id = @p0", id)))
        ' After saving, the saved card is disposed. The blank card the existing comment mentions
        ' is a different form.
        Assert.True(card.IsDisposed, "the card stayed open")
        ' The blank card is closed, so it cannot be the one a later lookup of f_Customer finds.
        OpenForm("f_Customer").Close()

        ' Customers > Current: listed, exported to Excel, changed through the card, deleted
        Dim list As Form = FromMenu("current_CustomersToolStripMenuItem1", "f_CurrentCustomers")
        Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
        SelectRow(grid, "id", id)
        Assert.Contains("Master Customer One", ExcelExport(grid))

        ' The handler must be registered before Edit is clicked. Edit shows the card modally, so
        ' Click returns only after the handler has changed the street and closed the card.
        s_Dialogs("f_Customer") = Sub(edit)
                                      SetText(edit, "in_Adress_street", "Side street 2")
                                      Click(edit, "Change_Button")
                                  End Sub
        Click(list, "Edit_button")
        Assert.Equal("Side street 2", CStr(Scalar("SELECT adress_street FROM Customers WHERE id = @p0", id)))

        ' The list is reloaded from the database before the row is selected again for deleting.
        Click(list, "Refresh_button")
        SelectRow(grid, "id", id)
        ' The delete confirmation is answered Yes by the timer.
        Click(list, "Delete_button")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Customers WHERE id = @p0", id)))
    End Sub

    Private Shared Sub SuppliersJob()
        ' Suppliers > New
        Dim card As Form = FromMenu("NewToolStripMenuItem1", "f_Supplier")
        SetText(card, "in_CompanyName", "Master Supplier One")
        SetText(card, "in_Code", "MSUP1")
        ' The supplier card behaves like the customer card: saved, then replaced by a blank one,
        ' which is closed below.
        Click(card, "Save_Btn")
        Dim id As Long = CLng(Scalar("SELECT id FROM Suppliers WHERE code = @p0", "MSUP1"))
        OpenForm("f_Supplier").Close()

        ' Suppliers > Current: listed and deleted
        Dim list As Form = FromMenu("CurrentToolStripMenuItem", "f_CurrentSuppliers")
        Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
        ' The list's grid holds the new supplier, found by its id.
        SelectRow(grid, "id", id)
        Click(list, "Delete_button")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Suppliers WHERE id = @p0", id)))
    End Sub

    Private Shared Sub ReferenceListsJob()
        Dim banks As Form = FromMenu("BanksToolStripMenuItem", "f_Bank")
        SetText(banks, "in_Name", "Master Bank")
        SetText(banks, "in_Bic", "MASTBEBB")
        ' Each reference form saves its entry on Add. Every check reads the database directly.
        Click(banks, "Add_Btn")
        Assert.Equal("MASTBEBB", CStr(Scalar("SELECT bic FROM Banks WHERE name = @p0", "Master Bank")))

        Dim countries As Form = FromMenu("CountriesToolStripMenuItem", "f_Country")
        SetText(countries, "in_Code", "MQ")
        SetText(countries, "in_Name", "Master Country")
        Click(countries, "Add_Btn")
        Assert.Equal("Master Country", CStr(Scalar("SELECT name FROM Countries WHERE code = @p0", "MQ")))

        Dim sectors As Form = FromMenu("SectorsToolStripMenuItem", "f_Sector")
        SetText(sectors, "in_Name", "Master Sector")
        Click(sectors, "Add_Btn")
        Dim sector As Long = CLng(Scalar("SELECT id FROM Sectors WHERE name = @p0", "Master Sector"))
        Dim grid As DataGridView = CType(Ctl(sectors, "DataGridView1"), DataGridView)
        ' This grid's id column has the designer's column name, not "id".
        SelectRow(grid, "IdDataGridViewTextBoxColumn", sector)
        ' Removing the sector just added leaves no trace of the job in Sectors.
        Click(sectors, "Remove_Btn")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Sectors WHERE id = @p0", sector)))

        Dim paymentTypes As Form = FromMenu("PaymentTypesToolStripMenuItem", "f_PaymentType")
        SetText(paymentTypes, "in_Name", "Master Payment")
        Click(paymentTypes, "Add_Btn")
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM PaymentTypes WHERE name = @p0", "Master Payment")))

        Dim contactTypes As Form = FromMenu("ContactTypesToolStripMenuItem", "F_ContactType")
        SetText(contactTypes, "in_Name", "Master Contact")
        Click(contactTypes, "Add_Btn")
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM ContactTypes WHERE name = @p0", "Master Contact")))

        Dim currencies As Form = FromMenu("CurrenciesToolStripMenuItem", "f_Currency")
        SetText(currencies, "in_Name", "Master Dollar")
        SetText(currencies, "in_Symbol", "M$")
        ' The exchange value 2 is checked back from the database as the double 2.0.
        CType(Ctl(currencies, "nud_currencyvalue"), NumericUpDown).Value = 2
        Click(currencies, "Add_Btn")
        Assert.Equal(2.0, CDbl(Scalar("SELECT value FROM Currencies WHERE name = @p0", "Master Dollar")))

        ' File > Bookyears: a year that lies after every other
        Dim bookyears As Form = FromMenu("NewBookyearToolStripMenuItem", "f_Bookyear")
        ' Start and end are set before the name, and the check reads back the start date stored
        ' for that name.
        CType(Ctl(bookyears, "StartDate_dtp"), DateTimePicker).Value = New Date(2091, 1, 1)
        CType(Ctl(bookyears, "EndDate_dtp"), DateTimePicker).Value = New Date(2091, 12, 31)
        SetText(bookyears, "in_Name", "MY2091")
        Click(bookyears, "Create_Btn")
        Assert.Equal(New Date(2091, 1, 1), CDate(Scalar("SELECT startdate FROM Bookyears WHERE name = @p0", "MY2091")))
    End Sub

    Private Shared Sub ProductsJob()
        ' Products > New: the plain editor (IceCat off)
        Setting("IC_useIcecat") = False
        Dim card As Form = FromMenu("new_ProductsToolStripMenuItem", "f_Product")
        SetText(card, "in_Code", "MPROD1")
        SetText(card, "in_CompanyName", "Master Product")
        CType(Ctl(card, "nud_in_PricePerPiece"), NumericUpDown).Value = 10
        CType(Ctl(card, "nud_out_PricePerPiece"), NumericUpDown).Value = 20
        Click(card, "SaveAndClose_btn")
        Dim id As Long = CLng(Scalar("SELECT id FROM Products WHERE code = @p0", "MPROD1"))
        Assert.Equal(20.0, CDbl(Scalar("SELECT netoutprice FROM Products WHERE id = @p0", id)))
        ' The closed card still holds the id it saved, in its savedId member, and that id matches
        ' the row found by code.
        Assert.Equal(id, CLng(Ctl(card, "savedId")))

        ' Products > Current: edited with the plain editor, then with the IceCat editor
        Dim list As Form = FromMenu("current_ProductsToolStripMenuItem", "f_AllProducts")
        Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
        SelectRow(grid, "id", id)
        Assert.Contains("Master Product", ExcelExport(grid))
        ' This editor change touches only the description. The next edit then shows whether the
        ' other editor keeps it.
        s_Dialogs("f_Product") = Sub(edit)
                                     SetText(edit, "in_Description", "Changed plainly")
                                     Click(edit, "Change_Button")
                                 End Sub
        Click(list, "Edit_button")
        Assert.Equal("Changed plainly", CStr(Scalar("SELECT description FROM Products WHERE id = @p0", id)))

        ' Turned on only for the next Edit, so that the list opens the extended editor, and turned
        ' off right after. Dispatch does not reset settings between jobs.
        Setting("IC_useIcecat") = True
        SelectRow(grid, "id", id)
        s_Dialogs("f_ExtendedProduct") = Sub(edit)
                                             SetText(edit, "in_Manufacturer", "Master Works")
                                             Click(edit, "Change_Button")
                                         End Sub
        Click(list, "Edit_button")
        Setting("IC_useIcecat") = False
        Assert.Equal("Master Works", CStr(Scalar("SELECT manufacturer FROM Products WHERE id = @p0", id)))
        ' The extended editor changed only the manufacturer, and the description set by the plain
        ' editor survives its save.
        Assert.Equal("Changed plainly", CStr(Scalar("SELECT description FROM Products WHERE id = @p0", id)))

        SelectRow(grid, "id", id)
        Click(list, "Delete_button")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Products WHERE id = @p0", id)))

        ' Admin > Extended product: a new product with its IceCat fields
        Dim extended As Form = FromMenu("ExtendedProductToolStripMenuItem", "f_ExtendedProduct")
        SetText(extended, "in_Code", "MPROD2")
        SetText(extended, "in_CompanyName", "Master Extended")
        SetText(extended, "in_Sku", "MX-2")
        SetText(extended, "in_Category", "Tools")
        Click(extended, "SaveAndClose_btn")
        Assert.Equal("Tools", CStr(Scalar("SELECT category FROM Products WHERE code = @p0", "MPROD2")))
    End Sub

    Private Shared Sub StockJob()
        ' five in stock, two of them sold yesterday
        Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES ('MSTOCK', '', 'Master Stock', '', 10, 21, 25, 21, 0, 0, 0, 0)")
        Dim product As Long = CLng(Scalar("SELECT id FROM Products WHERE code = 'MSTOCK'"))
        ' The supplier, customer and invoice rows exist only so the purchase and the sale lines
        ' have parents.
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, 'MSTOCKS', 'Stock Supplier', 0, @p0)", Today)
        Dim supplier As Long = CLng(Scalar("SELECT id FROM Suppliers WHERE code = 'MSTOCKS'"))
        Scalar("INSERT INTO In_Invoice (inv_nr, supplier, inv_date, payed, paydate, paytype, exp_date) VALUES (1, @p0, @p1, 0, @p1, 1, @p1)", supplier, Today.AddDays(-5))
        Dim inInvoice As Long = CLng(Scalar("SELECT MAX(id) FROM In_Invoice WHERE supplier = @p0", supplier))
        Scalar("INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES (@p0, @p1, '', 21, '', 0, 5, 10)", product, inInvoice)
        Dim stock As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products WHERE inv_id = @p0", inInvoice))
        Scalar("INSERT INTO Customers (enabled, code, name, dutable, customersince, paymentmethod, paymentterm) VALUES (1, 'MSTOCKC', 'Stock Customer', 0, @p0, 1, 30)", Today)
        Dim customer As Long = CLng(Scalar("SELECT id FROM Customers WHERE code = 'MSTOCKC'"))
        ' The invoice number is set high, apart from invoice numbers NewInvoice gives.
        Scalar("INSERT INTO Out_Invoice (inv_nr, customer, inv_date, exp_date, payed, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_paytype) VALUES (870001, @p0, @p1, @p1, 0, 1, 0, 0, 0, 0, '', 0, 1)", customer, Today.AddDays(-1))
        Dim outInvoice As Long = CLng(Scalar("SELECT MAX(id) FROM Out_Invoice WHERE customer = @p0", customer))
        ' The sale points at the purchase line through in_prod_id, so the two pieces sold are
        ' taken from that line's five.
        Scalar("INSERT INTO Out_Products (inv_id, in_prod_id, quantity, out_price, out_tax, remark, discount_amount, discount_percent) VALUES (@p0, @p1, 2, 25, 21, '', 0, 0)", outInvoice, stock)

        ' Products > Stock > on a date: three left, worth 30
        Dim onDate As Form = FromMenu("StockOnDateToolStripMenuItem", "f_StockHistory")
        ' The stock is asked for as of tomorrow, so both the purchase and yesterday's sale fall
        ' before it. Five minus two leaves three pieces, worth 3 × 10 = 30 at the purchase price.
        CType(Ctl(onDate, "DateTimePicker1"), DateTimePicker).Value = Today.AddDays(1)
        Click(onDate, "Button1")
        ' Single fails if the product appears in more than one row of the result.
        Dim row As DataRow = CType(Ctl(onDate, "myDataTable"), DataTable).Select("code = 'MSTOCK'").Single()
        Assert.Equal(3.0, CDbl(row("StockQuantity")))
        Assert.Equal(30.0, CDbl(row("StockSubTotal")))

        ' Products > Stock > sold between: two sold
        Dim sold As Form = FromMenu("StockQuantityToolStripMenuItem", "f_StockQuantity")
        ' The range runs from three days ago to tomorrow. It holds yesterday's sale of two but not
        ' the purchase five days back.
        CType(Ctl(sold, "DateTimePicker1"), DateTimePicker).Value = Today.AddDays(-3)
        CType(Ctl(sold, "DateTimePicker2"), DateTimePicker).Value = Today.AddDays(1)
        Click(sold, "Button1")
        Dim soldRow As DataRow = CType(Ctl(sold, "myDataTable"), DataTable).Select("code = 'MSTOCK'").Single()
        Assert.Equal(2.0, CDbl(soldRow("SoldQuantity")))

        ' Admin > DataView in/out products: a line's remark changed in the grid and saved
        Dim dataView As Form = FromMenu("DataViewInOutProductsToolStripMenuItem", "f_DataView")
        ' The form's data set and its In_Products table are reached through reflection.
        Dim inProducts As DataTable = CType(Ctl(Ctl(dataView, "SimplyfactDBDataSet"), "In_Products"), DataTable)
        ' The remark is changed in the bound table, as an edit in the grid would do, before the
        ' form's save writes the table back.
        inProducts.Select("id = " & stock).Single()("remark") = "counted"
        Click(dataView, "Save_In_Btn")
        Assert.Equal("counted", CStr(Scalar("SELECT remark FROM In_Products WHERE id = @p0", stock)))
    End Sub

    Private Shared Sub EmployeesJob()
        ' Control > Employees > Add
        Dim card As Form = FromMenu("AddEmployeeMenuItem", "f_Employee")
        SetText(card, "in_Firstname", "Mira")
        SetText(card, "in_Lastname", "Master")
        SetText(card, "in_EmployeeNr", "E-77")
        Click(card, "Save_Btn")
        Dim id As Long = CLng(Scalar("SELECT id FROM Employees WHERE employeenr = @p0", "E-77"))

        ' Control > Employees > Control: listed and changed
        Dim list As Form = FromMenu("ControlEmployeesMenuItem", "f_CurrentEmployees")
        ' The employee list's id column is named "theId".
        SelectRow(CType(Ctl(list, "DataGridView1"), DataGridView), "theId", id)
        s_Dialogs("f_Employee") = Sub(edit)
                                      SetText(edit, "in_Lastname", "Mastered")
                                      Click(edit, "Change_Button")
                                  End Sub
        Click(list, "Edit_button")
        Assert.Equal("Mastered", CStr(Scalar("SELECT lastname FROM Employees WHERE id = @p0", id)))
    End Sub

    Private Shared Sub SettingsJob()
        ' Tools > Settings: the company's data, and another language (restart: no)
        Dim settings As Form = FromMenu("SettingsToolStripMenuItem", "f_Settings")
        SetText(settings, "in_CompanyName", "Master Company")
        SetText(settings, "in_VAT", "BE0123456789")
        SetText(settings, "in_LocationId", "LOC-123456")
        SetText(settings, "in_street", "Company street 5")
        SetText(settings, "in_Zipcode", "9000")
        SetText(settings, "in_City", "Gent")
        ' The country and language combos are set through SelectedValue, so their lists must hold
        ' these values.
        CType(Ctl(settings, "combolist_Country"), ComboBox).SelectedValue = "BE"
        SetText(settings, "tb_icecatlanguage", "NL")
        CType(Ctl(settings, "in_default_Language"), ComboBox).SelectedValue = "Nederlands"
        ' The restart question after a language change is answered No, so the program is not
        ' restarted.
        s_AnswerNo.Add("restart")
        Try
            Click(settings, "Save_Btn")
            ' Save writes the form's values into the program's settings, and these reads see them
            ' in memory.
            Assert.Equal("Master Company", CStr(Setting("myCompanyName")))
            Assert.Equal("Nederlands", CStr(Setting("language")))
            ' The language is also written to the registry key of the program folder.
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(InstallDir.Key)
                Assert.Equal("Nederlands", CStr(key.GetValue("Language")))
            End Using
            Assert.Contains(s_Messages, Function(m) m.Contains("restart"))
        Finally
            ' Put back and saved, because the form's save stored the other language in the
            ' per-user file. Later jobs then run in English again.
            Setting("language") = "English"
            ProgramSettings(s_Program).Save()
        End Try
    End Sub

    Private Shared Sub SmallSettingsJob()
        ' File > Update > Change update server: the URL the update check and the updater read
        Dim original As Object = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(InstallDir.Key).GetValue("DownloadUrl")
        Try
            MenuDialog("ChangeUpdateServerToolStripMenuItem", "p_ChangeUpdateServer", Sub(dialog)
                                                                                          SetText(dialog, "NewServer_tb", "http://127.0.0.1:18099")
                                                                                          Click(dialog, "OK_Button")
                                                                                      End Sub)
            ' The stored value is the typed address with a "/" added at its end.
            Assert.Equal("http://127.0.0.1:18099/", CStr(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(InstallDir.Key).GetValue("DownloadUrl")))
        Finally
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(InstallDir.Key)
                ' DeleteValue's False means a missing value is not an error.
                If original Is Nothing Then key.DeleteValue("DownloadUrl", False) Else key.SetValue("DownloadUrl", original)
            End Using
        End Try

        ' Control > Subscriptions > Last check date
        MenuDialog("LastCheckDateToolStripMenuItem", "p_LastCheckDate", Sub(dialog)
                                                                              ' The dialog's date picker is set and confirmed. The
                                                                              ' check reads the setting the dialog wrote.
                                                                              CType(Ctl(dialog, "LastCheckDate_dtp"), DateTimePicker).Value = New Date(2020, 3, 4)
                                                                              Click(dialog, "OK_Button")
                                                                          End Sub)
        Assert.Equal(New Date(2020, 3, 4), CDate(Setting("lastSubscriptionCheck")))

        ' Tools > Set logo: the chosen picture becomes logo_new.bmp in the program folder (restart:
        ' no), which the next start puts in the place of logo.bmp
        Dim programFolder As String = Path.Combine(Path.GetTempPath(), "sf_logo_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(programFolder)
        File.WriteAllText(Path.Combine(programFolder, "logo.bmp"), "old logo")
        Dim picture As String = Path.Combine(programFolder, "mine.png")
        File.WriteAllText(picture, "new logo")
        Dim main As Object = MainWindow()
        ' The main window keeps the program folder in this private field. Pointing it at the
        ' throwaway folder keeps the real program folder untouched.
        Dim folderField As FieldInfo = main.GetType().GetField("m_currentDirectory", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim startFolder As Object = folderField.GetValue(main)
        ' f_Logo moves the current directory to the program folder
        Dim currentDirectory As String = Environment.CurrentDirectory
        folderField.SetValue(main, programFolder & Path.DirectorySeparatorChar)
        Try
            Dim logo As Form = FromMenu("SetLogoToolStripMenuItem", "f_Logo")
            ' The picture is queued before the click. The click opens a file dialog, and the timer
            ' types the picture's path into it.
            s_Files.Enqueue(picture)
            s_AnswerNo.Add("restart")
            Click(logo, "SelectLogo_Button")
            Assert.Equal("new logo", File.ReadAllText(Path.Combine(programFolder, "logo_new.bmp")))
            ' checkNewLogo runs the start-time swap. logo_new.bmp replaces logo.bmp and is then
            ' removed, as the two checks below show.
            Invoke(main, "checkNewLogo")
            Assert.Equal("new logo", File.ReadAllText(Path.Combine(programFolder, "logo.bmp")))
            Assert.False(File.Exists(Path.Combine(programFolder, "logo_new.bmp")))
        Finally
            ' The field, the current directory and the folder are restored even when a check
            ' fails.
            folderField.SetValue(main, startFolder)
            Environment.CurrentDirectory = currentDirectory
            Directory.Delete(programFolder, True)
        End Try
    End Sub

    Private Shared Sub BackupJob()
        Dim root As String = Path.Combine(Path.GetTempPath(), "sf_backup_" & Guid.NewGuid().ToString("N"))
        Dim invoiceLog As String = Path.Combine(root, "invoicelog")
        Directory.CreateDirectory(invoiceLog)
        ' the folders the folder dialogs pick
        Directory.CreateDirectory(Path.Combine(root, "db"))
        Directory.CreateDirectory(Path.Combine(root, "files"))
        File.WriteAllText(Path.Combine(invoiceLog, "invoice_1.txt"), "logged invoice")
        ' the document log folders as the settings name them
        For Each logSetting As String In {"myInvoiceLogLocation", "myOrderLogLocation", "myOffertLogLocation", "myDelNotesLogLocation", "myCreditNotesLogLocation", "myWorkfichesLogLocation", "myEmailLogLocation"}
            Dim logFolder As String = If(logSetting = "myInvoiceLogLocation", invoiceLog, Path.Combine(root, logSetting))
            Directory.CreateDirectory(logFolder)
            Setting(logSetting) = logFolder
        Next
        Try
            ' File > Backup > Auto backup settings
            Dim backupSettings As Form = FromMenu("AutoBackupSettingsToolStripMenuItem", "f_AutoBackupSettings")
            ' Both backup locations are given with a trailing separator, and the saved setting
            ' keeps it.
            SetText(backupSettings, "BULocationTextBox", Path.Combine(root, "db") & Path.DirectorySeparatorChar)
            SetText(backupSettings, "BU_xml_LocationTextBox", Path.Combine(root, "files") & Path.DirectorySeparatorChar)
            ' The minute-based auto save is unchecked here.
            CType(Ctl(backupSettings, "AutoSaveMinutes_cb"), CheckBox).Checked = False
            Click(backupSettings, "Save_btn")
            Assert.Equal(Path.Combine(root, "db") & Path.DirectorySeparatorChar, CStr(Setting("AutoSaveBackupLocation")))

            ' the backup the timer, the start and the exit make
            Dim application As Object = s_Program.GetType("SimplyFact.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
            Invoke(application, "doBackup")
            ' The database folder is new, so exactly one backup file must be in it.
            Dim bak As String = Directory.GetFiles(Path.Combine(root, "db"), "autobackup_*.bak").Single()
            ' The complete backup copies the invoice log and the English language files under the
            ' files location.
            Assert.Equal("logged invoice", File.ReadAllText(Path.Combine(root, "files", "CompleteBackup", "Invoices_log", "invoice_1.txt")))
            Assert.True(Directory.Exists(Path.Combine(root, "files", "CompleteBackup", "languages", "English")), "the language files were not copied")

            ' File > Backup > Recover auto backup: the database and the log folders as they were
            Scalar("INSERT INTO Sectors (name) VALUES ('After the backup')")
            File.Delete(Path.Combine(invoiceLog, "invoice_1.txt"))
            Dim restore As Form = FromMenu("RecoverAutoBackupToolStripMenuItem", "f_AutoBackupRestore")
            ' The list holds full paths of the backup files, so the path GetFiles returned selects
            ' the item.
            CType(Ctl(restore, "ListBox1"), ListBox).SelectedItem = bak
            ' With this box checked, the log folders are restored too, not only the database.
            CType(Ctl(restore, "RestoreXmls_cb"), CheckBox).Checked = True
            Click(restore, "Restore_btn")
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Sectors WHERE name = 'After the backup'")))
            Assert.Equal("logged invoice", File.ReadAllText(Path.Combine(invoiceLog, "invoice_1.txt")))
        Finally
            ' The whole root goes in every case, backups included.
            Directory.Delete(root, True)
        End Try
    End Sub

    Private Shared Sub ImportsJob()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sf_import_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            ' File > Import geodata: a postal code dump of geonames.org, one tab-separated place a line
            Dim geoFile As String = Path.Combine(folder, "MQ.txt")
            ' One line of tab-separated fields. The first three are the country code, the postal
            ' code and the place name, and the check reads those three back.
            File.WriteAllText(geoFile, "MQ" & vbTab & "97200" & vbTab & "Fort-de-France" & vbTab & "Martinique" & vbTab & "972" & vbTab & vbTab & vbTab & vbTab & vbTab & "14.6" & vbTab & "-61.07" & vbTab & "1" & vbLf)
            Dim geo As Form = FromMenu("ImportGeoToolStripMenuItem", "f_ImportGeoData")
            s_Files.Enqueue(geoFile)
            Click(geo, "Select_btn")
            Click(geo, "Import_Button")
            Assert.Equal("Fort-de-France", CStr(Scalar("SELECT place_name FROM Geodata WHERE country_code = 'MQ' AND postal_code = '97200'")))

            ' Admin > Import > Customers from Excel: the sheet's rows as the preview shows them, saved
            Dim excel As Form = FromMenu("CustomersFromExcelToolStripMenuItem", "f_ImportCustomersXls")
            Dim sheet As New DataTable("sheet1")
            For Each column As String In {"STREET", "NR", "ZIP", "CITY", "NAME", "REMARK"}
                sheet.Columns.Add(column)
            Next
            sheet.Rows.Add("Excel street", "12", "8000", "Brugge", "Excel Customer", "from the sheet")
            ' The preview grid is fed a table with the sheet's column names instead of a file the
            ' form would read.
            CType(Ctl(excel, "DataGridView1"), DataGridView).DataSource = sheet
            ' PerformClick does nothing on a disabled button, so the save button is enabled by
            ' hand.
            CType(Ctl(excel, "SaveCust_btn"), Button).Enabled = True
            Click(excel, "SaveCust_btn")
            ' The street and the number columns are joined with one space: "Excel street" and "12"
            ' become "Excel street 12".
            Assert.Equal("Excel street 12", CStr(Scalar("SELECT adress_street FROM Customers WHERE name = 'Excel Customer'")))
            Assert.Equal("from the sheet", CStr(Scalar("SELECT remarks FROM Customers WHERE name = 'Excel Customer'")))

            ' MailCenter > Adressbook > Import: the e-mail contacts of the customers, then Outlook's
            Dim customer As Long = CLng(Scalar("SELECT id FROM Customers WHERE name = 'Excel Customer'"))
            ' The import looks for contacts of the ContactTypes row named 'Email'.
            Dim emailType As Long = CLng(Scalar("SELECT id FROM ContactTypes WHERE name = 'Email'"))
            Scalar("INSERT INTO Contacts (name, customer, contacttype) VALUES ('excel@customer.example', @p0, @p1)", customer, emailType)
            Dim import As Form = FromMenu("ImportAdressBookMenuItem", "m_AdressBook_Import")
            CType(Ctl(import, "ProgOrigin_combo"), ComboBox).SelectedItem = "SimplyFact"
            Dim types As ComboBox = CType(Ctl(import, "emailContact_cb"), ComboBox)
            ' The combo's items are DataRowViews, and the one whose id is the Email type is
            ' selected by index.
            types.SelectedIndex = types.Items.Cast(Of DataRowView).ToList().FindIndex(Function(row) CLng(row("id")) = emailType)
            Click(import, "Import_btn")
            Assert.Equal("Excel Customer", CStr(Scalar("SELECT name FROM Adressbook WHERE email = 'excel@customer.example'")))

            Dim contacts As String = Path.Combine(folder, "contacts.txt")
            File.WriteAllText(contacts, "Olga Outlook" & vbTab & "olga@outlook.example" & vbLf)
            ' The variable is set only for this import and cleared in the finally block, whatever
            ' the import does.
            Environment.SetEnvironmentVariable("OUTLOOK_CONTACTS_FILE", contacts)
            Try
                CType(Ctl(import, "ProgOrigin_combo"), ComboBox).SelectedItem = "Outlook 2007"
                ' With duplicates removed, the customer's address imported before still appears
                ' once after the second import.
                CType(Ctl(import, "RemoveDuplicates_cb"), CheckBox).Checked = True
                Click(import, "Import_btn")
            Finally
                Environment.SetEnvironmentVariable("OUTLOOK_CONTACTS_FILE", Nothing)
            End Try
            Assert.Equal("Olga Outlook", CStr(Scalar("SELECT name FROM Adressbook WHERE email = 'olga@outlook.example'")))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Adressbook WHERE email = 'excel@customer.example'")))

            ' MailCenter > Adressbook > View: listed and exported to Excel
            Dim book As Form = FromMenu("ViewAdressBookMenuItem", "m_EAdressBook")
            ' The address book view's grid is exported through the same generator, and the export
            ' holds the imported address.
            Assert.Contains("olga@outlook.example", ExcelExport(CType(Ctl(book, "DataGridView1"), DataGridView)))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>A mail server on this machine that takes every message and keeps its text.</summary>
    Private Class SmtpSink
        ''' <summary>
        ''' Port 0 lets the operating system pick a free port, which the Port property reads back.
        ''' </summary>
        Public ReadOnly Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Public ReadOnly Messages As New System.Collections.Concurrent.ConcurrentQueue(Of String)

        Public Sub New()
            ' The listener starts in the constructor, so Port is valid and connections queue
            ' before the accepting thread runs.
            Listener.Start()
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
            End Get
        End Property

        Private Sub Serve()
            Try
                Do
                    ' Each connection gets a thread of its own, so one slow client does not hold
                    ' up the next.
                    Dim client As Net.Sockets.TcpClient = Listener.AcceptTcpClient()
                    Dim t As New Thread(Sub() Talk(client)) With {.IsBackground = True}
                    t.Start()
                Loop
            Catch ex As Exception
                ' the listener was stopped
            End Try
        End Sub

        Private Sub Talk(ByVal client As Net.Sockets.TcpClient)
            Using client
                Dim stream As Net.Sockets.NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                ' SMTP lines end in CR LF. AutoFlush sends each reply at once, because the client
                ' waits for it before its next command.
                Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                writer.WriteLine("220 sink ready")
                Do
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    ' Only the first word counts. Every command other than DATA and QUIT gets "250
                    ' ok", so greetings, senders and recipients are all accepted.
                    Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                    If verb = "DATA" Then
                        writer.WriteLine("354 go ahead")
                        Dim text As New Text.StringBuilder()
                        Do
                            Dim dataLine As String = reader.ReadLine()
                            ' A lone "." ends the message. Lines are kept as received, headers
                            ' included, and the stream closing also ends the message.
                            If dataLine Is Nothing OrElse dataLine = "." Then Exit Do
                            text.AppendLine(dataLine)
                        Loop
                        Messages.Enqueue(text.ToString())
                        writer.WriteLine("250 queued")
                    ElseIf verb = "QUIT" Then
                        writer.WriteLine("221 bye")
                        Exit Do
                    Else
                        writer.WriteLine("250 ok")
                    End If
                Loop
            End Using
        End Sub
    End Class

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String)
        ' The wait runs on the UI thread, so DoEvents between checks lets queued sending, the
        ' timer and other posted work go on.
        Dim until As Date = Now.AddSeconds(60)
        While Not condition()
            ' The timeout text lists the open forms, the dialogs never met and the messages, to
            ' show where the flow stopped.
            If Now > until Then Throw New TimeoutException(what & "; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name)) & "; dialogs not shown: " & String.Join(", ", s_Dialogs.Keys) & "; messages: " & String.Join(" | ", s_Messages))
            Application.DoEvents()
            Thread.Sleep(50)
        End While
    End Sub

    Private Shared Sub MailJob()
        Dim sink As New SmtpSink()
        Dim archive As String = Path.Combine(Path.GetTempPath(), "sf_mail_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(archive)
        ' The signature file is written into the program's English mail templates and deleted in
        ' the finally block.
        Dim signature As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "languages", "English", "mailtemplates", "signatures", "sf_signature.txt")
        Try
            ' Tools > Settings > Test: a test mail through the server on the screen
            Dim settings As Form = FromMenu("SettingsToolStripMenuItem", "f_Settings")
            ' The server values are typed on the form only. The test button sends with what the
            ' form shows.
            SetText(settings, "in_smtpout", "127.0.0.1")
            CType(Ctl(settings, "nud_smtp_port"), NumericUpDown).Value = sink.Port
            SetText(settings, "in_emailfrom", "shop@master.example")
            SetText(settings, "in_replyemail", "shop@master.example")
            CType(Ctl(settings, "cb_auth_required"), CheckBox).Checked = False
            CType(Ctl(settings, "cb_ssl"), CheckBox).Checked = False
            Click(settings, "TestSettings_button")
            ' Single: at this point the test mail is the only message the sink has received.
            Assert.Contains("Simply Fact test email", sink.Messages.Single())
            Assert.Contains(s_Messages, Function(m) m.Contains("Test succesfull"))
            ' Cancel closes the form without saving its values. The settings below are set
            ' directly.
            Click(settings, "Cancel_btn")

            ' MailCenter > New mail: sent to one address as plain text, archived as text and as data, each
            ' with its text
            Setting("myEmailSmtpOut") = "127.0.0.1"
            Setting("MySMTP_port") = sink.Port
            Setting("MySMTP_require_auth") = False
            Setting("MySMTP_ssl") = False
            Setting("myEmailFrom") = "shop@master.example"
            Setting("myEmailReplyTo") = "shop@master.example"
            Setting("myEmailSendersName") = "Master Shop"
            Setting("myEmailSaveAsTxt") = True
            Setting("myEmailSaveAsData") = True
            Setting("myEmailLogLocation") = archive
            ' Cleared so that the Empty checks below see only what sending the mails raised.
            s_Messages.Clear()
            Dim mail As Form = FromMenu("NewMailToolStripMenuItem", "m_Mail")
            SetText(mail, "TextBoxAan", "Carla Customer<carla@customer.example>")
            SetText(mail, "TextBoxOnderwerp", "Your order")
            SetText(mail, "TextBoxBericht", "It leaves today.")
            Click(mail, "SendButton")
            ' The main window keeps outgoing mails in this list, and each wait also needs it to be
            ' empty again.
            Dim queue As IList = CType(Ctl(MainWindow(), "queuedMailMessages"), IList)
            ' Two messages: the test mail and this one.
            WaitFor(Function() sink.Messages.Count = 2 AndAlso queue.Count = 0, "the mail was not sent")
            Dim sent As String = sink.Messages.Last()
            Assert.Contains("Your order", sent)
            Assert.Contains("carla@customer.example", sent)
            Assert.Contains("It leaves today.", sent)
            Assert.Contains("text/plain", sent)
            Assert.Empty(s_Messages)
            ' The archived text is saved as an .rtf file, the only one in the fresh archive
            ' folder.
            Dim text As String = File.ReadAllText(Directory.GetFiles(archive, "*.rtf").Single())
            Assert.Contains("Your order", text)
            Assert.Contains("It leaves today.", text)
            Dim data As New Xml.XmlDocument()
            data.Load(Directory.GetFiles(archive, "*.xml").Single())
            ' The archived data is XML, and the body text is in the Content attribute of
            ' MailMessage/Body.
            Assert.Contains("It leaves today.", data.SelectSingleNode("/MailMessage/Body/@Content").Value)

            ' MailCenter > New mail, in one mail to two addresses typed as "a; b": both get it as plain
            ' text, and the archived data holds both
            Dim both As Form = FromMenu("NewMailToolStripMenuItem", "m_Mail")
            CType(Ctl(both, "RadSendBulk"), RadioButton).Checked = True
            SetText(both, "TextBoxAan", "carla@customer.example; dirk@customer.example")
            SetText(both, "TextBoxOnderwerp", "Both orders")
            SetText(both, "TextBoxBericht", "They leave today.")
            Click(both, "SendButton")
            ' Three messages by now. The two addresses went out in one message, so the count rises
            ' by one.
            WaitFor(Function() sink.Messages.Count = 3 AndAlso queue.Count = 0, "the mail to both was not sent")
            sent = sink.Messages.Last()
            Assert.Contains("dirk@customer.example", sent)
            Assert.Contains("text/plain", sent)
            Assert.Empty(s_Messages)
            ' The archive now holds two data files, and the one with the second address is picked
            ' by its content.
            data.Load(Directory.GetFiles(archive, "*.xml").Single(Function(f) File.ReadAllText(f).Contains("dirk@")))
            ' Each address typed in "a; b" form becomes a To node of its own.
            Assert.Equal(2, data.SelectNodes("/MailMessage/To").Count)

            ' MailCenter > New mail with signatures on and no signature logo: the chosen signature
            ' goes under the text
            File.WriteAllText(signature, "Kind regards, Master Shop")
            Setting("MyEmailUseSignature") = True
            Setting("MyEmailTemplate_Signature") = signature
            Dim signed As Form = FromMenu("NewMailToolStripMenuItem", "m_Mail")
            SetText(signed, "TextBoxAan", "Carla Customer<carla@customer.example>")
            SetText(signed, "TextBoxOnderwerp", "Signed")
            SetText(signed, "TextBoxBericht", "It leaves today.")
            Click(signed, "SendButton")
            ' Four messages by now, the last one the signed mail.
            WaitFor(Function() sink.Messages.Count = 4 AndAlso queue.Count = 0, "the signed mail was not sent")
            Assert.Contains("Kind regards, Master Shop", sink.Messages.Last())
            Assert.Empty(s_Messages)
        Finally
            ' Signatures and archiving are switched off again, so later jobs send plain mails and
            ' write no archive.
            Setting("MyEmailUseSignature") = False
            Setting("MyEmailTemplate_Signature") = ""
            File.Delete(signature)
            Setting("myEmailSaveAsTxt") = False
            Setting("myEmailSaveAsData") = False
            ' Stopping the listener ends the sink's accepting thread.
            sink.Listener.Stop()
            Directory.Delete(archive, True)
        End Try
    End Sub


    Private Shared Sub SmsJob()
        Dim outbox As String = Path.Combine(Path.GetTempPath(), "sf_sms_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outbox)
        ' The outbox folder is handed over through the environment and removed in the finally
        ' block.
        Environment.SetEnvironmentVariable("SMS_OUTBOX_DIR", outbox)
        Setting("mySMS_API_ID") = "3001"
        Setting("mySMS_username") = "master"
        Setting("mySMS_password") = "secret"
        Setting("mySMS_Sender_ID") = "MasterShop"
        Try
            ' Tools > Send SMS: the number cleaned to its digits
            Dim sms As Form = FromMenu("SendSMSToolStripMenuItem", "f_SMS")
            SetText(sms, "tb_recipient", "+32 (0)475 12 34 56")
            SetText(sms, "tb_sms_text", "Your order is ready")
            Click(sms, "Send_Btn")
            ' The outbox file's text is cut at the tabs after trailing whitespace is trimmed.
            Dim sent As String() = File.ReadAllText(Path.Combine(outbox, "sms_outbox.txt")).TrimEnd().Split(ControlChars.Tab)
            ' The first two fields are not checked. The number "+32 (0)475 12 34 56" becomes
            ' "32475123456": the plus, spaces and brackets are dropped, and so is the "(0)".
            Assert.Equal({"MasterShop", "32475123456", "Your order is ready"}, sent.Skip(2).ToArray())
            Assert.Contains(s_Messages, Function(m) m.Contains("Message has been sent"))
        Finally
            Environment.SetEnvironmentVariable("SMS_OUTBOX_DIR", Nothing)
            Directory.Delete(outbox, True)
        End Try
    End Sub

    ''' <summary>An outgoing invoice of a customer of its own with one line; its id.</summary>
    Private Shared Function NewInvoice(ByVal code As String) As Long
        ' Every row is tagged with the code, so each caller gets its own customer, product,
        ' supplier and stock.
        Scalar("INSERT INTO Customers (enabled, code, name, dutable, customersince, paymentmethod, paymentterm, adress_street, adress_zip, adress_city, adress_country) VALUES (1, @p0, @p1, 0, @p2, 1, 30, 'Street 1', '9000', 'Gent', 'BE')", code, "Customer " & code, Today)
        ' MAX(id) picks the newest row with that code if rows from earlier runs remain.
        Dim customer As Long = CLng(Scalar("SELECT MAX(id) FROM Customers WHERE code = @p0", code))
        Scalar("INSERT INTO Products (code, eancode, name, description, netinprice, intaxrate, netoutprice, outtaxrate, war_years, war_months, war_days, nostockcount) VALUES (@p0, '', @p1, '', 10, 21, 25, 21, 0, 0, 0, 0)", code, "Product " & code)
        Dim product As Long = CLng(Scalar("SELECT MAX(id) FROM Products WHERE code = @p0", code))
        Scalar("INSERT INTO Suppliers (enabled, code, name, dutable, suppliersince) VALUES (1, @p0, @p1, 0, @p2)", code, "Supplier " & code, Today)
        Dim supplier As Long = CLng(Scalar("SELECT MAX(id) FROM Suppliers WHERE code = @p0", code))
        Scalar("INSERT INTO In_Invoice (inv_nr, supplier, inv_date, payed, paydate, paytype, exp_date) VALUES (1, @p0, @p1, 0, @p1, 1, @p1)", supplier, Today.AddDays(-5))
        Dim inInvoice As Long = CLng(Scalar("SELECT MAX(id) FROM In_Invoice WHERE supplier = @p0", supplier))
        Scalar("INSERT INTO In_Products (prod_id, inv_id, serial, in_tax, remark, manual, quantity, net_in_price) VALUES (@p0, @p1, '', 21, '', 0, 5, 10)", product, inInvoice)
        Dim stock As Long = CLng(Scalar("SELECT MAX(id) FROM In_Products WHERE inv_id = @p0", inInvoice))
        ' The invoice number is 880000 plus the customer's id, so 17 gives 880017. It is dated two
        ' days back and falls due 28 days after today.
        Scalar("INSERT INTO Out_Invoice (inv_nr, customer, inv_date, exp_date, payed, paytype, percent_discount, amount_discount, taxfree, use_remark, remark, prepaid, prepaid_paytype) VALUES (@p0, @p1, @p2, @p3, 0, 1, 0, 0, 0, 0, '', 0, 1)", 880000 + customer, customer, Today.AddDays(-2), Today.AddDays(28))
        Dim invoice As Long = CLng(Scalar("SELECT MAX(id) FROM Out_Invoice WHERE customer = @p0", customer))
        ' Two pieces at 25 from the stock line just made.
        Scalar("INSERT INTO Out_Products (inv_id, in_prod_id, quantity, out_price, out_tax, remark, discount_amount, discount_percent) VALUES (@p0, @p1, 2, 25, 21, '', 0, 0)", invoice, stock)
        Return invoice
    End Function

    Private Shared Sub ReportJob()
        Dim invoice As Long = NewInvoice("MREP")
        ' Reports > Invoices > Outgoing: the report of all outgoing invoices between two dates
        Dim report As Form = FromMenu("OutgoingToolStripMenuItem", "ReportForm")
        ' The link's click handler is called directly, with empty link arguments.
        Invoke(report, "LinkLabel6_LinkClicked", Ctl(report, "LinkLabel6"), New LinkLabelLinkClickedEventArgs(Nothing))
        Dim localReport As Object = Ctl(Ctl(report, "ReportViewer1"), "LocalReport")
        ' The viewer's local report must be the embedded outgoing invoices report.
        Assert.Equal("SimplyFact.rep_OutInvoices.rdlc", CStr(Ctl(localReport, "ReportEmbeddedResource")))
        Dim rows As BindingSource = CType(Ctl(report, "Reporting_Compl_InvoiceAndProductsBindingSource"), BindingSource)
        ' The report's binding source must hold the new invoice among its rows.
        Assert.Contains(rows.Cast(Of DataRowView), Function(row) row("OutInvId").Equals(invoice))
    End Sub

    Private Shared Sub AdminJob()
        ' Help > Admin: a combination that is not the administrator's keeps the admin menu hidden
        Dim shown As Boolean = False
        MenuDialog("AdminToolStripMenuItem1", "f_AdminLogin", Sub(login)
                                                                 SetText(login, "UsernameTextBox", "admin")
                                                                 SetText(login, "PasswordTextBox", "admin")
                                                                 Click(login, "OK")
                                                                 ' Visibility is read before Cancel. A refused
                                                                 ' combination leaves the login open, and Cancel then
                                                                 ' closes it, so MenuDialog returns.
                                                                 shown = login.Visible
                                                                 Click(login, "Cancel")
                                                             End Sub)
        Assert.True(shown, "the login closed on a wrong combination")
        ' Available is false for a menu item that is hidden.
        Assert.False(CType(Ctl(MainWindow(), "AdminToolStripMenuItem"), ToolStripMenuItem).Available)
    End Sub

    Private Shared Sub HolidaysJob()
        Dim holidayFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SimplyFact", "myHolidays.xml")
        ' The earlier file is kept as bytes, so the finally block restores it or deletes a file
        ' the job created.
        Dim previous As Byte() = If(File.Exists(holidayFile), File.ReadAllBytes(holidayFile), Nothing)
        Try
            ' Tools > Holidays: Christmas, a week in August every year and one fixed day
            Dim holidays As Form = FromMenu("HolidaysToolStripMenuItem", "f_Holidays")
            CType(Ctl(holidays, "Christmas_cb"), CheckBox).Checked = True
            ' The annual week is picked in the current year, but the checker is asked about a far
            ' later one, so the rule must repeat every year.
            CType(Ctl(holidays, "AnnualStart_dtp"), DateTimePicker).Value = New Date(Today.Year, 8, 10)
            CType(Ctl(holidays, "AnnualEnd_dtp"), DateTimePicker).Value = New Date(Today.Year, 8, 16)
            SetText(holidays, "Comment_tb", "summer")
            Click(holidays, "addAnnualHol_btn")
            ' a yearly day picked in a leap year: 29 February
            CType(Ctl(holidays, "AnnualStart_dtp"), DateTimePicker).Value = New Date(2028, 2, 29)
            CType(Ctl(holidays, "AnnualEnd_dtp"), DateTimePicker).Value = New Date(2028, 2, 29)
            SetText(holidays, "Comment_tb", "leap day")
            Click(holidays, "addAnnualHol_btn")
            CType(Ctl(holidays, "StartDate_dtp"), DateTimePicker).Value = New Date(2093, 3, 3)
            CType(Ctl(holidays, "EndDate_dtp"), DateTimePicker).Value = New Date(2093, 3, 3)
            SetText(holidays, "fixedComment_tb", "moving day")
            Click(holidays, "AddDate_btn")
            Click(holidays, "Save_Btn")

            ' the company's holidays as subscriptions count them
            Dim checker As Object = Activator.CreateInstance(s_Program.GetType("SimplyFact.cHolidayChecker"), New Date(2093, 1, 1), New Date(2093, 12, 31))
            ' Each exception's date is read from its theDate member.
            Dim days As List(Of Date) = CType(Ctl(checker, "ExceptionDates"), IEnumerable).Cast(Of Object).Select(Function(d) CDate(Ctl(d, "theDate"))).ToList()
            Assert.Contains(New Date(2093, 12, 25), days)
            Assert.Contains(New Date(2093, 8, 12), days)
            Assert.Contains(New Date(2093, 3, 3), days)
            ' 2093 has no 29 February: the yearly day falls on the 28th
            Assert.Contains(New Date(2093, 2, 28), days)
            ' A day that was never chosen must not appear.
            Assert.DoesNotContain(New Date(2093, 1, 1), days)
        Finally
            If previous Is Nothing Then File.Delete(holidayFile) Else File.WriteAllBytes(holidayFile, previous)
            ' The saved fixed day also becomes a subscription exception row, which is removed here
            ' by its comment.
            Scalar("DELETE FROM Subscription_Exceptions WHERE subscription_id = -1 AND remark = 'moving day'")
        End Try
    End Sub

    Private Shared Sub AccountantJob()
        Dim invoice As Long = NewInvoice("MACC")
        Dim sink As New SmtpSink()
        Setting("myEmailSmtpOut") = "127.0.0.1"
        Setting("MySMTP_port") = sink.Port
        Setting("MySMTP_require_auth") = False
        Setting("MySMTP_ssl") = False
        Setting("myEmailFrom") = "shop@master.example"
        Setting("myEmailReplyTo") = "shop@master.example"
        ' With the built-in mail on, the accountant export opens the program's own mail form. The
        ' handler below works that form.
        Setting("myEmailUseBuiltinEmail") = True
        Setting("accountant_name") = "Accountant"
        Setting("accountant_email") = "books@accountant.example"
        Setting("accountant_email_title") = "Invoices"
        Setting("accountant_merge_pdf") = False
        Setting("myOutInvoiceTemplate") = "Default_1"
        Try
            ' File > Export to accountant: the invoice's PDF in the program's own mail form, addressed
            ' to the accountant and sent; the invoice is then noted as mailed
            Dim accountant As Form = FromMenu("ExportToAccountantToolStripMenuItem", "f_Accountant_Mails")
            Dim grid As DataGridView = CType(Ctl(accountant, "DataGridView1"), DataGridView)
            SelectRow(grid, "OutInvId", invoice)
            ' The row selected by id is ticked in its Select_check column, which marks it for the
            ' mail.
            grid.SelectedRows(0).Cells("Select_check").Value = True
            Dim attachments As New List(Of String)
            Dim addressedTo As String = Nothing
            ' The attachments and the address are read from the form before Send, because the form
            ' closes once sent.
            s_Dialogs("m_Mail") = Sub(mail)
                                      attachments.AddRange(CType(Ctl(mail, "lstAttachment"), ListBox).Items.Cast(Of String))
                                      addressedTo = CType(Ctl(mail, "TextBoxAan"), TextBox).Text
                                      Click(mail, "SendButton")
                                  End Sub
            Click(accountant, "mail_button")
            ' The accountant_mails row appears when the program notes the invoice as mailed.
            WaitFor(Function() CInt(Scalar("SELECT COUNT(*) FROM accountant_mails WHERE invoice_id = @p0", invoice)) > 0, "the invoice was not noted")
            Assert.Equal("Processed", CStr(Scalar("SELECT mail_result FROM accountant_mails WHERE invoice_id = @p0", invoice)))
            ' The address is "name<address>" followed by a semicolon.
            Assert.Equal("Accountant<books@accountant.example>;", addressedTo)
            ' The attachment is a file whose content starts with the PDF signature.
            Assert.StartsWith("%PDF", File.ReadAllText(attachments.Single()))
            WaitFor(Function() sink.Messages.Count = 1, "the mail did not arrive")
            Assert.Contains("books@accountant.example", sink.Messages.Single())
            Assert.Contains("application/pdf", sink.Messages.Single())
        Finally
            ' The built-in mail is switched off again and the sink stopped, even when a check
            ' fails.
            Setting("myEmailUseBuiltinEmail") = False
            sink.Listener.Stop()
        End Try
    End Sub

End Class
