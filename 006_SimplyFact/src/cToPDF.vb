' Builds a PDF for one FactObject with iTextSharp: an incoming or outgoing invoice, offer, order,
' delivery note, credit note or work sheet. pdfFunc creates the archive folder, then has a
' PdfWriter write into a new temp file. generateDoc attaches a PDFPageEvent to that writer and
' fills the document, through template_Default or, for outgoing invoices, a plug-in loaded by
' reflection. pdfFunc then copies the temp file to the archive path from createPdfLocation and may
' open or print the temp copy. myWriter is shared between pdfFunc and generateDoc, so the writer
' must exist before generateDoc runs.
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports SimplyTemplateInterface
Public Class cToPDF

    ''' <summary>
    ''' Set by pdfFunc for each call; generateDoc attaches the page event to it.
    ''' </summary>
    Dim myWriter As PdfWriter = Nothing
    Dim m_factuurObject As FactObject
    Dim m_pdfLocation As String
    ''' <summary>
    ''' Unique temp file of the last pdfFunc call; this copy, not the archived one, is opened or
    ''' printed.
    ''' </summary>
    Dim m_tmpLocation As String
    Dim mLang As languageFile = cGeneral.languagefile
    ''' <summary>
    ''' Translates the error texts written to the log and shown in message boxes.
    ''' </summary>
    Dim mMessages As languageFile = cGeneral.mMessages

    ''' <summary>
    ''' Raised after the PDF is opened for viewing, or after a sorted print has ended or waited 30
    ''' seconds.
    ''' </summary>
    Public Event printPdfCalled()

    Public Sub New(ByVal factO As FactObject)
        m_factuurObject = factO
    End Sub


    Private Property factuurObject() As FactObject
        Get
            Return m_factuurObject
        End Get
        Set(ByVal set_factuurObject As FactObject)
            m_factuurObject = set_factuurObject
        End Set
    End Property

    ''' <summary>
    ''' Archive path of the last generated PDF; Nothing until pdfFunc has run.
    ''' </summary>
    Public ReadOnly Property pdfLocation() As String
        Get
            Return m_pdfLocation
        End Get
    End Property

    Public ReadOnly Property tmpLocation() As String
        Get
            Return m_tmpLocation
        End Get
    End Property

    ''' <summary>
    ''' Returns True on every path, including the error paths, so the result does not report
    ''' success. ShowPdf takes precedence over printNow, and PrintSorted only matters when printing.
    ''' </summary>
    Public Function pdfFunc(ByVal ShowPdf As Boolean, _
                            Optional ByVal useEuroForm As Boolean = False, _
                            Optional ByVal useNewEuroForm As Boolean = False, _
                            Optional ByVal printNow As Boolean = False, _
                            Optional ByVal isReminder As Boolean = False, _
                            Optional ByVal PrintSorted As Boolean = False, _
                            Optional ByVal isDuplicate As Boolean = False, _
                            Optional ByVal useAccountantBarcode As Boolean = False) As Boolean

        ' Runs first so the folder of the archive path exists by the time the file is copied
        ' there.
        checkFactDir()

        Dim document As New Document(PageSize.A4)

        'filelocation
        m_pdfLocation = createPdfLocation(isReminder)

        'create writer instance
        If (Not System.IO.Directory.Exists(Path.GetTempPath & "simply\")) Then
            ' Path.GetTempPath ends with a separator, so this is a "simply" folder directly under
            ' the user's temp folder.
            System.IO.Directory.CreateDirectory(Path.GetTempPath & "simply")
        End If

        ' A new GUID per call keeps a PDF still open in a viewer from blocking the next one.
        m_tmpLocation = Path.GetTempPath & "simply\" & Guid.NewGuid.ToString & ".pdf"

        Dim tmpStream As FileStream = Nothing
        Try
            tmpStream = New FileStream(m_tmpLocation, FileMode.Create)
            myWriter = PdfWriter.GetInstance(document, tmpStream)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            ' Stops before anything is generated; the error was already shown to the user.
            Return True
        End Try

        'start making the pdf file
        document = generateDoc(document, useEuroForm, useNewEuroForm, isReminder, isDuplicate, useAccountantBarcode)

        ' The writer only releases the stream when the document was opened and closed, so the
        ' temp file is released here in every case.
        tmpStream.Close()

        ' Nothing comes back when no outgoing invoice template could be found. The temp file is
        ' left behind, and nothing is copied or shown.
        If document Is Nothing Then
            Return True
        End If

        document = Nothing

        'now the file is on disk in the temp location
        'copy it from the temp location to the right location.

        Try
            ' Overwriting means generating a document again replaces its archived PDF.
            My.Computer.FileSystem.CopyFile(m_tmpLocation, m_pdfLocation, overwrite:=True)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            MessageBox.Show(mMessages.translateEntry("<Error while creating pdf, please verify the file isn't already opened >"))
            Return True
        End Try

        If ShowPdf Then
            ' Opens the file through its shell association, so the default PDF viewer shows it.
            System.Diagnostics.Process.Start(m_tmpLocation)
            RaiseEvent printPdfCalled()
        Else
            If printNow Then
                Dim newProcess As New ProcessStartInfo
                With newProcess
                    ' The "print" verb has the associated application print the file without
                    ' showing its window.
                    .Verb = "print"
                    .WindowStyle = ProcessWindowStyle.Hidden
                    .FileName = m_tmpLocation
                    .UseShellExecute = True
                End With

                Dim newProcess2 As New Process
                newProcess2.EnableRaisingEvents = True
                newProcess2.StartInfo = newProcess
                newProcess2.Start()

                If PrintSorted Then
                    ' Waits until the print process exits or 30 seconds after it started, keeping
                    ' the UI responsive with DoEvents. Example: a process started at t and still
                    ' running at t+30 s ends the wait, and the event is still raised.
                    While Not newProcess2.HasExited AndAlso (Now <= newProcess2.StartTime.AddSeconds(30))
                        Application.DoEvents()
                    End While

                    RaiseEvent printPdfCalled()
                End If

            End If
        End If

        Return True
    End Function

    Private Sub checkFactDir()
        Dim whatDir As String = ""

        ' The folders match the ones createPdfLocation builds file names in. Incoming and outgoing
        ' invoices share one log location, split into in and out.
        Select Case m_factuurObject.myTypeOfDoc
            Case typeOfDoc.incoming
                whatDir = My.Settings.myInvoiceLogLocation & "\in\pdf\"
            Case typeOfDoc.outgoing
                whatDir = My.Settings.myInvoiceLogLocation & "\out\pdf\"
            Case typeOfDoc.offert
                whatDir = My.Settings.myOffertLogLocation & "\pdf\"
            Case typeOfDoc.order
                whatDir = My.Settings.myOrderLogLocation & "\pdf\"
            Case typeOfDoc.workfiche
                whatDir = My.Settings.myWorkfichesLogLocation & "\pdf\"
            Case typeOfDoc.deliverynote
                whatDir = My.Settings.myDelNotesLogLocation & "\pdf\"
            Case typeOfDoc.creditnote
                whatDir = My.Settings.myCreditNotesLogLocation & "\pdf\"
        End Select

        Dim factDirInfo As New System.IO.DirectoryInfo(whatDir)
        If factDirInfo.Exists = False Then
            Try
                ' A failure is reported but pdfFunc carries on, and its copy to this folder then
                ' shows its own error.
                System.IO.Directory.CreateDirectory(whatDir)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while creating directory >"))
                MessageBox.Show(mMessages.translateEntry("<Error while creating directory >") & whatDir)
            End Try
        End If


    End Sub

    Private Sub onEndPage(whichWriter As PdfWriter, whichDocument As Document)

    End Sub

    Function addPageCount(ByVal pageNr As Integer) As Integer
        ' Next page number, e.g. 3 gives 4.
        Return pageNr + 1
    End Function

    ''' <summary>
    ''' Example: an outgoing invoice with invoice_nr 15 and id 42 becomes "\out\pdf\out_15_42.pdf"
    ''' under the invoice log location. As a reminder it becomes "out_rem_15_42.pdf", so a reminder
    ''' never overwrites the invoice's PDF. Other documents are named by id only; a delivery note
    ''' by its order's id.
    ''' </summary>
    Private Function createPdfLocation(Optional ByVal isRemind As Boolean = False) As String
        ' Stays empty for a document type not listed below.
        Dim fName As String = ""

        Select Case m_factuurObject.myTypeOfDoc
            Case typeOfDoc.incoming
                fName = My.Settings.myInvoiceLogLocation & "\in\pdf\in_" & factuurObject.in_Invoice.id & ".pdf"
            Case typeOfDoc.outgoing
                If isRemind Then
                    fName = My.Settings.myInvoiceLogLocation & "\out\pdf\out_rem_" & factuurObject.out_Invoice.invoice_nr & "_" & factuurObject.out_Invoice.id & ".pdf"
                Else
                    fName = My.Settings.myInvoiceLogLocation & "\out\pdf\out_" & factuurObject.out_Invoice.invoice_nr & "_" & factuurObject.out_Invoice.id & ".pdf"
                End If
            Case typeOfDoc.offert
                fName = My.Settings.myOffertLogLocation & "\pdf\offert_" & factuurObject.offert.id & ".pdf"
            Case typeOfDoc.order
                fName = My.Settings.myOrderLogLocation & "\pdf\order_" & factuurObject.order.id & ".pdf"
            Case typeOfDoc.creditnote
                fName = My.Settings.myCreditNotesLogLocation & "\pdf\creditnote_" & factuurObject.creditnote.id & ".pdf"
            Case typeOfDoc.deliverynote
                fName = My.Settings.myDelNotesLogLocation & "\pdf\delnote_" & factuurObject.order.id & ".pdf"
            Case typeOfDoc.workfiche
                fName = My.Settings.myWorkfichesLogLocation & "\pdf\workfiche_" & factuurObject.workfiche.id & ".pdf"
        End Select

        Return fName
    End Function

    ''' <summary>
    ''' Attaches a PDFPageEvent to the writer before the template fills the document, so the event
    ''' applies to every page written.
    ''' </summary>
    Private Function generateDoc(ByVal currentDoc As Document, ByVal useEuroF As Boolean, ByVal useNewEuroF As Boolean, ByVal isReminder As Boolean, Optional ByVal isDuplicate As Boolean = False, Optional ByVal useAccountantBarcode As Boolean = False) As Document
        'create event
        Dim disclaimerBackside As Boolean = My.Settings.disclaimerBackside

        Dim thiseventP As PDFPageEvent
        Dim disclaimer As String = ""

        Select Case m_factuurObject.myTypeOfDoc
            Case typeOfDoc.incoming

                disclaimer = My.Settings.myInvoiceDisclaimer

                Dim whichTemplate As String = My.Settings.myInvoiceTemplate

                ' Invoices give the event their invoice number and date. Offers, orders, delivery
                ' notes, credit notes and work sheets give their id and their own date.
                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.in_Invoice.invoice_nr, m_factuurObject.in_Invoice.invoice_date, typeOfDoc.incoming)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateIncomingTemplateDoc(currentDoc, whichTemplate)

            Case typeOfDoc.outgoing
                disclaimer = My.Settings.myInvoiceDisclaimer

                Dim whichTemplate As String = My.Settings.myInvoiceTemplate

                ' Both euro-form branches build the same event and pass m_factuurObject. The plain
                ' form leaves it out. Example: useEuroF False with useNewEuroF True takes the
                ' second branch with the same arguments as the first.
                If useEuroF Then
                    thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.out_Invoice.invoice_nr, m_factuurObject.out_Invoice.invoice_date, typeOfDoc.outgoing, useEuroF, useNewEuroF, m_factuurObject, isReminder:=isReminder, isDuplicate:=isDuplicate, useAccountantBarcode:=useAccountantBarcode)
                    myWriter.PageEvent = thiseventP
                Else
                    If useNewEuroF Then
                        thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.out_Invoice.invoice_nr, m_factuurObject.out_Invoice.invoice_date, typeOfDoc.outgoing, useEuroF, useNewEuroF, m_factuurObject, isReminder:=isReminder, isDuplicate:=isDuplicate, useAccountantBarcode:=useAccountantBarcode)
                        myWriter.PageEvent = thiseventP
                    Else
                        thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.out_Invoice.invoice_nr, m_factuurObject.out_Invoice.invoice_date, typeOfDoc.outgoing, useEuroF, useNewEuroF, isReminder:=isReminder, isDuplicate:=isDuplicate, useAccountantBarcode:=useAccountantBarcode)
                        myWriter.PageEvent = thiseventP
                    End If
                End If

                Dim obj As SimplyTemplateInterface.FactObject
                ' The plug-in gets its own FactObject holding only the invoice id and the
                ' outinvoice type, not this program's FactObject.
                obj = New SimplyTemplateInterface.FactObject(m_factuurObject.out_Invoice.id, SimplyTemplateInterface.FactObject.typeOfDoc.outinvoice)

                ' Outgoing invoices are laid out by the plug-in the setting names, or else by the
                ' template_Default layout of that name.
                currentDoc = plugin_outinvoice(obj, currentDoc, useEuroF, useNewEuroF, isReminder)

            Case typeOfDoc.offert
                disclaimer = My.Settings.myOffertDisclaimer

                Dim whichTemplate As String = My.Settings.myOffertTemplate

                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.offert.id, m_factuurObject.offert.offert_date, typeOfDoc.offert)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateOffertTemplateDoc(currentDoc, whichTemplate)

            Case typeOfDoc.order
                disclaimer = My.Settings.myOrderDisclaimer

                Dim whichTemplate As String = My.Settings.myOrderTemplate

                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.order.id, m_factuurObject.order.order_date, typeOfDoc.order)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateOrderTemplateDoc(currentDoc, whichTemplate)

            Case typeOfDoc.deliverynote
                disclaimer = My.Settings.myDelNoteDisclaimer

                Dim whichTemplate As String = My.Settings.myDelNoteTemplate

                ' A delivery note is printed from its order.
                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.order.id, m_factuurObject.order.order_date, typeOfDoc.deliverynote)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateDelNoteTemplateDoc(currentDoc, whichTemplate)

            Case typeOfDoc.creditnote
                disclaimer = My.Settings.myCreditNoteDisclaimer

                'generate for the template which is selected as default
                Dim whichTemplate As String = My.Settings.myCreditNoteTemplate

                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.creditnote.id, m_factuurObject.creditnote.creditnote_date, typeOfDoc.creditnote)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateCreditNoteTemplateDoc(currentDoc, whichTemplate)

            Case typeOfDoc.workfiche
                disclaimer = My.Settings.myWorkficheDisclaimer

                Dim whichTemplate As String = My.Settings.myWorkficheTemplate

                thiseventP = New PDFPageEvent(disclaimerBackside, disclaimer, m_factuurObject.workfiche.id, m_factuurObject.workfiche.reg_date, typeOfDoc.workfiche)
                myWriter.PageEvent = thiseventP

                currentDoc = New template_Default(m_factuurObject).generateWorkficheTemplateDoc(currentDoc, whichTemplate)

        End Select

        ' For a type not listed, the document comes back as passed in and is not filled.
        Return currentDoc
    End Function

    ''' <summary>
    ''' Returns an instance of the last type in the assembly that implements ITemplateBuilder. Any
    ''' exception, such as a type load error or no parameterless constructor, is logged; a missing
    ''' file is not. The result is then whatever was assigned before the failure, or Nothing if
    ''' nothing was.
    ''' </summary>
    Private Function LoadPlugIn(ByVal LoadPath As String) As ITemplateBuilder
        Dim InterfaceType As Type
        Dim PlugInType As Type
        Try
            '*** Assembly loading
            Dim PlugInAsm As System.Reflection.Assembly = _
                System.Reflection.Assembly.LoadFrom(LoadPath)

            '*** Get the types in the assembly     
            Dim PlugInTypes As Type() = PlugInAsm.GetTypes()

            For Each PlugInType In PlugInTypes
                ' The interface is found by its full name, but the CType below still needs it to
                ' be this program's ITemplateBuilder type. Otherwise the cast throws and the
                ' exception is logged.
                InterfaceType = PlugInType.GetInterface("SimplyTemplateInterface.ITemplateBuilder")

                If Not InterfaceType Is Nothing Then
                    ' CreateInstance by full name uses the type's parameterless constructor. Each
                    ' matching type overwrites the previous result.
                    LoadPlugIn = CType(PlugInAsm.CreateInstance(PlugInType.FullName), ITemplateBuilder)
                End If
            Next
        Catch ex As Exception
            ' A missing file is the usual case of a layout without plug-in, so only a file that is
            ' there and fails to load is logged.
            If System.IO.File.Exists(LoadPath) Then Main.err.appendError(ex, mMessages.translateEntry("<Template class not found.>") & vbNewLine & LoadPath)
        End Try

        ' The result is the function's implicit return variable, which is still Nothing if no type
        ' matched.
        Return LoadPlugIn
    End Function

    Private Function outplugintest_1(ByVal whichFactObject As SimplyTemplateInterface.FactObject, ByVal currentDoc As Document, ByVal useEuroF As Boolean, ByVal useNewEuroF As Boolean, ByVal isReminder As Boolean) As Document
        ' Loads a fixed SimplyTestTemplate.dll from the application folder and passes only
        ' useEuroF on to it.
        Dim whichTemplate As SimplyTemplateInterface.ITemplateBuilder = LoadPlugIn(My.Application.Info.DirectoryPath & "\" & "SimplyTestTemplate" & ".dll")
        If whichTemplate IsNot Nothing Then
            whichTemplate.myFactObject = whichFactObject
            whichTemplate.TemplateName = "test template"
            Return whichTemplate.GenerateDoc(currentDoc, useEuroF)
        Else
            Return Nothing
        End If
    End Function

    Private Function plugin_outinvoice(ByVal whichFactObject As SimplyTemplateInterface.FactObject, ByVal currentDoc As Document, ByVal useEuroF As Boolean, ByVal useNewEuroF As Boolean, ByVal isReminder As Boolean) As Document
        Dim whichTemplate As SimplyTemplateInterface.ITemplateBuilder

        ' Reminders load from templates\rem_outgoing and everything else from templates\outgoing.
        ' The file name is the configured template name plus ".dll"; without such a file the name
        ' may be one of template_Default's InvoiceTemplates.
        If Not isReminder Then
            whichTemplate = LoadPlugIn(My.Application.Info.DirectoryPath & "\templates\outgoing\" & _
                                  My.Settings.myOutInvoiceTemplate & ".dll")
        Else
            whichTemplate = LoadPlugIn(My.Application.Info.DirectoryPath & "\templates\rem_outgoing\" & _
                                  My.Settings.myRemOutInvoiceTemplate & ".dll")
        End If

        If whichTemplate IsNot Nothing Then
            whichTemplate.myFactObject = whichFactObject
            whichTemplate.TemplateName = "Template"

            ' The plug-in gets a single flag, so the old and new euro forms look the same to it.
            ' For example, False and True give True.
            Dim isEuroF As Boolean = False
            If useEuroF = True OrElse useNewEuroF = True Then
                isEuroF = True
            End If

            Return whichTemplate.GenerateDoc(currentDoc, isEuroF)
        ElseIf [Enum].IsDefined(GetType(InvoiceTemplates), If(isReminder, My.Settings.myRemOutInvoiceTemplate, My.Settings.myOutInvoiceTemplate)) Then
            ' No plug-in of that name: the name is one of template_Default's own layouts.
            Dim ownLayouts As New template_Default(m_factuurObject)
            If Not isReminder Then
                Return ownLayouts.generateOutgoingTemplateDoc(currentDoc, My.Settings.myOutInvoiceTemplate, useEuroF OrElse useNewEuroF)
            Else
                Return ownLayouts.generateOutgoingReminderTemplateDoc(currentDoc, My.Settings.myRemOutInvoiceTemplate, useEuroF OrElse useNewEuroF)
            End If
        Else
            ' Neither a plug-in nor a built-in layout: both setting values and the application
            ' folder are logged. The Nothing returned makes pdfFunc stop after releasing the temp
            ' file.
            Main.err.appendError(Nothing, mMessages.translateEntry("<Template class not found.>") & vbNewLine & _
                                 "Debug info: My.Application.Info.DirectoryPath = " & My.Application.Info.DirectoryPath & vbNewLine & _
                                 "My.Settings.myOutInvoiceTemplate = " & My.Settings.myOutInvoiceTemplate & vbNewLine & _
                                 "My.Settings.myRemOutInvoiceTemplate = " & My.Settings.myRemOutInvoiceTemplate)
            MessageBox.Show(mMessages.translateEntry("<Template class not found.>"))
            Return Nothing
        End If
    End Function

End Class
