' Builds a one-page payment reminder as a PDF on the iTextSharp document passed in, then closes
' that document and returns it. It reads the class-level fields m_myFactObject for company,
' customer and invoice data, m_Css for fonts and mMessages for translated labels. The steps must
' run in this order: margins are set before Open, the content blocks are added top to bottom, and
' Close comes last. The blocks are a logo, a company header with a boxed customer address, a
' grey-labelled invoice table, a city and date line, and a reminder text filled in from a language
' template file. Document, I/O and null-reference errors are logged and shown to the user rather
' than thrown, and the document is closed either way.
Option Strict Off
Option Explicit On

Imports TemplateParser
Imports iTextSharp.text
Imports iTextSharp.text.Element
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class template_Default
	
#Region "Normal"
    ''' <summary>
    ''' whichDoc must not be open yet, because margins are set before Open. useEuroForm only changes
    ''' the bottom margin. The returned object is the same document, already closed, so the caller
    ''' cannot add more content to it.
    ''' </summary>
    Private Function generateOutReminderDoc_Template_3(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document

        ' Only the three exception types caught at the end are handled here. After one of them,
        ' the content added so far stays in the document and the code still reaches the duplex
        ' page break and Close below.
        Try

            'afbeelding toevoegen
            'dit logo zal in principe besteld worden samen met de fysieke facuren
            Dim Logo As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' ScaleToFit keeps the image's aspect ratio while fitting it inside a 400 by 75 point
            ' box.
            Logo.ScaleToFit(400, 75)
            ' The two numbers are offsets from the chunk's position: 60 points to the right and 40
            ' points down. This places the logo without changing the text flow around it.
            Dim logoChunk As New Chunk(Logo, 60, -40)

            ' A single space in 5 pt bold works as a small vertical spacer. The same paragraph is
            ' added several times further down to separate the blocks.
            Dim myBreaker As New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))
            Dim myBreakerPar As New Paragraph
            Dim logoPar As New Paragraph

            logoPar.Add(logoChunk)
            myBreakerPar.Add(myBreaker)

            ' SetMargins takes left, right, top and bottom. The euro form keeps 240 points free at
            ' the bottom, duplex printing 40, and single-sided printing 120. These values only
            ' take effect if they are set before Open.
            If useEuroForm = True Then
                whichDoc.SetMargins(0, 0, 40, 240)
            Else
                If m_myFactObject.printDuplex = True Then
                    whichDoc.SetMargins(0, 0, 40, 40)
                Else
                    whichDoc.SetMargins(0, 0, 40, 120)
                End If
            End If

            'In welches document genereren we
            whichDoc.Open()

            'logo plaatsen
            whichDoc.Add(logoPar)

            'breaker maken
            whichDoc.Add(myBreakerPar)

            ' Widths are relative shares (42/8/50) of the table width. Column 1 is a narrow
            ' gutter, column 0 holds the sender details and column 2 holds the title and the
            ' customer address.
            Dim widths As Single() = New Single(2) {42, 8, 50}
            'Een table dat de pdf output definieert
            Dim headerTable As New iTextSharp.text.Table(3, 9)
            ' Cells are placed at explicit points (row, column) in a 3-column by 9-row grid. With
            ' auto-fill off, positions that are never filled, such as row 5 in column 0, stay
            ' empty. This leaves a gap between the contact lines and the bank lines.
            headerTable.AutoFillEmptyCells = False
            headerTable.Border = iTextSharp.text.Table.NO_BORDER
            headerTable.Widths = widths

            headerTable.Alignment = Element.ALIGN_MIDDLE

            ' Column 0 stacks the sender data from row 0 down: name, address, phone, e-mail, then
            ' (after the empty row 5) bank, VAT number and city.
            Dim cellOne As New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            cellOne.Border = iTextSharp.text.Table.NO_BORDER
            cellOne.HorizontalAlignment = Element.ALIGN_LEFT
            cellOne.VerticalAlignment = Element.ALIGN_BOTTOM
            headerTable.AddCell(cellOne, New System.Drawing.Point(0, 0))

            ' An empty tiny-font cell in the gutter column at row 0, so the first row holds no
            ' border.
            Dim vdr As New Cell(New Phrase(" ", m_Css.tTiny))
            vdr.Border = iTextSharp.text.Table.NO_BORDER
            vdr.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(vdr, New System.Drawing.Point(1, 0))

            Dim cellTwo As New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            cellTwo.Border = iTextSharp.text.Table.NO_BORDER
            cellTwo.VerticalAlignment = Element.ALIGN_MIDDLE
            cellTwo.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cellTwo, New System.Drawing.Point(2, 0))

            Dim cellThree As New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            cellThree.Border = iTextSharp.text.Table.NO_BORDER
            cellThree.HorizontalAlignment = Element.ALIGN_LEFT
            cellThree.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cellThree, New System.Drawing.Point(3, 0))

            Dim cellFour As New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            cellFour.Border = iTextSharp.text.Table.NO_BORDER
            cellFour.HorizontalAlignment = Element.ALIGN_LEFT
            cellFour.VerticalAlignment = Element.ALIGN_TOP
            headerTable.AddCell(cellFour, New System.Drawing.Point(4, 0))

            Dim cellSix As New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            cellSix.Border = iTextSharp.text.Table.NO_BORDER
            cellSix.HorizontalAlignment = Element.ALIGN_LEFT
            cellSix.VerticalAlignment = Element.ALIGN_BOTTOM
            headerTable.AddCell(cellSix, New System.Drawing.Point(6, 0))

            Dim cellSeven As New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            cellSeven.Border = iTextSharp.text.Table.NO_BORDER
            cellSeven.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cellSeven, New System.Drawing.Point(7, 0))

            ' The translated <RPR> label is followed by the company's own city, not by another
            ' field.
            Dim cellNine As New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            cellNine.Border = iTextSharp.text.Table.NO_BORDER
            cellNine.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cellNine, New System.Drawing.Point(8, 0))


            ' Rows 1 to 8 of the gutter column draw part of a frame. Row 1 has a bottom border,
            ' rows 2 to 7 a left border and row 8 a top border. Column 2 below mirrors this with
            ' right borders, which closes a rectangle around rows 2 to 7.
            Dim vdr_section As New Cell(New Phrase(" ", m_Css.tTiny))
            vdr_section.Border = iTextSharp.text.Table.BOTTOM_BORDER
            vdr_section.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(vdr_section, New System.Drawing.Point(1, 1))

            Dim cell_section_One As New Cell(New Phrase(" ", m_Css.tTen))
            cell_section_One.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_One.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_One.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_One, New System.Drawing.Point(2, 1))

            Dim cell_section_Two As New Cell(New Phrase(" ", m_Css.tTen))
            cell_section_Two.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_Two.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_Two.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_Two, New System.Drawing.Point(3, 1))

            Dim cell_section_Three As New Cell(New Phrase(" ", m_Css.tTen))
            cell_section_Three.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_Three.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_Three.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_Three, New System.Drawing.Point(4, 1))

            Dim cell_section_Four As New Cell(New Phrase(" ", m_Css.tTen))
            cell_section_Four.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_Four.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_Four, New System.Drawing.Point(5, 1))

            Dim cell_section_Five As New Cell(New Phrase(" ", m_Css.tTen))
            cell_section_Five.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_Five.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_Five, New System.Drawing.Point(6, 1))

            ' Rows 7 and 8 use an empty string instead of a space. They only carry the frame's
            ' left edge and bottom edge.
            Dim cell_section_Six As New Cell(New Phrase("", m_Css.tTen))
            cell_section_Six.Border = iTextSharp.text.Table.LEFT_BORDER
            cell_section_Six.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_Six, New System.Drawing.Point(7, 1))

            Dim cell_section_Seven As New Cell(New Phrase("", m_Css.tTen))
            cell_section_Seven.Border = iTextSharp.text.Table.TOP_BORDER
            cell_section_Seven.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_Seven, New System.Drawing.Point(8, 1))

            ' The title shares row 0 with the company name but sits in column 2, right-aligned, in
            ' uppercase.
            Dim cell_title As New Cell(New Phrase(mMessages.translateEntry("<Reminder>").ToUpper, m_Css.tSixteenBold))
            cell_title.Border = iTextSharp.text.Table.NO_BORDER
            cell_title.HorizontalAlignment = Element.ALIGN_RIGHT
            headerTable.AddCell(cell_title, New System.Drawing.Point(0, 2))

            ' A dash in the tiny font is enough to give this cell height, so its bottom border
            ' forms the top edge of the frame in column 2.
            Dim vdr_cm As New Cell(New Phrase("-", m_Css.tTiny))
            vdr_cm.Border = iTextSharp.text.Table.BOTTOM_BORDER
            vdr_cm.HorizontalAlignment = Element.ALIGN_RIGHT
            headerTable.AddCell(vdr_cm, New System.Drawing.Point(1, 2))

            Dim cell_section_empty As New Cell(New Phrase(" ", m_Css.tTiny))
            cell_section_empty.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_empty.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_empty, New System.Drawing.Point(2, 2))

            ' Column 2 rows 3, 4 and 6 hold the customer's name, street, and postcode with city,
            ' inside the frame. Rows 2, 5 and 7 only carry the right border.
            Dim cell_section_empty_2 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            cell_section_empty_2.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty_2.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_empty_2.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_empty_2, New System.Drawing.Point(3, 2))

            Dim cell_section_empty_3 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            cell_section_empty_3.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty_3.HorizontalAlignment = Element.ALIGN_LEFT
            cell_section_empty_3.VerticalAlignment = Element.ALIGN_MIDDLE
            headerTable.AddCell(cell_section_empty_3, New System.Drawing.Point(4, 2))

            Dim cell_section_empty_4 As New Cell(New Phrase("", m_Css.tTen))
            cell_section_empty_4.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty_4.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_empty_4, New System.Drawing.Point(5, 2))

            Dim cell_section_empty_5 As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            cell_section_empty_5.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty_5.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_empty_5, New System.Drawing.Point(6, 2))

            Dim cell_section_empty_6 As New Cell(New Phrase("", m_Css.tTen))
            cell_section_empty_6.Border = iTextSharp.text.Table.RIGHT_BORDER
            cell_section_empty_6.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_empty_6, New System.Drawing.Point(7, 2))

            Dim cell_section_empty_7 As New Cell(New Phrase("", m_Css.tTen))
            cell_section_empty_7.Border = iTextSharp.text.Table.TOP_BORDER
            cell_section_empty_7.HorizontalAlignment = Element.ALIGN_LEFT
            headerTable.AddCell(cell_section_empty_7, New System.Drawing.Point(8, 2))

            'table toevoegen
            whichDoc.Add(headerTable)

            'terug blanco
            whichDoc.Add(myBreakerPar)
            ' Two spacers are added in a row for a larger gap before the invoice table.
            whichDoc.Add(myBreakerPar)

            ' The 5 by 2 table puts the labels in row 0 and their values in row 1, one column per
            ' item. Widths are relative, so the customer column (26) is the widest.
            Dim widths_pay As Single() = New Single(4) {20, 18, 26, 18, 18}
            'Een table dat de pdf output definieert
            Dim tblElement_pay As New iTextSharp.text.Table(5, 2)
            ' Unlike the header table, empty positions are filled, so the bordered grid stays
            ' complete even if a cell is missing.
            tblElement_pay.AutoFillEmptyCells = True
            tblElement_pay.BorderColor = BaseColor.BLACK
            tblElement_pay.BorderWidth = 0.5F
            tblElement_pay.Cellpadding = 1.5
            tblElement_pay.Spacing = 0
            tblElement_pay.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tblElement_pay.Widths = widths_pay

            Dim c_1 As iTextSharp.text.Cell = New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' A leading of 8 keeps the rows tight for 10 pt text. Every cell in this table repeats
            ' the same leading and centring.
            c_1.Leading = 8
            c_1.HorizontalAlignment = ALIGN_CENTER
            c_1.VerticalAlignment = ALIGN_MIDDLE
            c_1.BackgroundColor = BaseColor.LightGray
            tblElement_pay.AddCell(c_1, New Point(0, 0))

            Dim c_1_1 As iTextSharp.text.Cell = New Cell(New Phrase(m_myFactObject.out_Invoice.exp_date, m_Css.tTenBold))
            c_1_1.Leading = 8
            c_1_1.HorizontalAlignment = ALIGN_CENTER
            c_1_1.VerticalAlignment = ALIGN_MIDDLE
            tblElement_pay.AddCell(c_1_1, New Point(1, 0))

            Dim c_2 As iTextSharp.text.Cell = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            c_2.Leading = 8
            c_2.HorizontalAlignment = ALIGN_CENTER
            c_2.VerticalAlignment = ALIGN_MIDDLE
            c_2.BackgroundColor = BaseColor.LightGray
            tblElement_pay.AddCell(c_2, New Point(0, 1))

            Dim c_2_1 As iTextSharp.text.Cell = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            c_2_1.Leading = 8
            c_2_1.HorizontalAlignment = ALIGN_CENTER
            c_2_1.VerticalAlignment = ALIGN_MIDDLE
            tblElement_pay.AddCell(c_2_1, New Point(1, 1))

            Dim c_5 As iTextSharp.text.Cell = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            c_5.Leading = 8
            c_5.HorizontalAlignment = ALIGN_CENTER
            c_5.VerticalAlignment = ALIGN_MIDDLE
            c_5.BackgroundColor = BaseColor.LightGray
            tblElement_pay.AddCell(c_5, New Point(0, 2))

            Dim c_5_2 As iTextSharp.text.Cell = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            c_5_2.Leading = 8
            c_5_2.HorizontalAlignment = ALIGN_CENTER
            c_5_2.VerticalAlignment = ALIGN_MIDDLE
            tblElement_pay.AddCell(c_5_2, New Point(1, 2))

            Dim c_6 As iTextSharp.text.Cell = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            c_6.Leading = 8
            c_6.HorizontalAlignment = ALIGN_CENTER
            c_6.VerticalAlignment = ALIGN_MIDDLE
            c_6.BackgroundColor = BaseColor.LightGray
            tblElement_pay.AddCell(c_6, New Point(0, 3))

            Dim c_7_1 As iTextSharp.text.Cell = New Cell(New Phrase(m_myFactObject.out_Invoice.invoice_date, m_Css.tTenBold))
            c_7_1.Leading = 8
            c_7_1.HorizontalAlignment = ALIGN_CENTER
            c_7_1.VerticalAlignment = ALIGN_MIDDLE
            tblElement_pay.AddCell(c_7_1, New Point(1, 3))

            Dim c_4 As iTextSharp.text.Cell = New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            c_4.Leading = 8
            c_4.HorizontalAlignment = ALIGN_CENTER
            c_4.VerticalAlignment = ALIGN_MIDDLE
            c_4.BackgroundColor = BaseColor.LightGray
            tblElement_pay.AddCell(c_4, New Point(0, 4))

            ' When fixed-width numbering is on, the number is padded with zeros on the left up to
            ' myNumFixCount characters. For example, 42 with a count of 5 gives "00042". The
            ' length check leaves numbers that are already as long or longer unchanged.
            Dim invoiceNumberValue As String = m_myFactObject.out_Invoice.invoice_nr.ToString
            If My.Settings.myNumUseFixCount = True Then
                If invoiceNumberValue.Length < My.Settings.myNumFixCount Then
                    Do Until invoiceNumberValue.Length = My.Settings.myNumFixCount
                        invoiceNumberValue = "0" + invoiceNumberValue
                    Loop
                End If
            End If

            ' The padded string is used here rather than the raw invoice_nr.
            Dim c_7 As iTextSharp.text.Cell = New Cell(New Phrase(invoiceNumberValue, m_Css.tTenBold))
            c_7.Leading = 8
            c_7.HorizontalAlignment = ALIGN_CENTER
            c_7.VerticalAlignment = ALIGN_MIDDLE
            tblElement_pay.AddCell(c_7, New Point(1, 4))

            whichDoc.Add(tblElement_pay)

            'terug blanco
            whichDoc.Add(myBreakerPar)

            'Onderlijn
            Dim bottomDosPar As New Paragraph
            ' A centred line of underscores, built now but added as the last element of the page.
            Dim bottomDos As New Chunk("_____________________________________", m_Css.tLineFix)
            bottomDosPar.Add(bottomDos)
            bottomDosPar.Alignment = Element.ALIGN_CENTER
            'Locale en datum
            Dim countryAndDate As New Paragraph
            ' The 70-point side indents match those of the reminder text at 338, so the date line
            ' and the text start at the same left edge.
            countryAndDate.IndentationLeft = 70
            countryAndDate.IndentationRight = 70
            countryAndDate.Alignment = Element.ALIGN_LEFT

            ' The city comes from the application settings rather than the company data. The date
            ' is today's date in the current culture's long date format.
            Dim cad As New Chunk(My.Settings.myCity _
                    & ", " & Now.Date.ToLongDateString, m_Css.tMediumBold)

            countryAndDate.Add(cad)

            whichDoc.Add(countryAndDate)

            ' The text starts empty, so if parsing fails an empty chunk is still added below. The
            ' template is read from <startup folder>\languages\<language
            ' setting>\InvoiceReminderText.txt.
            Dim factReminderText As String = ""
            'deze laden obv van mijn facturatie
            Dim mijnFacturatieFile As String = System.Windows.Forms.Application.StartupPath + "\languages\" + My.Settings.language + "\InvoiceReminderText.txt"

            Dim factReminderHash As Hashtable
            ' Without a fact object the parser gets an empty table of values, so nothing from the
            ' invoice can be filled into the template.
            If m_myFactObject Is Nothing Then
                'géén customer gevonden, Hastable object is dus leeg!
                factReminderHash = New Hashtable
            Else
                factReminderHash = m_myFactObject.returnHashTable

            End If

            Try
                ' The parser gets the template file path and the value table and returns the
                ' finished text. A failure here is logged and skipped, so the rest of the page is
                ' still built.
                Dim factReminderPar As TemplateParser.Parser = New TemplateParser.Parser(mijnFacturatieFile, factReminderHash)
                'parser initializeren en invullen van custom parameters
                factReminderText = factReminderPar.Parse()
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing reminder text>"))
            End Try

            ' A single space in the small font adds a short gap between the date line and the
            ' reminder text.
            Dim breakPar As New Paragraph
            breakPar.Alignment = Element.ALIGN_CENTER
            Dim breakCh As New Chunk(" ", m_Css.tSmall)
            breakPar.Add(breakCh)

            Dim refText As New Paragraph
            refText.IndentationLeft = 70
            refText.IndentationRight = 70
            refText.Alignment = Element.ALIGN_LEFT
            Dim refCh As New Chunk(factReminderText, m_Css.tMedium)
            refText.Add(refCh)

            ' These three are added in this order: spacer, reminder text, and the underline at the
            ' end.
            whichDoc.Add(breakPar)
            whichDoc.Add(refText)
            whichDoc.Add(bottomDosPar)

        Catch ex As DocumentException
            ' Each handler logs the exception with a translated context message, then shows the
            ' raw message in a dialog and continues to the closing steps.
            Main.err.appendError(ex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(ex.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch ioe As System.NullReferenceException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(ioe.Message)
        End Try

        ' When printing duplex, the current page is ended before closing.
        If m_myFactObject.printDuplex = True Then
            whichDoc.NewPage()
        End If
        ' Close finalises the output. Any later Add on the returned document will not reach the
        ' PDF.
        whichDoc.Close()

        ' The same instance that was passed in is returned.
        Return whichDoc

    End Function

#End Region

End Class
