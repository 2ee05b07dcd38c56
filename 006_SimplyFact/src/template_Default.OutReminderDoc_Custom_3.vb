' Builds a payment reminder PDF with iTextSharp for the invoice held in m_myFactObject, as part of
' the template_Default class. The single method takes the caller's Document, sets margins, opens
' it, and lays out content from top to bottom: the logo, a three-column table of sender details
' and recipient address, a five-column invoice summary, a dated place line, a reminder text parsed
' from a language file, and a signature line. Sender, customer and invoice values are all read
' from the shared m_myFactObject, labels come from mMessages, and fonts come from m_Css. Document,
' I/O and null-reference errors are logged through Main.err and shown in a message box, and the
' document is closed and returned in either case.
#Region "Imports"

Imports System.IO
Imports System.Configuration
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Windows.Forms.PrintDialog
Imports System.Configuration.Install
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports TemplateParser

Imports SimplyFact.connections
Imports SimplyFact.controls
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.rtf

Imports CarlosAg.ExcelXmlWriter


#End Region

Partial Public Class template_Default

#Region "Variables"

    '------- messages class (translation) ----------


#End Region

    ''' <summary>
    ''' The caller must pass a Document that is not yet open, because margins are set before Open is
    ''' called. The same instance is returned already closed, so nothing more can be added to it
    ''' afterwards.
    ''' </summary>
    Private Function generateOutReminderDoc_Custom_3(ByVal whichDoc As Document, ByVal useEuroForm As Boolean) As Document
        Try

            ' The logo is read from the program folder, like the reminder text file below, which is
            ' read from the application startup path.
            Dim logoImg As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))


            ' ScaleToFit keeps the aspect ratio inside a 400 by 75 point box. For example, an 800
            ' by 100 bitmap is scaled by 0.5 to 400 by 50, because the width limit is reached
            ' before the height limit.
            logoImg.ScaleToFit(400, 75)

            ' The image chunk is shifted 60 points to the right and 40 points down from its
            ' position on the line.
            Dim imgLogo As New Chunk(logoImg, 60, -40)
            ' genPar holds only a 5 point bold space. It serves as a small vertical spacer and is
            ' added to the document several times below.
            Dim spcLogo As New Chunk(" ", FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 5))

            Dim imgPar As New Paragraph


            Dim genPar As New Paragraph

            imgPar.Add(imgLogo)
            genPar.Add(spcLogo)

            ' SetMargins takes left, right, top and bottom in that order. It must run before Open
            ' so the first page uses these values. The euro form flag reserves 240 points at the
            ' bottom, duplex reserves 40, and all other cases reserve 120.
            If useEuroForm Then
                whichDoc.SetMargins(0, 0, 40, 240)
            ElseIf m_myFactObject.printDuplex Then
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                whichDoc.SetMargins(0, 0, 40, 120)
            End If


            whichDoc.Open()


            whichDoc.Add(imgPar)
            whichDoc.Add(genPar)


            'Addressbox

            Dim w(2) As Single
            ' Widths are relative shares that add up to 100. Column 1 is a narrow 8 percent gap
            ' that holds only the border cells framing the address window.
            w(0) = 42
            w(1) = 8
            w(2) = 50

            ' The table has three columns and nine rows. AddCell with a Point takes X as the row
            ' and Y as the column, so Point(6, 0) is row 6 of column 0. With auto-fill off, unused
            ' positions such as row 5 of column 0 stay blank and have no border.
            Dim tableAddress As New Table(3, 9)
            tableAddress.AutoFillEmptyCells = False

            tableAddress.Border = 0
            tableAddress.Widths = w
            tableAddress.Alignment = Element.ALIGN_MIDDLE


            ' Column 0 stacks the sender details by row: company name in row 0, street and city in
            ' row 2, phone in row 3, email in row 4, bank in row 6, VAT number in row 7 and the
            ' RPR line in row 8.
            Dim upperLeftCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            upperLeftCell.Border = 0
            upperLeftCell.HorizontalAlignment = Element.ALIGN_LEFT
            upperLeftCell.VerticalAlignment = Element.ALIGN_BOTTOM
            tableAddress.AddCell(upperLeftCell, New System.Drawing.Point(0, 0))

            Dim tinyCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            tinyCell.Border = 0
            tinyCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(tinyCell, New System.Drawing.Point(1, 0))


            Dim upperRightCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            upperRightCell.Border = 0
            upperRightCell.VerticalAlignment = Element.ALIGN_MIDDLE
            upperRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(upperRightCell, New System.Drawing.Point(2, 0))


            Dim smallLeftCell As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            smallLeftCell.Border = 0
            smallLeftCell.HorizontalAlignment = Element.ALIGN_LEFT
            smallLeftCell.VerticalAlignment = Element.ALIGN_MIDDLE
            tableAddress.AddCell(smallLeftCell, New System.Drawing.Point(3, 0))


            Dim smallRightCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            smallRightCell.Border = 0
            smallRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            smallRightCell.VerticalAlignment = Element.ALIGN_TOP
            tableAddress.AddCell(smallRightCell, New System.Drawing.Point(4, 0))


            'Bank
            Dim bankCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            bankCell.Border = 0
            bankCell.HorizontalAlignment = Element.ALIGN_LEFT
            bankCell.VerticalAlignment = Element.ALIGN_BOTTOM
            tableAddress.AddCell(bankCell, New System.Drawing.Point(6, 0))

            'vatcell
            Dim vatcell As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            vatcell.Border = 0
            vatcell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(vatcell, New System.Drawing.Point(7, 0))


            'rprcell
            Dim rprcell As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            rprcell.Border = 0
            rprcell.HorizontalAlignment = Element.ALIGN_LEFT

            tableAddress.AddCell(rprcell, New System.Drawing.Point(8, 0))


            '****************************

            'window
            Dim windowtinyLeftCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            ' The column 1 cells contain no text. A bottom border in row 1, left borders in rows 2
            ' to 7 and a top border in row 8 draw the left side of the frame around the recipient
            ' address.
            windowtinyLeftCell.Border = Rectangle.BOTTOM_BORDER
            windowtinyLeftCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowtinyLeftCell, New System.Drawing.Point(1, 1))


            Dim windowUpperLeftCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            windowUpperLeftCell.Border = Rectangle.LEFT_BORDER
            windowUpperLeftCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowUpperLeftCell.VerticalAlignment = Element.ALIGN_MIDDLE

            tableAddress.AddCell(windowUpperLeftCell, New System.Drawing.Point(2, 1))


            Dim windowUpperRightCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            windowUpperRightCell.Border = Rectangle.LEFT_BORDER
            windowUpperRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowUpperRightCell.VerticalAlignment = Element.ALIGN_MIDDLE

            tableAddress.AddCell(windowUpperRightCell, New System.Drawing.Point(3, 1))

            Dim windowsmallLeftCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            windowsmallLeftCell.Border = Rectangle.LEFT_BORDER
            windowsmallLeftCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowsmallLeftCell.VerticalAlignment = Element.ALIGN_MIDDLE
            tableAddress.AddCell(windowsmallLeftCell, New System.Drawing.Point(4, 1))


            Dim windowsmallRightCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            windowsmallRightCell.Border = Rectangle.LEFT_BORDER
            windowsmallRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowsmallRightCell, New System.Drawing.Point(5, 1))


            Dim windowBankCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
            windowBankCell.Border = Rectangle.LEFT_BORDER
            windowBankCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowBankCell, New System.Drawing.Point(6, 1))

            Dim windowVatCell As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            windowVatCell.Border = Rectangle.LEFT_BORDER
            windowVatCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowVatCell, New System.Drawing.Point(7, 1))

            Dim windowRprCell As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            windowRprCell.Border = Rectangle.TOP_BORDER
            windowRprCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowRprCell, New System.Drawing.Point(8, 1))


            'Reminder title
            Dim reminderCell As New iTextSharp.text.Cell(New Phrase(mMessages.translateEntry("<Reminder>").ToUpper, m_Css.tSixteenBold))
            reminderCell.Border = 0
            reminderCell.HorizontalAlignment = Element.ALIGN_RIGHT
            tableAddress.AddCell(reminderCell, New System.Drawing.Point(0, 2))


            'windowright

            Dim windowlefttinyLeftCell As New iTextSharp.text.Cell(New Phrase("-", m_Css.tTiny))
            ' Column 2 mirrors column 1. A bottom border in row 1, right borders in rows 2 to 7
            ' and a top border in row 8 close the frame on the right side.
            windowlefttinyLeftCell.Border = Rectangle.BOTTOM_BORDER
            windowlefttinyLeftCell.HorizontalAlignment = Element.ALIGN_RIGHT
            tableAddress.AddCell(windowlefttinyLeftCell, New System.Drawing.Point(1, 2))


            Dim windowUppeleftRightCell As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTiny))
            windowUppeleftRightCell.Border = Rectangle.RIGHT_BORDER
            windowUppeleftRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowUppeleftRightCell.VerticalAlignment = Element.ALIGN_MIDDLE

            tableAddress.AddCell(windowUppeleftRightCell, New System.Drawing.Point(2, 2))


            ' The recipient address fills column 2 inside the frame: name in row 3, street in row
            ' 4, an empty row 5, then zip code and city in row 6.
            Dim windowLowerRightCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            windowLowerRightCell.Border = Rectangle.RIGHT_BORDER
            windowLowerRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowLowerRightCell.VerticalAlignment = Element.ALIGN_MIDDLE

            tableAddress.AddCell(windowLowerRightCell, New System.Drawing.Point(3, 2))

            Dim windowsmallLefteftCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            windowsmallLefteftCell.Border = Rectangle.RIGHT_BORDER
            windowsmallLefteftCell.HorizontalAlignment = Element.ALIGN_LEFT
            windowsmallLefteftCell.VerticalAlignment = Element.ALIGN_MIDDLE
            tableAddress.AddCell(windowsmallLefteftCell, New System.Drawing.Point(4, 2))


            Dim windowsmallRightRightCell As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            windowsmallRightRightCell.Border = Rectangle.RIGHT_BORDER
            windowsmallRightRightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowsmallRightRightCell, New System.Drawing.Point(5, 2))


            Dim windowBankrightCell As New iTextSharp.text.Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            windowBankrightCell.Border = Rectangle.RIGHT_BORDER
            windowBankrightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowBankrightCell, New System.Drawing.Point(6, 2))

            Dim windowVatrightCell As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            windowVatrightCell.Border = Rectangle.RIGHT_BORDER
            windowVatrightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowVatrightCell, New System.Drawing.Point(7, 2))

            Dim windowRprrightCell As New iTextSharp.text.Cell(New Phrase("", m_Css.tTen))
            windowRprrightCell.Border = Rectangle.TOP_BORDER
            windowRprrightCell.HorizontalAlignment = Element.ALIGN_LEFT
            tableAddress.AddCell(windowRprrightCell, New System.Drawing.Point(8, 2))


            ' After the address table, genPar is added twice, here and just below, to leave a
            ' small gap before the summary table.
            whichDoc.Add(tableAddress)
            whichDoc.Add(genPar)

            '----------------Add reminder etc-------------------'

            whichDoc.Add(genPar)

            ' These five relative widths add up to 100. The widest share, 26, goes to the middle
            ' column, which holds the customer name.
            Dim w1(4) As Single
            w1(0) = 20
            w1(1) = 18
            w1(2) = 26
            w1(3) = 18
            w1(4) = 18

            ' The summary table has five columns and two rows. Row 0 holds the grey label cells
            ' and row 1 holds the matching values, so Point(1, 2) is the customer name under the
            ' Customer label.
            Dim reminderTable As New Table(5, 2)

            ' With auto-fill on, any position left without a cell is filled with an empty bordered
            ' cell, so the grid always stays complete.
            reminderTable.AutoFillEmptyCells = True

            reminderTable.BorderColor = BaseColor.BLACK
            reminderTable.BorderWidth = 0.5F
            reminderTable.Cellpadding = 1.5F
            reminderTable.Spacing = 0
            reminderTable.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.Widths = w1




            Dim cleftcell As New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            ' Leading 8 keeps the line height tight, so each label row stays compact at ten-point
            ' bold.
            cleftcell.Leading = 8
            cleftcell.HorizontalAlignment = Element.ALIGN_CENTER
            cleftcell.VerticalAlignment = Element.ALIGN_MIDDLE
            cleftcell.BackgroundColor = BaseColor.LightGray
            reminderTable.AddCell(cleftcell, New System.Drawing.Point(0, 0))

            ' CStr formats the expiry date using the current culture. The invoice date below is
            ' formatted the same way.
            Dim crightcell As New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.exp_date), m_Css.tTenBold))
            crightcell.Leading = 8
            crightcell.HorizontalAlignment = Element.ALIGN_CENTER
            crightcell.VerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.AddCell(crightcell, New System.Drawing.Point(1, 0))

            Dim cleftcellvat As New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cleftcellvat.Leading = 8
            cleftcellvat.HorizontalAlignment = Element.ALIGN_CENTER
            cleftcellvat.VerticalAlignment = Element.ALIGN_MIDDLE
            cleftcellvat.BackgroundColor = BaseColor.LightGray
            reminderTable.AddCell(cleftcellvat, New System.Drawing.Point(0, 1))

            Dim crightcellvat As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            crightcellvat.Leading = 8
            crightcellvat.HorizontalAlignment = Element.ALIGN_CENTER
            crightcellvat.VerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.AddCell(crightcellvat, New System.Drawing.Point(1, 1))

            Dim cleftcellcustomer As New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cleftcellcustomer.Leading = 8
            cleftcellcustomer.HorizontalAlignment = Element.ALIGN_CENTER
            cleftcellcustomer.VerticalAlignment = Element.ALIGN_MIDDLE
            cleftcellcustomer.BackgroundColor = BaseColor.LightGray
            reminderTable.AddCell(cleftcellcustomer, New System.Drawing.Point(0, 2))

            Dim crightcellcustomer As New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            crightcellcustomer.Leading = 8
            crightcellcustomer.HorizontalAlignment = Element.ALIGN_CENTER
            crightcellcustomer.VerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.AddCell(crightcellcustomer, New System.Drawing.Point(1, 2))

            Dim cleftcellinvdate As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cleftcellinvdate.Leading = 8
            cleftcellinvdate.HorizontalAlignment = Element.ALIGN_CENTER
            cleftcellinvdate.VerticalAlignment = Element.ALIGN_MIDDLE
            cleftcellinvdate.BackgroundColor = BaseColor.LightGray
            reminderTable.AddCell(cleftcellinvdate, New System.Drawing.Point(0, 3))

            Dim crightcellinvdate As New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.invoice_date), m_Css.tTenBold))
            crightcellinvdate.Leading = 8
            crightcellinvdate.HorizontalAlignment = Element.ALIGN_CENTER
            crightcellinvdate.VerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.AddCell(crightcellinvdate, New System.Drawing.Point(1, 3))


            Dim cleftcellinvnr As New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            cleftcellinvnr.Leading = 8
            cleftcellinvnr.HorizontalAlignment = Element.ALIGN_CENTER
            cleftcellinvnr.VerticalAlignment = Element.ALIGN_MIDDLE
            cleftcellinvnr.BackgroundColor = BaseColor.LightGray
            reminderTable.AddCell(cleftcellinvnr, New System.Drawing.Point(0, 4))


            'Convert Invoice Number to string depending on the setting My.Settings.myNumUseFixCount
            Dim invoiceNr As Long
            ' When myNumUseFixCount is set, the number is padded on the left with zeros up to
            ' myNumFixCount digits. For example, invoice 42 with a count of 6 becomes "000042". A
            ' number that already has that many digits or more is left unchanged. The loop is only
            ' entered when the length is below the target, so it always ends.
            invoiceNr = m_myFactObject.out_Invoice.invoice_nr
            Dim crightcellNr As String = invoiceNr.ToString
            If My.Settings.myNumUseFixCount Then
                If crightcellNr.Length < My.Settings.myNumFixCount Then
                    Do Until crightcellNr.Length = My.Settings.myNumFixCount
                        crightcellNr = "0" & crightcellNr
                    Loop
                End If
            End If
            Dim crightcellinvnr As New Cell(New Phrase(crightcellNr, m_Css.tTenBold))
            crightcellinvnr.Leading = 8
            crightcellinvnr.HorizontalAlignment = Element.ALIGN_CENTER
            crightcellinvnr.VerticalAlignment = Element.ALIGN_MIDDLE
            reminderTable.AddCell(crightcellinvnr, New System.Drawing.Point(1, 4))


            whichDoc.Add(reminderTable)

            whichDoc.Add(genPar)
            ' The signature line is prepared here but added only at the very end, after the
            ' reminder text.
            Dim signPar As New Paragraph

            Dim endLine As New Chunk("_____________________________________", m_Css.tLineFix)

            signPar.Add(endLine)
            signPar.Alignment = Element.ALIGN_CENTER

            Dim datePar As New Paragraph

            ' The 70 point indents on both sides match those of repPar below, so the date line and
            ' the reminder text share the same left edge.
            datePar.IndentationLeft = 70
            datePar.IndentationRight = 70

            datePar.Alignment = Element.ALIGN_LEFT


            ' The date uses today's date in the long format of the current culture, preceded by
            ' the city taken from the settings.
            Dim dateChunk As New Chunk(My.Settings.myCity & ", " & Now.Date.ToLongDateString, m_Css.tMediumBold)

            datePar.Add(dateChunk)

            whichDoc.Add(datePar)


            '-----------------------------'

            ' now we use the parser and we are also capable of adding vars, lets give it a test
            Dim parsedText As String = ""
            ' The text file is chosen by the language setting. For example, a language of "en"
            ' gives StartupPath\languages\en\InvoiceReminderText.txt.
            Dim user_file As String = System.Windows.Forms.Application.StartupPath & "\languages\" & My.Settings.language & "\InvoiceReminderText.txt"

            'define a hashtable for all cvars

            Dim my_object As Hashtable
            ' The Parser receives an empty table when there is no fact object. Otherwise it
            ' receives the table built by returnHashTable, whose entries supply the values the
            ' parser can insert into the text.
            If m_myFactObject Is Nothing = True Then
                my_object = New Hashtable
            Else
                my_object = m_myFactObject.returnHashTable
            End If


            ' Any parse error is caught here, so the document is still built. parsedText then
            ' stays "", the reminder paragraph prints empty, and the error is logged and shown
            ' to the user.
            Try
                ' The Parser is built from the file path and the value table, and Parse returns
                ' the finished text. A file that cannot be read or parsed ends up in the Catch
                ' below.
                Dim parser_test As Parser = New Parser(user_file, my_object)

                parsedText = parser_test.Parse
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing reminder text>"))
                MessageBox.Show(ex.Message)


            End Try






            ' blankPar holds a single small space and adds a short gap between the date line and
            ' the reminder text.
            Dim blankPar As New Paragraph
            blankPar.Alignment = Element.ALIGN_CENTER
            Dim blankChunk As New Chunk(" ", m_Css.tSmall)

            blankPar.Add(blankChunk)

            Dim repPar As New Paragraph

            repPar.IndentationLeft = 70
            repPar.IndentationRight = 70

            repPar.Alignment = Element.ALIGN_LEFT


            ' The whole parsed text goes into one chunk with the medium font, so it is laid out as
            ' a single paragraph within the 70 point indents.
            Dim repChunk As New Chunk(parsedText, m_Css.tMedium)

            repPar.Add(repChunk)

            whichDoc.Add(blankPar)
            whichDoc.Add(repPar)


            ' The centred underscore line is added last and ends the reminder body.
            whichDoc.Add(signPar)


        Catch de As DocumentException
            ' Only these three exception types are caught. Any other exception leaves the method
            ' straight away and skips the NewPage and Close calls below.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch nre As System.NullReferenceException
            Main.err.appendError(nre, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nre.Message)
        End Try


        ' This check runs after the Try block, so the page break is requested in duplex mode
        ' whether or not an error was caught while building the content.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' Close finishes the PDF output. The Document handed back to the caller is therefore
        ' already closed.
        whichDoc.Close()

        Return whichDoc

    End Function


End Class
