' Builds a reminder letter for an invoice as a PDF with iTextSharp, and plugs into the host as an
' ITemplateBuilder. The host sets myFactObject and then calls GenerateDoc. GenerateDoc picks fonts
' through setMyCss, loads translated labels, sets margins and opens the document. It then writes,
' in order, the logo, a header table with sender details beside a boxed customer address, a
' five-column table of invoice facts, a place-and-date line, body text parsed from a per-language
' template file, and a closing rule. All company, customer and invoice data, and every setting,
' comes from the shared FactObject, and the document is closed before it is returned.
Imports System.IO
Imports TemplateParser
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports SimplyTemplateInterface
Imports SimplyFactClasses
Imports SimplyFactClassLibrary
Imports System.Drawing.Imaging

Public Class out_rem_template_3
    Implements ITemplateBuilder

    ''' <summary>
    ''' Source of all letter data and settings; every method here dereferences it, so it must be
    ''' assigned through myFactObject before GenerateDoc or setMyCss runs.
    ''' </summary>
    Private m_myFactObject As FactObject
    Private m_TemplateName As String
    ''' <summary>
    ''' Font set chosen by setMyCss; every Phrase and Chunk in GenerateDoc takes its font from here.
    ''' </summary>
    Private m_Css As css_general

    ''' <summary>
    ''' Reads through the myFactObject property, so it depends on the same FactObject being set.
    ''' </summary>
    Public ReadOnly Property DocType() As typeOfDoc Implements ITemplateBuilder.DocType
        Get
            Return myFactObject.myTypeOfDoc
        End Get
    End Property

    ''' <summary>
    ''' Translation lookup used for every label, looked up by keys in angle brackets such as
    ''' "&lt;Tel&gt;".
    ''' </summary>
    Private mMessages As pLanguageFile

    ''' <summary>
    ''' Writes the whole letter into whichDoc, which must not be open yet because margins are set
    ''' and Open is called here. It returns the same Document already closed, so the caller cannot
    ''' add more content. The three caught exception types only show a message box, and the method
    ''' still runs the duplex page break and Close afterwards.
    ''' </summary>
    Public Function GenerateDoc(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document Implements ITemplateBuilder.GenerateDoc
        ' Runs first because m_Css must exist before any cell or chunk below asks it for a font.
        Call setMyCss(m_myFactObject.myTypeOfDoc)
        Dim oGen As New cGeneral
        Me.mMessages = New pLanguageFile
        ' The shared messages from cGeneral are preferred; only if reading them throws does the
        ' English messages.txt fallback get loaded.
        Try
            mMessages = cGeneral.mMessages
        Catch ex As Exception
            mMessages = New pLanguageFile("messages.txt", "English")
        End Try

        Try
            ' The logo and the reminder text are both located from the program's folder. Any error
            ' loading it leaves the Try before Open, so no letter content is written.
            Dim Logo As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the image's aspect ratio while fitting it inside a 400 by 75 point
            ' box.
            Logo.ScaleToFit(400.0F, 75.0F)
            ' The offsets shift the image 60 points right and 40 points down from where the chunk
            ' would sit.
            Dim logoChunk As Chunk = New Chunk(Logo, 60.0F, -40.0F)
            ' A 5-point space in a paragraph acts as a small vertical spacer; the same paragraph
            ' object is added several times below.
            Dim myBreaker As New Chunk(" ", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 5))
            Dim logoPar As New Paragraph
            Dim myBreakerPar As New Paragraph
            logoPar.Add(logoChunk)
            myBreakerPar.Add(myBreaker)
            ' SetMargins takes left, right, top, bottom, so only the bottom margin varies: 240
            ' with useEuroForm, else 40 for duplex and 120 for single-sided. It must come before
            ' Open so the first page uses it.
            If useEuroForm = True Then
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                If m_myFactObject.printDuplex = True Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If
            whichDoc.Open()
            whichDoc.Add(logoPar)
            whichDoc.Add(myBreakerPar)
            ' Relative column widths summing to 100: the sender column, a narrow gap column, and
            ' the recipient column.
            Dim widths As Single() = {42.0F, 8.0F, 50.0F}
            Dim headerTable As Table
            Dim asscell As Cell
            Dim ascell As Cell
            ' Table(3, 9) means 3 columns and 9 rows; in AddCell the Point is (row, column), so
            ' Point(6, 0) is row 6 of the left column.
            headerTable = New Table(3, 9)
            ' With auto-fill off, positions never given a cell stay empty, such as row 5 of the
            ' sender column and row 0 of the gap column.
            headerTable.AutoFillEmptyCells = False
            headerTable.Border = 0
            headerTable.Widths = widths
            headerTable.Alignment = Table.ALIGN_MIDDLE
            ' Column 0 stacks the sender block top to bottom: company name, address, phone, email,
            ' an empty row 5, bank details, VAT number and the "<RPR>" line with the city.
            asscell = New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            asscell.Border = 0
            asscell.HorizontalAlignment = Cell.ALIGN_LEFT
            asscell.VerticalAlignment = Cell.ALIGN_BOTTOM
            headerTable.AddCell(asscell, New System.Drawing.Point(0, 0))
            ascell = New Cell(New Phrase(" ", m_Css.tTiny))
            ascell.Border = 0
            ascell.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ascell, New System.Drawing.Point(1, 0))
            Dim acell As Cell
            ' Street, zip and city share one cell, for example "Main Street 1 - 1000 City".
            acell = New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            acell.Border = 0
            acell.VerticalAlignment = Cell.ALIGN_MIDDLE
            acell.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(acell, New System.Drawing.Point(2, 0))
            Dim ace12 As Cell
            ace12 = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            ace12.Border = 0
            ace12.HorizontalAlignment = Cell.ALIGN_LEFT
            ace12.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace12, New System.Drawing.Point(3, 0))
            Dim ace13 As Cell
            ace13 = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            ace13.Border = 0
            ace13.HorizontalAlignment = Cell.ALIGN_LEFT
            ace13.VerticalAlignment = Cell.ALIGN_TOP
            headerTable.AddCell(ace13, New System.Drawing.Point(4, 0))
            Dim ace54 As Cell
            ace54 = New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            ace54.Border = 0
            ace54.HorizontalAlignment = Cell.ALIGN_LEFT
            ace54.VerticalAlignment = Cell.ALIGN_BOTTOM
            headerTable.AddCell(ace54, New System.Drawing.Point(6, 0))
            Dim ace14 As Cell
            ace14 = New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            ace14.Border = 0
            ace14.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace14, New System.Drawing.Point(7, 0))
            Dim ace15 As Cell
            ace15 = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            ace15.Border = 0
            ace15.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace15, New System.Drawing.Point(8, 0))
            ' Border values are iTextSharp side flags (1 top, 2 bottom, 4 left, 8 right). The
            ' cells in columns 1 and 2 combine into a frame over rows 2 to 7. Row 1 has bottom
            ' borders, row 8 has top borders, column 1 has left borders and column 2 has right
            ' borders.
            Dim ace5 As Cell
            ace5 = New Cell(New Phrase(" ", m_Css.tTiny))
            ' Bottom border on row 1 of the gap column forms the left part of the frame's top
            ' edge.
            ace5.Border = 2
            ace5.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace5, New System.Drawing.Point(1, 1))
            Dim ace As Cell
            ace = New Cell(New Phrase(" ", m_Css.tTen))
            ' Rows 2 to 7 of the gap column carry only a left border, forming the frame's left
            ' edge.
            ace.Border = 4
            ace.HorizontalAlignment = Cell.ALIGN_LEFT
            ace.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace, New System.Drawing.Point(2, 1))
            Dim ace1 As Cell
            ace1 = New Cell(New Phrase(" ", m_Css.tTen))
            ace1.Border = 4
            ace1.HorizontalAlignment = Cell.ALIGN_LEFT
            ace1.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace1, New System.Drawing.Point(3, 1))
            Dim ace2 As Cell
            ace2 = New Cell(New Phrase(" ", m_Css.tTen))
            ace2.Border = 4
            ace2.HorizontalAlignment = Cell.ALIGN_LEFT
            ace2.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace2, New System.Drawing.Point(4, 1))
            Dim ace3 As Cell
            ace3 = New Cell(New Phrase(" ", m_Css.tTen))
            ace3.Border = 4
            ace3.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace3, New System.Drawing.Point(5, 1))
            Dim ace4 As Cell
            ace4 = New Cell(New Phrase(" ", m_Css.tTen))
            ace4.Border = 4
            ace4.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace4, New System.Drawing.Point(6, 1))
            Dim ace41 As Cell
            ace41 = New Cell(New Phrase("", m_Css.tTen))
            ace41.Border = 4
            ace41.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace41, New System.Drawing.Point(7, 1))
            Dim ace31 As Cell
            ace31 = New Cell(New Phrase("", m_Css.tTen))
            ' Top border on row 8 closes the frame's bottom edge under the gap column.
            ace31.Border = 1
            ace31.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace31, New System.Drawing.Point(8, 1))
            Dim ascell2 As Cell
            ' The translated title goes in row 0 of the right column, above the frame, upper-cased
            ' and right-aligned.
            ascell2 = New Cell(New Phrase(mMessages.translateEntry("<Reminder>").ToUpper, m_Css.tSixteenBold))
            ascell2.Border = 0
            ascell2.HorizontalAlignment = Table.ALIGN_RIGHT
            headerTable.AddCell(ascell2, New System.Drawing.Point(0, 2))
            Dim ascell45 As Cell
            ' The "-" only gives this row-1 cell content so its bottom border, the top edge of the
            ' frame over the right column, is drawn.
            ascell45 = New Cell(New Phrase("-", m_Css.tTiny))
            ascell45.Border = 2
            ascell45.HorizontalAlignment = Table.ALIGN_RIGHT
            headerTable.AddCell(ascell45, New System.Drawing.Point(1, 2))
            Dim acell4 As Cell
            acell4 = New Cell(New Phrase(" ", m_Css.tTiny))
            ' Rows 2 to 7 of the right column carry a right border, the frame's right edge; the
            ' customer name, street and zip plus city fill rows 3, 4 and 6 inside it.
            acell4.Border = 8
            acell4.HorizontalAlignment = Cell.ALIGN_LEFT
            acell4.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(acell4, New System.Drawing.Point(2, 2))
            Dim ace128 As Cell
            ace128 = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            ace128.Border = 8
            ace128.HorizontalAlignment = Cell.ALIGN_LEFT
            ace128.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace128, New System.Drawing.Point(3, 2))
            Dim ace131 As Cell
            ace131 = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            ace131.Border = 8
            ace131.HorizontalAlignment = Cell.ALIGN_LEFT
            ace131.VerticalAlignment = Cell.ALIGN_MIDDLE
            headerTable.AddCell(ace131, New System.Drawing.Point(4, 2))
            Dim ace42 As Cell
            ace42 = New Cell(New Phrase("", m_Css.tTen))
            ace42.Border = 8
            ace42.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace42, New System.Drawing.Point(5, 2))
            Dim ace43 As Cell
            ace43 = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            ace43.Border = 8
            ace43.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace43, New System.Drawing.Point(6, 2))
            Dim ace48 As Cell
            ace48 = New Cell(New Phrase("", m_Css.tTen))
            ace48.Border = 8
            ace48.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace48, New System.Drawing.Point(7, 2))
            Dim ace49 As Cell
            ace49 = New Cell(New Phrase("", m_Css.tTen))
            ' Top border on row 8 closes the frame's bottom edge under the right column.
            ace49.Border = 1
            ace49.HorizontalAlignment = Cell.ALIGN_LEFT
            headerTable.AddCell(ace49, New System.Drawing.Point(8, 2))
            whichDoc.Add(headerTable)
            ' Two spacer paragraphs separate the header table from the invoice-facts table.
            whichDoc.Add(myBreakerPar)
            whichDoc.Add(myBreakerPar)
            ' Five relative widths summing to 100, one per fact column.
            Dim widths_pay As Single() = {20.0F, 18.0F, 26.0F, 18.0F, 18.0F}
            Dim tblElement_pay As Table
            ' Table(5, 2) gives 5 columns and 2 rows: row 0 holds grey translated labels and row 1
            ' the matching values, with each label and value sharing a column index.
            tblElement_pay = New Table(5, 2)
            tblElement_pay.AutoFillEmptyCells = True
            tblElement_pay.BorderColor = iTextSharp.text.BaseColor.BLACK
            tblElement_pay.BorderWidth = 0.5F
            tblElement_pay.Cellpadding = 1.5F
            tblElement_pay.Spacing = 0.0F
            tblElement_pay.DefaultVerticalAlignment = Table.ALIGN_MIDDLE
            tblElement_pay.Widths = widths_pay
            Dim cell1 As Cell
            cell1 = New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            cell1.Leading = 8.0F
            cell1.HorizontalAlignment = Cell.ALIGN_CENTER
            cell1.VerticalAlignment = Cell.ALIGN_MIDDLE
            cell1.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tblElement_pay.AddCell(cell1, New System.Drawing.Point(0, 0))
            Dim cell4 As Cell
            ' CStr formats the expiration date using the current culture's conventions.
            cell4 = New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.exp_date), m_Css.tTenBold))
            cell4.Leading = 8.0F
            cell4.HorizontalAlignment = Cell.ALIGN_CENTER
            cell4.VerticalAlignment = Cell.ALIGN_MIDDLE
            tblElement_pay.AddCell(cell4, New System.Drawing.Point(1, 0))
            Dim cellA As Cell
            cellA = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cellA.Leading = 8.0F
            cellA.HorizontalAlignment = Cell.ALIGN_CENTER
            cellA.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellA.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tblElement_pay.AddCell(cellA, New System.Drawing.Point(0, 1))
            Dim cell2 As Cell
            cell2 = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            cell2.Leading = 8.0F
            cell2.HorizontalAlignment = Cell.ALIGN_CENTER
            cell2.VerticalAlignment = Cell.ALIGN_MIDDLE
            tblElement_pay.AddCell(cell2, New System.Drawing.Point(1, 1))
            Dim cellB As Cell
            cellB = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cellB.Leading = 8.0F
            cellB.HorizontalAlignment = Cell.ALIGN_CENTER
            cellB.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellB.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tblElement_pay.AddCell(cellB, New System.Drawing.Point(0, 2))
            Dim cell5 As Cell
            cell5 = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            cell5.Leading = 8.0F
            cell5.HorizontalAlignment = Cell.ALIGN_CENTER
            cell5.VerticalAlignment = Cell.ALIGN_MIDDLE
            tblElement_pay.AddCell(cell5, New System.Drawing.Point(1, 2))
            Dim cellC As Cell
            cellC = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cellC.Leading = 8.0F
            cellC.HorizontalAlignment = Cell.ALIGN_CENTER
            cellC.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellC.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tblElement_pay.AddCell(cellC, New System.Drawing.Point(0, 3))
            Dim cell6 As Cell
            cell6 = New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.invoice_date), m_Css.tTenBold))
            cell6.Leading = 8.0F
            cell6.HorizontalAlignment = Cell.ALIGN_CENTER
            cell6.VerticalAlignment = Cell.ALIGN_MIDDLE
            tblElement_pay.AddCell(cell6, New System.Drawing.Point(1, 3))
            Dim cellD As Cell
            cellD = New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            cellD.Leading = 8.0F
            cellD.HorizontalAlignment = Cell.ALIGN_CENTER
            cellD.VerticalAlignment = Cell.ALIGN_MIDDLE
            cellD.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tblElement_pay.AddCell(cellD, New System.Drawing.Point(0, 4))
            Dim cell7 As Cell
            Dim h As String
            ' The invoice number is shown as text, optionally left-padded with zeros to a fixed
            ' length taken from settings.
            h = m_myFactObject.out_Invoice.invoice_nr.ToString
            ' With myNumUseFixCount true and myNumFixCount 6, invoice 42 becomes "000042". A
            ' number already 6 or more digits long is left unchanged.
            If CBool(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myNumUseFixCount")) = True Then
                ' The shorter-than check guards the loop below, which stops only when the length
                ' equals the target exactly; without it a longer number would never reach that
                ' length. The setting is re-read on every pass.
                If h.Length < CInt(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myNumFixCount")) Then
                    While (Not (h.Length) = CInt(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myNumFixCount")))
                        h = "0" & h
                    End While
                End If
            Else
            End If
            cell7 = New Cell(New Phrase(h, m_Css.tTenBold))
            cell7.Leading = 8.0F
            cell7.HorizontalAlignment = Cell.ALIGN_CENTER
            cell7.VerticalAlignment = Cell.ALIGN_MIDDLE
            tblElement_pay.AddCell(cell7, New System.Drawing.Point(1, 4))

            whichDoc.Add(tblElement_pay)
            whichDoc.Add(myBreakerPar)
            ' Built here but added only after the body text, as a centered line of underscores
            ' (alignment 1 is centered, 0 is left).
            Dim myNumb As New iTextSharp.text.Paragraph
            Dim mChunk As New Chunk("_____________________________________", m_Css.tLineFix)
            myNumb.Add(mChunk)
            myNumb.Alignment = 1
            Dim mypara28 As New iTextSharp.text.Paragraph
            mypara28.IndentationLeft = 70.0F
            mypara28.IndentationRight = 70.0F
            mypara28.Alignment = 0
            ' Place-and-date line: the configured city followed by today's date in the current
            ' culture's long format.
            Dim mychunk As New Chunk(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myCity")) & ", " & Now.Date.ToLongDateString, m_Css.tMediumBold)
            mypara28.Add(mychunk)
            whichDoc.Add(mypara28)
            Dim resultText As String = ""
            Dim whichFileName As String
            ' The reminder template is looked up per configured language under the program's
            ' folder.
            whichFileName = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "languages\" & CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "language")) & "\InvoiceReminderText.txt")
            Dim myTemplateHashTable As Hashtable
            If m_myFactObject Is Nothing Then
                myTemplateHashTable = New Hashtable
            Else
                ' The FactObject's hashtable is handed to the Parser with the template file, and
                ' the text that Parse returns becomes the letter body.
                myTemplateHashTable = m_myFactObject.returnHashTable
            End If
            ' A template that cannot be read or parsed is reported here. resultText then stays
            ' empty and the letter prints without body text.
            Try
                Dim myFireParser As New Parser(whichFileName, myTemplateHashTable)
                resultText = myFireParser.Parse()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' A centered small-font space paragraph separates the dated line from the body text.
            Dim mypara2 As New iTextSharp.text.Paragraph
            mypara2.Alignment = 1
            Dim mychunk3 As New Chunk(" ", m_Css.tSmall)
            mypara2.Add(mychunk3)
            Dim mypara As New iTextSharp.text.Paragraph
            mypara.IndentationLeft = 70.0F
            mypara.IndentationRight = 70.0F
            mypara.Alignment = 0
            ' Body text is left-aligned and indented 70 points on both sides, matching the dated
            ' line above.
            Dim mychunk2 As New Chunk(resultText, m_Css.tMedium)
            mypara.Add(mychunk2)
            whichDoc.Add(mypara2)
            whichDoc.Add(mypara)
            whichDoc.Add(myNumb)
        Catch dfe As DocumentException
            MessageBox.Show(dfe.Message)
        Catch ioe As IOException
            MessageBox.Show(ioe.Message)
        Catch e As NullReferenceException
            MessageBox.Show(e.Message)
        End Try
        ' For duplex printing a new page is requested before closing, so the output continues onto
        ' the next page rather than ending on the letter's page.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
        ' Closing finishes the PDF output; the returned Document can no longer take content.
        whichDoc.Close()
        Return whichDoc
    End Function

    ''' <summary>
    ''' Shared entry point for the FactObject; DocType, setMyCss and GenerateDoc all read it, so it
    ''' must be set first.
    ''' </summary>
    Public Property myFactObject() As FactObject Implements ITemplateBuilder.myFactObject
        Get
            Return m_myFactObject
        End Get
        Set(ByVal Value As FactObject)
            m_myFactObject = Value
        End Set
    End Property
    ''' <summary>
    ''' Converts an amount into the FactObject's currency by dividing by currency.theValue, then
    ''' formats it. With delimiter 0 the result is rounded to a whole number using Math.Round's
    ''' default round-half-to-even, so 250 with a rate of 20 gives 12.5 and prints "12". Any other
    ''' delimiter uses the "F" format with the current UI culture's default number of decimals.
    ''' </summary>
    Private Function returnToCurrencyDbl(ByVal inputValue As Double, ByVal delimiter As Integer) As String
        Dim m_returnVal As String
        Dim m_inputVal2 As Double
        m_inputVal2 = inputValue / m_myFactObject.currency.theValue
        If delimiter = 0 Then
            m_inputVal2 = Math.Round(m_inputVal2)
            m_returnVal = m_inputVal2.ToString
        Else
            m_returnVal = m_inputVal2.ToString("F", System.Globalization.CultureInfo.CurrentUICulture)
        End If
        Return m_returnVal
    End Function
    ''' <summary>
    ''' Chooses the font setting key by document type and builds m_Css from it. Incoming, outgoing
    ''' and any unlisted type share InvoicesStylesFont, while offers, orders, delivery notes, credit
    ''' notes and work fiches each have their own key.
    ''' </summary>
    Private Sub setMyCss(ByVal whichDocType As typeOfDoc)
        Select Case whichDocType
            Case typeOfDoc.incoming
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "InvoicesStylesFont")))
            Case typeOfDoc.outgoing
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "InvoicesStylesFont")))
            Case typeOfDoc.offert
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myStyleFontOffert")))
            Case typeOfDoc.order
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myStyleFontOrder")))
            Case typeOfDoc.deliverynote
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myStyleFontDelNote")))
            Case typeOfDoc.creditnote
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myStyleFontCreditNote")))
            Case typeOfDoc.workfiche
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "myStyleFontWorkFiche")))
            Case Else
                m_Css = New css_general(CStr(m_myFactObject.GetSettingValueFromAppConfigForDLL("SimplyFact", "InvoicesStylesFont")))
        End Select
    End Sub

    ''' <summary>
    ''' Stored and returned for the host; nothing else in this class reads it.
    ''' </summary>
    Public Property TemplateName() As String Implements ITemplateBuilder.TemplateName
        Get
            Return m_TemplateName
        End Get
        Set(ByVal Value As String)
            m_TemplateName = Value
        End Set
    End Property
End Class
