Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Microsoft.Win32
Imports SimplyFact
Imports Xunit
Imports ZensaTo.simplyfactDBDataSetTableAdapters

''' <summary>
''' Each document type's PDF through cToPDF, as the list forms make it (New FactObject(id, type),
''' then pdfFunc), from documents saved through ZensaTo's adapters in the SQL Server stand-in.
''' </summary>
<Collection("registry")>
Public Class PdfTests
    Implements IDisposable

    ''' <summary>
    ''' One instance is shared by every test in the class. Each constructor run hands it the
    ''' assembly that holds the data set's table adapters through UseFor, before any test body
    ''' reaches s_Docs.Value.
    ''' </summary>
    Private Shared ReadOnly s_Db As SqlStandIn = SqlStandIn.Instance
    ''' <summary>
    ''' The documents are saved once, on the first read of Value inside a test, and all tests then
    ''' share the same ids. Passing True makes the Lazy thread-safe, so two tests starting together
    ''' still build only one set.
    ''' </summary>
    Private Shared ReadOnly s_Docs As New Lazy(Of SavedDocuments)(Function() New SavedDocuments(), True)
    ''' <summary>
    ''' xUnit makes a new class instance for each test, so each test writes its PDFs to a fresh temp
    ''' folder of its own. Dispose deletes that folder.
    ''' </summary>
    Private ReadOnly m_LogDir As String = Path.Combine(Path.GetTempPath(), "sfpdf_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        s_Db.UseFor(GetType(ZensaTo.simplyfactDBDataSet).Assembly)
        ' The program runs in its own folder, which holds the logos, the language files and the
        ' reminder text: the install folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' CreateSubKey opens the key if it already exists, so later runs overwrite InstallPath
        ' instead of failing. The class's "registry" collection keeps other tests in that
        ' collection from writing the key at the same time.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(InstallDir.Key)
            key.SetValue("InstallPath", AppDomain.CurrentDomain.BaseDirectory)
        End Using
        SetSetting("language", "Nederlands")
        ' Every document type's log location points at this test's folder, which is the folder
        ' AssertPdf expects the program's pdfLocation to fall in.
        For Each setting As String In {"myInvoiceLogLocation", "myOffertLogLocation", "myOrderLogLocation", "myDelNotesLogLocation", "myCreditNotesLogLocation", "myWorkfichesLogLocation"}
            SetSetting(setting, m_LogDir)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The folder exists only if the program wrote into it. The check keeps Dispose from
        ' throwing for a test that never produced a PDF.
        If Directory.Exists(m_LogDir) Then Directory.Delete(m_LogDir, True)
    End Sub

    ''' <summary>The settings the Settings form saves, set on the program's My.Settings.</summary>
    Private Shared Sub SetSetting(name As String, value As Object)
        ' MySettings is not public, so it is reached by reflection. Its static Default property,
        ' looked up with both public and non-public flags, gives the program's single settings
        ' object.
        Dim settingsType As Type = GetType(cToPDF).Assembly.GetType("SimplyFact.My.MySettings")
        Dim settings As ApplicationSettingsBase = CType(settingsType.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
        ' The indexer throws SettingsPropertyNotFoundException for a name the program does not
        ' define. Nothing calls Save, so the value lasts only for this process, but it stays set
        ' for later tests. That is why each layout test sets its own template.
        settings(name) = value
    End Sub

    ''' <summary>
    ''' Runs the program's work on a thread of its own: a message box it raised would keep it
    ''' from ending. No window is made here (Mono's WinForms keeps to the thread that made the
    ''' first one, that of the other programs' tests).
    ''' </summary>
    Private Shared Sub RunProgram(work As Action)
        ' The worker stores its exception here. It is read only after Join returns True, and Join
        ' makes the worker's write visible to the test thread.
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    Dim general As New cGeneral()
                    work()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ' As a background thread, a worker stuck behind a message box does not keep the test
        ' process alive after the Join below gives up.
        worker.IsBackground = True
        worker.Start()
        ' Join returns False once three minutes pass. The assertion then fails, and a failure the
        ' worker may record later is never looked at.
        Assert.True(worker.Join(TimeSpan.FromMinutes(3)), "no end within 3 minutes: a message box stands")
        ' Wrapping keeps the program's own exception as the inner exception, so the test report
        ' shows where it was thrown.
        If failure IsNot Nothing Then Throw New Exception("the program failed", failure)
    End Sub

    ''' <summary>The list forms' preview without the viewer: a complete PDF in the log folder. Returns
    ''' its first page's content.</summary>
    Private Function AssertPdf(id As Long, type As typeOfDoc, fileName As String, Optional isReminder As Boolean = False) As String
        ' This is set on the worker inside the lambda and read only after RunProgram has joined
        ' it.
        Dim location As String = Nothing
        RunProgram(
            Sub()
                Dim pdf As New cToPDF(New FactObject(id, type))
                pdf.pdfFunc(False, isReminder:=isReminder)
                location = pdf.pdfLocation
            End Sub)
        ' The program's path may use backslashes. Turning them into slashes lets it match the
        ' expected path built from fileName, whose folders are separated by slashes.
        Assert.Equal(Path.Combine(m_LogDir, fileName), location.Replace("\", "/"))
        Dim reader As New iTextSharp.text.pdf.PdfReader(location)
        Assert.True(reader.NumberOfPages >= 1)
        ' Text shown on the page sits in parenthesised literal strings in the content stream. This
        ' is why the tests search for "(Remark)" or " 20.00)".
        Dim page As String = System.Text.Encoding.ASCII.GetString(reader.GetPageContent(1))
        ' Closing releases the file so that Dispose can delete the folder.
        reader.Close()
        Return page
    End Function

    ' Offers, orders, delivery notes, credit notes and work fiches: the layout setting as shipped.
    <Fact>
    Public Sub OfferPdf()
        AssertPdf(s_Docs.Value.Offer, typeOfDoc.offert, "pdf/offert_" & s_Docs.Value.Offer & ".pdf")
    End Sub

    <Fact>
    Public Sub OrderPdf()
        AssertPdf(s_Docs.Value.Order, typeOfDoc.order, "pdf/order_" & s_Docs.Value.Order & ".pdf")
    End Sub

    <Fact>
    Public Sub DeliveryNotePdfOfAnOrder()
        AssertPdf(s_Docs.Value.Order, typeOfDoc.deliverynote, "pdf/delnote_" & s_Docs.Value.Order & ".pdf")
    End Sub

    <Fact>
    Public Sub IncomingInvoicePdf()
        ' The incoming invoice layout is set here because settings persist between tests.
        SetSetting("myInvoiceTemplate", "Default_1")
        AssertPdf(s_Docs.Value.InInvoice, typeOfDoc.incoming, "in/pdf/in_" & s_Docs.Value.InInvoice & ".pdf")
    End Sub

    <Fact>
    Public Sub OutgoingInvoicePdfWithoutPluginTakesTheProgramsLayoutOfThatName()
        SetSetting("myOutInvoiceTemplate", "Default_1")
        AssertPdf(s_Docs.Value.OutInvoice, typeOfDoc.outgoing, "out/pdf/out_" & s_Docs.Value.OutInvoiceNr & "_" & s_Docs.Value.OutInvoice & ".pdf")
    End Sub

    <Theory>
    <InlineData("Template_1")>
    <InlineData("Template_2")>
    Public Sub OutgoingInvoicePdfWhenAnotherFolderIsCurrent(layout As String)
        ' These layouts read the program's logo even when a file dialog moved the current directory.
        SetSetting("myOutInvoiceTemplate", layout)
        ' The temp folder stands in for where a file dialog left the current directory. Finally
        ' puts back the install folder, which later tests rely on for the logos and language
        ' files.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            AssertPdf(s_Docs.Value.OutInvoice, typeOfDoc.outgoing, "out/pdf/out_" & s_Docs.Value.OutInvoiceNr & "_" & s_Docs.Value.OutInvoice & ".pdf")
        Finally
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        End Try
    End Sub

    <Fact>
    Public Sub OutgoingInvoicePdfShowsItsPercentageDiscountAsTheAmountTakenOff()
        SetSetting("myOutInvoiceTemplate", "Subscriptions_1")
        ' The saved invoice is read only for its customer.
        Dim saved = New Out_InvoiceTableAdapter().GetDataById(s_Docs.Value.OutInvoice)(0)
        ' Number 8 keeps this file name apart from the shared invoice's out_7. The new id keeps it
        ' apart from rows other tests insert.
        Dim invoice As Long = CLng(New Out_InvoiceTableAdapter().InsertReturnScopeIdentityQuery(8, saved.customer, Today, Today.AddDays(30), False, Nothing, 1, 10D, 0D, False, False, "", False, Nothing, Nothing, Nothing))
        ' One line of 50 units at 4.00 reuses the shared invoice's incoming product line, so no
        ' new product is needed.
        Call New Out_ProductsTableAdapter().Insert(invoice, New Out_ProductsTableAdapter().GetDataByInvId(s_Docs.Value.OutInvoice)(0).in_prod_id, 50, 4D, 21D, "", 0D, 0D)
        Dim page As String = AssertPdf(invoice, typeOfDoc.outgoing, "out/pdf/out_8_" & invoice & ".pdf")
        ' 50 x 4.00 = 200.00 less 10 %: the discount line shows the 20.00 taken off
        Assert.Contains(" 20.00)", page)
        ' A discount printed as a negative amount would read "-20.00". Only the positive amount
        ' taken off is accepted.
        Assert.DoesNotContain("-20.00", page)
    End Sub

    <Theory>
    <InlineData("Default_2", "(Remark)")>
    <InlineData("Custom_2", "(Already payed)")>
    Public Sub PaidOutgoingInvoicePdfShowsItsRemarkOrPaidStateAndEachTotalOnce(layout As String, shown As String)
        SetSetting("myOutInvoiceTemplate", layout)
        Dim saved = New Out_InvoiceTableAdapter().GetDataById(s_Docs.Value.OutInvoice)(0)
        ' Number 9 is saved as paid, with the remark "Back door". The layout decides which of the
        ' two shows, per the InlineData pairs.
        Dim invoice As Long = CLng(New Out_InvoiceTableAdapter().InsertReturnScopeIdentityQuery(9, saved.customer, Today, Today.AddDays(30), True, Today, 1, 10D, 0D, False, True, "Back door", True, Today, 50D, 1))
        ' Two equal lines of 25 x 4.00 print 100.00 each, so "200.00" can only come from the
        ' total. After the 10 % discount, 180.00 x 21 % gives 37.80 and 217.80.
        For line As Integer = 1 To 2
            Call New Out_ProductsTableAdapter().Insert(invoice, New Out_ProductsTableAdapter().GetDataByInvId(s_Docs.Value.OutInvoice)(0).in_prod_id, 25, 4D, 21D, "", 0D, 0D)
        Next
        Dim page As String = AssertPdf(invoice, typeOfDoc.outgoing, "out/pdf/out_9_" & invoice & ".pdf")
        Assert.Contains(shown, page)
        ' 2 x 25 x 4.00 = 200.00 less 10 %, 37.80 tax, 217.80 in all: each printed once
        For Each amount As String In {"200.00", "37.80", "217.80"}
            ' Escaping the dot stops it matching any character, so "200.00" cannot also count a
            ' string such as "200700".
            Assert.Equal(1, Regex.Matches(page, Regex.Escape(amount)).Count)
        Next
    End Sub

    <Fact>
    Public Sub ReminderPdfThroughThePlugin()
        ' This is the plug-in's template name as the Settings form would store it. The reminder
        ' file name adds "rem_" before the invoice number.
        SetSetting("myRemOutInvoiceTemplate", "Simplytplpluginoutremtemplate3")
        AssertPdf(s_Docs.Value.OutInvoice, typeOfDoc.outgoing, "out/pdf/out_rem_" & s_Docs.Value.OutInvoiceNr & "_" & s_Docs.Value.OutInvoice & ".pdf", isReminder:=True)
    End Sub

    <Fact>
    Public Sub ReminderPdfThroughThePluginWhenAnotherFolderIsCurrent()
        ' A file dialog moves the current directory (the attachment forms set it to the
        ' application data folder); the plug-in still finds the program's logo.
        SetSetting("myRemOutInvoiceTemplate", "Simplytplpluginoutremtemplate3")
        ' Unlike the Finally above, the directory is moved before the Try. The restore still runs
        ' whether or not the PDF assertion fails.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            AssertPdf(s_Docs.Value.OutInvoice, typeOfDoc.outgoing, "out/pdf/out_rem_" & s_Docs.Value.OutInvoiceNr & "_" & s_Docs.Value.OutInvoice & ".pdf", isReminder:=True)
        Finally
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        End Try
    End Sub

    <Fact>
    Public Sub ReminderPdfWithoutPluginTakesTheProgramsLayoutOfThatName()
        ' "Default_2" is the name the program's own layout uses when no plug-in of that name
        ' exists.
        SetSetting("myRemOutInvoiceTemplate", "Default_2")
        AssertPdf(s_Docs.Value.OutInvoice, typeOfDoc.outgoing, "out/pdf/out_rem_" & s_Docs.Value.OutInvoiceNr & "_" & s_Docs.Value.OutInvoice & ".pdf", isReminder:=True)
    End Sub

    <Fact>
    Public Sub CreditNotePdf()
        AssertPdf(s_Docs.Value.CreditNote, typeOfDoc.creditnote, "pdf/creditnote_" & s_Docs.Value.CreditNote & ".pdf")
    End Sub

    <Fact>
    Public Sub WorkFichePdf()
        AssertPdf(s_Docs.Value.WorkFiche, typeOfDoc.workfiche, "pdf/workfiche_" & s_Docs.Value.WorkFiche & ".pdf")
    End Sub

    <Fact>
    Public Sub PluginsFactObjectReadsTheSettingsTheProgramHolds()
        ' This is set in memory only, like every SetSetting call. The plug-in's object must read
        ' it from the running program's settings.
        SetSetting("myCompanyName", "Saved Company")
        Dim company As String = Nothing
        ' The plug-in's FactObject is built on the worker too, because reading its settings might
        ' raise a message box.
        RunProgram(Sub() company = New SimplyTemplateInterface.FactObject(s_Docs.Value.OutInvoice, SimplyTemplateInterface.FactObject.typeOfDoc.outinvoice).compName)
        Assert.Equal("Saved Company", company)
    End Sub

    ''' <summary>One saved document of each type, each with one product line, for one customer.</summary>
    Private Class SavedDocuments
        ''' <summary>
        ''' OutInvoiceNr is the invoice's number, used in file names. The other fields are row ids.
        ''' </summary>
        Public ReadOnly Offer, Order, InInvoice, OutInvoice, OutInvoiceNr, CreditNote, WorkFiche As Long

        Public Sub New()
            Dim customers As New CustomersTableAdapter()
            customers.Insert(True, "PDF", "Pdf Customer", True, "Ann", "BE0123456789", "Street 1", "1000", "Brussels", "BE", "Dock 2", "2000", "Antwerp", "BE", Today, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            ' The latest id is taken as the row just inserted. The Lazy above builds this class
            ' only once.
            Dim customer As Long = CLng(customers.SelectLatestIdQuery())
            Dim products As New ProductsTableAdapter()
            products.Insert("P1", "5400000000001", "Paper", "Paper, A4, 500 sheets", 2.5, 21, 4.0, 21, 0, 0, 0, False)
            Dim product As Long = CLng(products.SelectLatestIdQuery())

            Dim offers As New OffertTableAdapter()
            offers.Insert(customer, Nothing, Today, Today.AddDays(30), 0, 0, False, True, "Offer remark")
            Offer = offers.SelectLatestIdQuery().Value
            Call New Offert_ProductsTableAdapter().Insert(product, Nothing, Offer, 3, 4.0, 21, "")

            Dim orders As New OrderTableAdapter()
            orders.Insert(customer, Today, Today.AddDays(7), 0, 0, False, True, "Order remark", False, Nothing, Nothing, 0, False, Today, 1)
            Order = orders.SelectLatestIdQuery().Value
            Call New Order_ProductsTableAdapter().Insert(product, Nothing, Order, 2, 4.0, 21, "")

            Dim suppliers As New SuppliersTableAdapter()
            suppliers.Insert(True, "SUP", "Pdf Supplier", True, "Bob", "BE0987654321", "Road 3", "3000", "Leuven", "BE", Today, Nothing, Nothing, Nothing, Nothing)
            Dim inInvoices As New In_InvoiceTableAdapter()
            ' The supplier's id is taken from the last row GetData returns.
            inInvoices.Insert(11, CLng(New SuppliersTableAdapter().GetData().Last().id), Today, False, Today, 1, Today.AddDays(30), 0, 0, False, False, "")
            InInvoice = inInvoices.SelectLatestIdQuery().Value
            Dim inProducts As New In_ProductsTableAdapter()
            inProducts.Insert(product, InInvoice, 10, "", 2.5D, 21, "", False)
            ' The outgoing invoice's line below refers to this incoming product line by id, not to
            ' the product.
            Dim inProduct As Long = CLng(inProducts.SelectLatestIdQuery())

            OutInvoiceNr = 7
            ' The invoice is dated 40 days back and due 10 days back, so it is overdue on the day
            ' the tests run. The reminder tests print it.
            OutInvoice = CLng(New Out_InvoiceTableAdapter().InsertReturnScopeIdentityQuery(OutInvoiceNr, customer, Today.AddDays(-40), Today.AddDays(-10), False, Nothing, 1, 0, 0, False, False, "", False, Nothing, Nothing, Nothing))
            Dim outProducts As New Out_ProductsTableAdapter()
            outProducts.Insert(OutInvoice, inProduct, 2, 4D, 21D, "", 0D, 0D)
            ' The credit note's line refers to this outgoing line's id.
            Dim outProduct As Long = outProducts.GetDataByInvId(OutInvoice)(0).id
            ' This is a reminder row for the shared outgoing invoice, dated today, with an amount
            ' of 5.
            Call New InvoiceRemindersTableAdapter().Insert(Today, OutInvoice, 5D)

            Dim creditNotes As New CreditnotesTableAdapter()
            creditNotes.Insert(customer, Today, False, "", False, 1, 0D, 0D)
            CreditNote = creditNotes.SelectLatestIdQuery().Value
            Call New Creditnote_productsTableAdapter().Insert(CreditNote, outProduct, 1, 4D, 21, "")

            Dim fiches As New WorkficheTableAdapter()
            ' The work fiche runs from one to three hours past midnight today.
            fiches.InsertAndReturnIdQuery(customer, Today, True, False, Nothing, Today, Today.AddHours(1), Today.AddHours(3), "Printer jams", "Roller replaced")
            WorkFiche = fiches.SelectLatestIdQuery().Value
            ' This is the work fiche's only product line: 1 unit at 4.0 and 21.
            Call New Workfiche_ProductsTableAdapter().Insert(product, Nothing, WorkFiche, 1, 4.0, 21, "")
        End Sub
    End Class
End Class
