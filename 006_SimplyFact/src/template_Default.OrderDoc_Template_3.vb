' Fills the iTextSharp Document it is given with an order document as a PDF, working from top to
' bottom. The data comes from the order in m_myFactObject, the fonts from m_Css, the labels from
' mMessages.translateEntry and the switches from My.Settings. It sets margins, opens the document
' and adds a logo and a header table with company data and a boxed customer address. A table of
' order details, a product table grouped by product id and a totals table follow; the totals rows
' shift with the discounts, tax and payments present. Optional notices, the remark, the free text
' and a signature block come last. After any of the three caught exception types, the document is
' still closed and returned.
Imports SimplyTemplateInterface
Imports System.ComponentModel
Imports System.Management
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports ZensaTo
Imports SimplyFact.Functionality

Imports CarlosAg.ExcelXmlWriter

Partial Public Class template_Default


    ''' <summary>
    ''' Returns the same Document object it received, already closed. Every cell is placed at an
    ''' explicit Point, so the layout depends on the row counters kept below and not on the order of
    ''' the AddCell calls.
    ''' </summary>
    Private Function generateOrderDoc_Template_3(ByVal whichDoc As iTextSharp.text.Document) As iTextSharp.text.Document

        Try

            ' The logo is looked up in the folder of the running assembly, not in the current
            ' working directory.
            Dim appPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            ' Splitting on both separator kinds and joining the parts with backslashes turns any
            ' forward slash into a backslash and ends the path with one backslash: "C:\Apps\Fact"
            ' has three parts and becomes "C:\Apps\Fact\". A root folder such as "C:\" splits into
            ' "C:" and an empty part, only two parts, so the else branch trims it and gives "C:\".
            Dim splittedPath() As String = appPath.Split("\"c, "/"c)
            Dim oldPath As String = ""


            'begin global
            If splittedPath.Length > 2 Then
                'old visual studio settings
                For i As Integer = 0 To splittedPath.GetUpperBound(0)
                    ' Every part, the last one included, is followed by a backslash, so the file
                    ' name can be appended directly.
                    oldPath &= splittedPath(i) & "\"
                Next
            Else
                'new xcopy settings to launch out of installation folder
                oldPath = appPath.TrimEnd("\"c) & "\"
            End If

            ' logo.bmp must sit next to the assembly. An exception here skips the whole layout,
            ' because every later step is in the same Try.
            Dim logoImage As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(oldPath & "logo.bmp")
            ' ScaleToFit keeps the aspect ratio, so the logo ends at most 400 points wide and 75
            ' high; an 800 by 100 image becomes 400 by 50.
            logoImage.ScaleToFit(400.0F, 75.0F)

            ' The chunk offsets move the image 60 points to the right and 40 points below the line
            ' it sits on.
            Dim myImageChunk As New iTextSharp.text.Chunk(logoImage, 60, -40)

            ' paraExtra holds one 5-point blank and is reused as a small vertical gap between
            ' blocks throughout the method.
            Dim extraChunk As New iTextSharp.text.Chunk(" ", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 5))


            Dim imgParagraph = New iTextSharp.text.Paragraph
            Dim paraExtra = New iTextSharp.text.Paragraph

            imgParagraph.Add(myImageChunk)
            paraExtra.Add(extraChunk)

            ' The margins are left 0, right 0, top 40 and bottom 120 points. They are set before
            ' Open so that the first page already uses them.
            whichDoc.SetMargins(0, 0, 40, 120)
            whichDoc.Open()
            whichDoc.Add(imgParagraph)
            whichDoc.Add(paraExtra)

            ' Relative widths of the header's three columns: company data on the left, a narrow
            ' gap column, and the order title with the customer address on the right.
            Dim tableWidths() As Single = {42, 8, 50}

            ' Table takes columns and then rows. In AddCell the Point's first value is the row and
            ' the second the column, so New Point(2, 0) is row 2 of the left column. The "A" cells
            ' fill the left column from top to bottom, the "B" cells the middle one and the "C"
            ' cells the right one.
            Dim headerTable As New iTextSharp.text.Table(3, 9)


            ' With AutoFillEmptyCells off, positions that never get a cell stay empty and get no
            ' default cells. Examples are row 5 of the left column and row 0 of the middle one.
            headerTable.AutoFillEmptyCells = False
            headerTable.Border = iTextSharp.text.Rectangle.NO_BORDER
            headerTable.Widths = tableWidths
            headerTable.Alignment = iTextSharp.text.Table.ALIGN_MIDDLE

            ' The company name sits at the bottom of row 0, level with the order title in the
            ' right column.
            Dim celA2c1 As New iTextSharp.text.Phrase(m_myFactObject.compName, m_Css.tElevenBold)
            Dim cellA2 As New iTextSharp.text.Cell(celA2c1)
            cellA2.Border = iTextSharp.text.Cell.NO_BORDER
            cellA2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellA2.VerticalAlignment = iTextSharp.text.Cell.ALIGN_BOTTOM
            headerTable.AddCell(cellA2, New Point(0, 0))

            Dim celA3c1 As New iTextSharp.text.Phrase(" ", m_Css.tTiny)
            Dim cellA3 As New iTextSharp.text.Cell(celA3c1)
            cellA3.Border = iTextSharp.text.Cell.NO_BORDER
            cellA3.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellA3, New Point(1, 0))

            ' The company's street, zip and city print on one line as "street - zip city".
            Dim celA4c1 As New iTextSharp.text.Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen)
            Dim cellA4 As New iTextSharp.text.Cell(celA4c1)
            cellA4.Border = iTextSharp.text.Cell.NO_BORDER
            cellA4.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cellA4.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellA4, New Point(2, 0))

            ' Phone and email use the small grey font, so they read as secondary to the name and
            ' address.
            Dim celA7c1 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey)
            Dim cellA5 As New iTextSharp.text.Cell(celA7c1)
            cellA5.Border = iTextSharp.text.Cell.NO_BORDER
            cellA5.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellA5.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            headerTable.AddCell(cellA5, New Point(3, 0))

            Dim celA6c1 As New iTextSharp.text.Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey)
            Dim cellA6 As New iTextSharp.text.Cell(celA6c1)
            cellA6.Border = iTextSharp.text.Cell.NO_BORDER
            cellA6.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellA6.VerticalAlignment = iTextSharp.text.Cell.ALIGN_TOP
            headerTable.AddCell(cellA6, New Point(4, 0))


            ' The bank name and account number go to row 6. This leaves row 5 of the column blank,
            ' as a gap under the email address.
            Dim cellA8c1 As New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium)
            Dim cellA8 As New Cell(cellA8c1)
            cellA8.Border = iTextSharp.text.Cell.NO_BORDER
            cellA8.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellA8.VerticalAlignment = iTextSharp.text.Cell.ALIGN_BOTTOM
            headerTable.AddCell(cellA8, New Point(6, 0))


            Dim cellA9c1 As New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium)
            Dim cellA9 As New Cell(cellA9c1)
            cellA9.Border = iTextSharp.text.Cell.NO_BORDER
            cellA9.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellA9, New Point(7, 0))

            ' With this setting on, row 8 shows the translated RPR label followed by the company's
            ' own city. With it off, a dotted line takes the same place.
            If My.Settings.myInvoiceMentionRpr = True Then
                Dim cellA10c1 As New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium)
                Dim cellA10 As New Cell(cellA10c1)
                cellA10.Border = iTextSharp.text.Cell.NO_BORDER
                cellA10.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                headerTable.AddCell(cellA10, New Point(8, 0))
            Else
                Dim cellA10c1 As New Phrase("...................................", m_Css.tMedium)
                Dim cellA10 As New Cell(cellA10c1)
                cellA10.Border = iTextSharp.text.Cell.NO_BORDER
                cellA10.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                headerTable.AddCell(cellA10, New Point(8, 0))
            End If


            'first row empty cells for spacing header
            Dim celB1c2 As New iTextSharp.text.Phrase(" ", m_Css.tTiny)
            ' The middle and right columns draw a box around the customer address. The bottom
            ' borders in row 1 form its top edge and the left borders of the middle column in rows
            ' 2 to 7 its left side. The right borders of the right column in rows 2 to 7 form its
            ' right side, and the top borders in row 8 its bottom edge.
            Dim cellB1 As New iTextSharp.text.Cell(celB1c2)
            cellB1.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            cellB1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellB1, New Point(1, 1))


            Dim celB2c2 As New iTextSharp.text.Phrase(" ", m_Css.tTen)
            Dim cellB2 As New iTextSharp.text.Cell(celB2c2)
            cellB2.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellB2.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellB2, New Point(2, 1))

            Dim celB3c2 As New iTextSharp.text.Phrase(" ", m_Css.tTen)
            Dim cellB3 As New iTextSharp.text.Cell(celB3c2)
            cellB3.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB3.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellB3.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellB3, New Point(3, 1))

            Dim celB4c2 As New iTextSharp.text.Phrase(" ", m_Css.tTen)
            Dim cellB4 As New iTextSharp.text.Cell(celB4c2)
            cellB4.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB4.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellB4.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellB4, New Point(4, 1))

            Dim celB5c2 As New iTextSharp.text.Phrase(" ", m_Css.tTen)
            Dim cellB5 As New iTextSharp.text.Cell(celB5c2)
            cellB5.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB5.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellB5, New Point(5, 1))


            Dim celB7c2 As New iTextSharp.text.Phrase(" ", m_Css.tTen)
            Dim cellB7 As New iTextSharp.text.Cell(celB7c2)
            cellB7.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB7.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellB7, New Point(6, 1))

            Dim celB8c2 As New iTextSharp.text.Phrase("", m_Css.tTen)
            Dim cellB8 As New iTextSharp.text.Cell(celB8c2)
            cellB8.Border = iTextSharp.text.Rectangle.LEFT_BORDER
            cellB8.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellB8, New Point(7, 1))

            Dim celB9c2 As New iTextSharp.text.Phrase("", m_Css.tTen)
            Dim cellB9 As New iTextSharp.text.Cell(celB9c2)
            cellB9.Border = iTextSharp.text.Rectangle.TOP_BORDER
            cellB9.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellB9, New Point(8, 1))

            'second row
            Dim celC1c3 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Order>").ToUpper, m_Css.tSixteenBold)
            ' The translated, upper-cased order title sits right-aligned in row 0 of the right
            ' column, above the address box.
            Dim cellC1 As New iTextSharp.text.Cell(celC1c3)
            cellC1.Border = iTextSharp.text.Cell.NO_BORDER
            cellC1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            headerTable.AddCell(cellC1, New Point(0, 2))

            Dim celC2c3 As New iTextSharp.text.Phrase("-", m_Css.tTiny)
            Dim cellC2 As New iTextSharp.text.Cell(celC2c3)
            cellC2.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
            cellC2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            headerTable.AddCell(cellC2, New Point(1, 2))

            Dim celC3c3 As New iTextSharp.text.Phrase(" ", m_Css.tTiny)
            Dim cellC3 As New iTextSharp.text.Cell(celC3c3)
            cellC3.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC3.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellC3.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellC3, New Point(2, 2))

            ' The customer's name, street, and zip with city fill rows 3, 4 and 6 inside the box.
            ' Rows 2, 5 and 7 of this column hold blanks that only carry the right border.
            Dim celC4c3 As New iTextSharp.text.Phrase(m_myFactObject.order.completeCustomer.name, m_Css.tTwelve)
            Dim cellC4 As New iTextSharp.text.Cell(celC4c3)
            cellC4.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC4.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellC4.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellC4, New Point(3, 2))

            Dim celC5c3 As New iTextSharp.text.Phrase(m_myFactObject.order.completeCustomer.adressStreet, m_Css.tTwelve)
            Dim cellC5 As New iTextSharp.text.Cell(celC5c3)
            cellC5.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC5.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            cellC5.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            headerTable.AddCell(cellC5, New Point(4, 2))

            Dim celC6c3 As New iTextSharp.text.Phrase("", m_Css.tTen)
            Dim cellC6 As New iTextSharp.text.Cell(celC6c3)
            cellC6.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC6.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellC6, New Point(5, 2))

            Dim celC7c3 As New iTextSharp.text.Phrase(m_myFactObject.order.completeCustomer.adressZip & " " & m_myFactObject.order.completeCustomer.adressCity, m_Css.tTwelve)
            Dim cellC7 As New iTextSharp.text.Cell(celC7c3)
            cellC7.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC7.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellC7, New Point(6, 2))

            Dim celC8c3 As New iTextSharp.text.Phrase("", m_Css.tTen)
            Dim cellC8 As New iTextSharp.text.Cell(celC8c3)
            cellC8.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
            cellC8.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellC8, New Point(7, 2))

            Dim celC9c3 As New iTextSharp.text.Phrase("", m_Css.tTen)
            Dim cellC9 As New iTextSharp.text.Cell(celC9c3)
            cellC9.Border = iTextSharp.text.Rectangle.TOP_BORDER
            cellC9.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
            headerTable.AddCell(cellC9, New Point(8, 2))

            ' After the header, two more additions of the same spacer Paragraph separate it from
            ' the details table.
            whichDoc.Add(headerTable)
            whichDoc.Add(paraExtra)
            whichDoc.Add(paraExtra)

            'Customer & Payment details
            tableWidths = {20, 18, 26, 18, 18}

            ' Table(5, 2) has five columns, but cells go only into columns 0 and 1, one label and
            ' value pair per row for rows 0 to 4. The rows past the second are added as the cells
            ' are placed.
            Dim detailTable As New iTextSharp.text.Table(5, 2)
            ' Unlike the header, AutoFillEmptyCells is on here, so columns 2 to 4 of each row
            ' receive empty default cells.
            detailTable.AutoFillEmptyCells = True
            detailTable.BorderColor = iTextSharp.text.BaseColor.BLACK
            detailTable.BorderWidth = 0.5

            detailTable.Cellpadding = 1.5
            detailTable.Spacing = 0

            detailTable.DefaultVerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            detailTable.Widths = tableWidths


            ' Each row pairs a label cell with a light grey background in column 0 with its plain
            ' value cell in column 1. The rows hold the expected date, the customer VAT, the
            ' customer name, the order date and the order number, in that order.
            Dim tCel1 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Expected date>"), m_Css.tTenBold)
            Dim dCel1 As New iTextSharp.text.Cell(tCel1)
            dCel1.Leading = 8
            dCel1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel1.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            dCel1.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            detailTable.AddCell(dCel1, New Point(0, 0))


            'build day/hour
            Dim dayHour As String = m_myFactObject.order.exp_date.Date & " - " & m_myFactObject.order.exp_date.Hour & ":" & m_myFactObject.order.exp_date.Minute.ToString("00")



            ' Date drops the time part, so the string conversion gives only the short date in the
            ' current culture. Hour is not zero-padded and Minute has two digits, so 9:05 prints as 9:05.
            Dim tCel2 As New iTextSharp.text.Phrase(dayHour, m_Css.tTenBold)
            Dim dCel2 As New iTextSharp.text.Cell(tCel2)
            dCel2.Leading = 8
            dCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel2.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            detailTable.AddCell(dCel2, New Point(1, 0))



            Dim tCel4 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold)
            Dim dCel4 As New iTextSharp.text.Cell(tCel4)
            dCel4.Leading = 8
            dCel4.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel4.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            dCel4.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            detailTable.AddCell(dCel4, New Point(0, 1))

            ' The customer VAT is printed as stored, with no conversion.
            Dim tCel4b As New iTextSharp.text.Phrase(m_myFactObject.order.completeCustomer.vat, m_Css.tTenBold)
            Dim dCel4b As New iTextSharp.text.Cell(tCel4b)
            dCel4b.Leading = 8
            dCel4b.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel4b.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            detailTable.AddCell(dCel4b, New Point(1, 1))

            Dim tCel6 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold)
            Dim dCel6 As New iTextSharp.text.Cell(tCel6)
            dCel6.Leading = 8
            dCel6.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel6.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            dCel6.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            detailTable.AddCell(dCel6, New Point(0, 2))

            Dim tCel6b As New iTextSharp.text.Phrase(m_myFactObject.order.completeCustomer.name, m_Css.tTenBold)
            Dim dCel6b As New iTextSharp.text.Cell(tCel6b)
            dCel6b.Leading = 8
            dCel6b.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel6b.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            detailTable.AddCell(dCel6b, New Point(1, 2))


            Dim tCel5 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold)
            Dim dCel5 As New iTextSharp.text.Cell(tCel5)
            dCel5.Leading = 8
            dCel5.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel5.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            dCel5.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            detailTable.AddCell(dCel5, New Point(0, 3))

            ' CStr converts the order date with the current culture. Visual Basic leaves out the
            ' time when it is midnight, so a date-only value prints as the short date alone.
            Dim tCel5b As New iTextSharp.text.Phrase(CStr(m_myFactObject.order.order_date), m_Css.tTenBold)
            Dim dCel5b As New iTextSharp.text.Cell(tCel5b)
            dCel5b.Leading = 8
            dCel5b.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel5b.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            detailTable.AddCell(dCel5b, New Point(1, 3))


            Dim tCel7 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Order nr>"), m_Css.tTenBold)
            Dim dCel7 As New iTextSharp.text.Cell(tCel7)
            dCel7.Leading = 8
            dCel7.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel7.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            dCel7.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            detailTable.AddCell(dCel7, New Point(0, 4))


            Dim tCel7b As New iTextSharp.text.Phrase(m_myFactObject.order.id.ToString, m_Css.tTenBold)
            Dim dCel7b As New iTextSharp.text.Cell(tCel7b)
            dCel7b.Leading = 8
            dCel7b.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER
            dCel7b.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            detailTable.AddCell(dCel7b, New Point(1, 4))


            whichDoc.Add(detailTable)
            whichDoc.Add(paraExtra)

            'begin product table

            Dim lineBody As New iTextSharp.text.Paragraph

            ' lineBody is a centred row of underscores used as a horizontal separator. The same
            ' Paragraph goes around the prepaid notice and the remark, and above the signature
            ' text.
            Dim celline As New iTextSharp.text.Chunk("_____________________________________", m_Css.tLineFix)
            lineBody.Add(celline)
            lineBody.Alignment = iTextSharp.text.Element.ALIGN_CENTER

            ' Column 0 is a narrow indent and column 1 the description, followed by quantity, unit
            ' price and line amount.
            tableWidths = {5, 55, 10, 20, 10}

            Dim iToal As Integer = 0
            iToal = m_myFactObject.order.listOfOrderProducts.Count
            ' The initial row count is the number of order lines plus three. The loop below also
            ' adds one heading row per distinct product, and then the summary rows, so the table
            ' ends up with more rows than that.
            Dim productTable As New iTextSharp.text.Table(5, iToal + 3)

            productTable.AutoFillEmptyCells = False
            productTable.DefaultVerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            productTable.DefaultHorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER


            productTable.Cellpadding = 1.5
            productTable.Widths = tableWidths

            'description
            Dim tdescript As New iTextSharp.text.Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold)
            Dim descript As New iTextSharp.text.Cell(tdescript)
            ' The description heading spans columns 0 and 1. This is why the quantity heading is
            ' placed at column 2 and no cell is placed at column 1.
            descript.Colspan = 2
            descript.Leading = 8
            descript.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            descript.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(descript, New Point(0, 0))

            'quantity & price
            Dim tQuantity As New iTextSharp.text.Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold)
            Dim cSize As New iTextSharp.text.Cell(tQuantity)

            cSize.Leading = 8
            cSize.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE

            cSize.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(cSize, New Point(0, 2))

            Dim tPrice As New iTextSharp.text.Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold)
            Dim cPrice As New iTextSharp.text.Cell(tPrice)
            cPrice.Leading = 8
            cPrice.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cPrice.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(cPrice, New Point(0, 3))


            Dim tLineTotal As New iTextSharp.text.Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold)
            Dim cLineTotal As New iTextSharp.text.Cell(tLineTotal)
            cLineTotal.Leading = 8
            cLineTotal.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cLineTotal.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            productTable.AddCell(cLineTotal, New Point(0, 4))

            Dim counterPos As Integer = 1
            ' productDupes records each product id already printed. Each product is therefore
            ' emitted once, as a group, at the position of its first line in listOfOrderProducts.
            Dim productDupes As New List(Of Long)
            For Each tOrderProduct As cProduct_Order In m_myFactObject.order.listOfOrderProducts

                ' Lines whose id is already grouped are skipped here, because the inner loop
                ' printed them together with the first line of that id.
                If productDupes.Contains(tOrderProduct.prodDetails.id) = False Then

                    Dim pLineTotal As Double = 0
                    pLineTotal = tOrderProduct.quantity * tOrderProduct.netprice
                    Dim u_pLineTotal As String = returnToCurrencyDbl(pLineTotal, 2)
                    productDupes.Add(tOrderProduct.prodDetails.id)


                    ' The group heading row shows the product name across columns 0 and 1. The
                    ' other three columns get blank cells that carry only side borders.
                    Dim I_cPrName As New iTextSharp.text.Phrase(" " & tOrderProduct.prodDetails.name, m_Css.tTen)
                    Dim cPrName As New iTextSharp.text.Cell(I_cPrName)
                    cPrName.Colspan = 2
                    cPrName.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                    cPrName.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(cPrName, New Point(counterPos, 0))

                    cPrName = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    cPrName.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(cPrName, New Point(counterPos, 2))

                    cPrName = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    cPrName.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(cPrName, New Point(counterPos, 3))


                    cPrName = New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                    cPrName.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                    cPrName.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                    productTable.AddCell(cPrName, New Point(counterPos, 4))


                    ' counterPos is the next free row of productTable. It moves once for each
                    ' heading and once for each matching line below.
                    counterPos += 1

                    ' The inner loop rescans the whole list and prints every line with the same
                    ' product id in list order, the current line included. With lines A, B, A, you
                    ' get a heading for A with both A lines, then a heading for B with its line;
                    ' the outer loop's second A is skipped.
                    For Each tOrderProductDetails As cProduct_Order In m_myFactObject.order.listOfOrderProducts

                        If tOrderProductDetails.prodDetails.id = tOrderProduct.prodDetails.id Then
                            Dim pdLineTotal As Double = 0
                            ' Each line amount is quantity times net unit price; 3 at 12.5 gives
                            ' 37.5, which is passed to returnToCurrencyDbl with 2 for printing.
                            pdLineTotal = tOrderProductDetails.quantity * tOrderProductDetails.netprice
                            Dim pd_u_pLineTotal As String = returnToCurrencyDbl(pdLineTotal, 2)

                            Dim Prod_Descr As Phrase
                            ' AndAlso stops before serial is read when prodInDetails is Nothing.
                            ' With a serial, the description gets a second, indented line after
                            ' "S/N = "; otherwise only the description is printed.
                            If Not tOrderProductDetails.prodInDetails Is Nothing AndAlso tOrderProductDetails.prodInDetails.serial.Length > 0 Then
                                Prod_Descr = New Phrase(tOrderProductDetails.prodDetails.description & vbNewLine & "     S/N = " & tOrderProductDetails.prodInDetails.serial, m_Css.tSmall)
                            Else
                                Prod_Descr = New Phrase(tOrderProductDetails.prodDetails.description, m_Css.tSmall)
                            End If

                            Dim cPr2Descr As New Phrase(Prod_Descr)
                            cPr2Descr.Leading = 8

                            Dim cPrDetq As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tTen))
                            cPrDetq.Leading = 8
                            cPrDetq.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT

                            cPrDetq.Border = iTextSharp.text.Rectangle.LEFT_BORDER
                            ' The indent cell has only a left border and the description cell only
                            ' a right one, so together they read as one bordered area across the
                            ' description columns.
                            productTable.AddCell(cPrDetq, New Point(counterPos, 0))


                            cPrDetq = New iTextSharp.text.Cell(cPr2Descr)
                            cPrDetq.Leading = 8
                            cPrDetq.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                            cPrDetq.Border = iTextSharp.text.Rectangle.RIGHT_BORDER
                            productTable.AddCell(cPrDetq, New Point(counterPos, 1))


                            ' Quantity goes through CStr, so it follows the default string
                            ' conversion of its type and not returnToCurrencyDbl.
                            cPrDetq = New iTextSharp.text.Cell(New Phrase(CStr(tOrderProductDetails.quantity), m_Css.tTen))
                            cPrDetq.Leading = 8
                            cPrDetq.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(cPrDetq, New Point(counterPos, 2))


                            cPrDetq = New iTextSharp.text.Cell(New Phrase(returnToCurrencyDbl(tOrderProductDetails.netprice, 2), m_Css.tTen))
                            cPrDetq.Leading = 8
                            cPrDetq.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(cPrDetq, New Point(counterPos, 3))

                            ' The amount is right-aligned and followed by a space, which keeps the
                            ' digits off the right border.
                            cPrDetq = New iTextSharp.text.Cell(New Phrase(pd_u_pLineTotal & " ", m_Css.tTen))
                            cPrDetq.Leading = 8
                            cPrDetq.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                            cPrDetq.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER
                            productTable.AddCell(cPrDetq, New Point(counterPos, 4))
                            counterPos += 1
                        End If


                    Next

                End If

            Next

            'add product summary rows
            Dim cCel1 As New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            cCel1.Colspan = 2
            cCel1.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cCel1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT

            cCel1.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER


            ' cCel1_m_l serves columns 2 to 4 in all three rows, and cCel1 serves rows counterPos
            ' + 1 and + 3. They draw only side borders, so the product columns run on through
            ' three blank rows.
            Dim cCel1_m_l As New iTextSharp.text.Cell(New Phrase("  ", m_Css.tTen))
            cCel1_m_l.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cCel1_m_l.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT

            cCel1_m_l.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER

            productTable.AddCell(cCel1, New Point(counterPos + 1, 0))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 1, 2))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 1, 3))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 1, 4))


            Dim cCel2 As New iTextSharp.text.Cell(New Phrase(" ", m_Css.tSmallBold))
            cCel2.Colspan = 2
            cCel2.Leading = 8
            cCel2.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT

            cCel2.Border = iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.LEFT_BORDER


            productTable.AddCell(cCel2, New Point(counterPos + 2, 0))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 2, 2))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 2, 3))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 2, 4))

            productTable.AddCell(cCel1, New Point(counterPos + 3, 0))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 3, 2))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 3, 3))
            productTable.AddCell(cCel1_m_l, New Point(counterPos + 3, 4))


            whichDoc.Add(productTable)

            'begin summary rows
            Dim cTotTable As New iTextSharp.text.Table(4, 7)

            cTotTable.AutoFillEmptyCells = False
            cTotTable.DefaultVerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            cTotTable.DefaultHorizontalAlignment = iTextSharp.text.Cell.ALIGN_CENTER

            cTotTable.Cellpadding = 1.5
            cTotTable.Border = iTextSharp.text.Rectangle.NO_BORDER
            ' Offset 5 leaves 5 points of space above the totals table.
            cTotTable.Offset = 5

            ' Column 0 holds side notes (the tax-free text and the general-conditions note).
            ' Column 1 is blank, column 2 holds the right-aligned labels and column 3 the amounts.
            tableWidths = {30, 15, 40, 15}
            cTotTable.Widths = tableWidths


            Dim jtCel1c1 As New iTextSharp.text.Phrase(" ", m_Css.tTenBold)
            Dim jCel1 As New iTextSharp.text.Cell(jtCel1c1)
            jCel1.Leading = 8
            jCel1.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
            jCel1.Border = iTextSharp.text.Cell.NO_BORDER

            ' jCel1 is one borderless blank cell, reused at every filler position in this table.
            cTotTable.AddCell(jCel1, New Point(0, 0))
            cTotTable.AddCell(jCel1, New Point(0, 1))

            Dim jCel2t1 As New iTextSharp.text.Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen)
            Dim jCel2 As New iTextSharp.text.Cell(jCel2t1)


            jCel2.Leading = 8
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.Border = iTextSharp.text.Cell.NO_BORDER
            jCel2.UseVariableBorders = True

            cTotTable.AddCell(jCel2, New Point(0, 2))


            ' Row 0 always shows the subtotal: the currency symbol, a space and orderTotalNet as
            ' formatted by returnToCurrencyDbl.
            Dim jCel2t2 As New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.orderTotalNet, 2), m_Css.tTen)
            jCel2 = New iTextSharp.text.Cell(jCel2t2)


            jCel2.Leading = 8
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.UseVariableBorders = True
            cTotTable.AddCell(jCel2, New Point(0, 3))


            ' lInt is the next free row of the totals table. Row 0 holds the subtotal, and each
            ' optional row below raises it by one.
            Dim lInt As Integer = 1

            'if we have an amount discount

            If m_myFactObject.order.amount_discount > 0 Then
                ' The amount discount row appears only when amount_discount is above zero, and its
                ' value is printed without a sign.
                cTotTable.AddCell(jCel1, New Point(1, 0))
                cTotTable.AddCell(jCel1, New Point(1, 1))


                jCel2t1 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t1)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(1, 2))


                jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.amount_discount, 2), m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.UseVariableBorders = True
                cTotTable.AddCell(jCel2, New Point(1, 3))
                lInt += 1
            End If

            'if we have a percent discount
            If m_myFactObject.order.percent_discount > 0 Then
                cTotTable.AddCell(jCel1, New Point(lInt, 0))
                cTotTable.AddCell(jCel1, New Point(lInt, 1))


                ' The percentage is converted with CDbl and concatenated, so it uses the current
                ' culture's decimal separator; 7.5 may print as "(7,5%)".
                jCel2t1 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & CDbl(m_myFactObject.order.percent_discount) & "%) ", m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t1)

                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt, 2))


                ' The value is OrderTotalNetWithDiscount minus orderTotalNet. When the discounted
                ' total is lower, the result is negative: 180 minus 200 gives -20.
                jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.OrderTotalNetWithDiscount - m_myFactObject.order.orderTotalNet, 2), m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)

                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.UseVariableBorders = True
                cTotTable.AddCell(jCel2, New Point(lInt, 3))
                lInt += 1
            End If

            ' A second subtotal showing OrderTotalNetWithDiscount follows only when at least one
            ' discount row was printed.
            If m_myFactObject.order.amount_discount > 0 OrElse m_myFactObject.order.percent_discount > 0 Then
                cTotTable.AddCell(jCel1, New Point(lInt, 0))
                cTotTable.AddCell(jCel1, New Point(lInt, 1))


                jCel2t1 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t1)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt, 2))


                jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.OrderTotalNetWithDiscount, 2), m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.UseVariableBorders = True
                cTotTable.AddCell(jCel2, New Point(lInt, 3))
                lInt += 1
            End If

            ' The tax-free text goes into column 0 of the tax row, not into a row of its own, and
            ' the tax row is printed either way.
            If m_myFactObject.order.taxFree Then
                jCel2t2 = New iTextSharp.text.Phrase(My.Settings.taxFreeText, m_Css.tSmall)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt, 0))
            End If

            cTotTable.AddCell(jCel1, New Point(lInt, 1))

            ' The tax label shows OrderAverageVat concatenated directly, and the amount cell
            ' beside it shows orderTotalVat.
            jCel2t2 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Tax>").ToUpper & " (" & m_myFactObject.order.OrderAverageVat & "%) ", m_Css.tTen)
            jCel2 = New iTextSharp.text.Cell(jCel2t2)

            jCel2.Leading = 8
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.Border = iTextSharp.text.Cell.NO_BORDER
            jCel2.UseVariableBorders = True

            cTotTable.AddCell(jCel2, New Point(lInt, 2))


            jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.orderTotalVat, 2), m_Css.tTen)
            jCel2 = New iTextSharp.text.Cell(jCel2t2)


            jCel2.Leading = 8
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.UseVariableBorders = True
            cTotTable.AddCell(jCel2, New Point(lInt, 3))
            ' From here lInt points to the row after the tax line.
            lInt += 1


            ' The prepaid amount appears as a row here only when the order is already paid. When
            ' it is not paid, a notice below the table asks for it instead, so exactly one of the
            ' two shows whenever prepaidAmount is above zero.
            If m_myFactObject.order.prepaidAmount > 0 AndAlso m_myFactObject.order.isPayed Then

                cTotTable.AddCell(jCel1, New Point(lInt, 0))
                cTotTable.AddCell(jCel1, New Point(lInt, 1))

                jCel2t2 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Prepaid amount>").ToUpper & " (" & m_myFactObject.order.prepaid_paymentType.Name & ")", m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)

                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt, 2))


                ' prepaidAmount is above zero here, so the minus sign is written as text between
                ' the symbol and the amount.
                jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " -" & returnToCurrencyDbl(m_myFactObject.order.prepaidAmount, 2), m_Css.tTen)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)

                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt, 3))
                lInt += 1

            End If

            ' Row lInt gets no cells and row lInt + 1 is a blank spacer, so the total sits at lInt
            ' + 2. With both discounts and no prepaid row, the subtotal is row 0, the discounts
            ' rows 1 and 2, the discounted subtotal row 3 and the tax row 4. lInt ends at 5, the
            ' spacer is row 6 and the total row 7.
            cTotTable.AddCell(jCel1, New Point(lInt + 1, 0))
            cTotTable.AddCell(jCel1, New Point(lInt + 1, 1))
            cTotTable.AddCell(jCel1, New Point(lInt + 1, 2))
            cTotTable.AddCell(jCel1, New Point(lInt + 1, 3))


            ' In duplex mode the total row also carries, in column 0, the note that the general
            ' conditions are printed on the back.
            If m_myFactObject.printDuplex Then
                'add general conditions mention
                jCel2t2 = New iTextSharp.text.Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall)
                jCel2 = New iTextSharp.text.Cell(jCel2t2)


                jCel2.Leading = 8
                jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                jCel2.Border = iTextSharp.text.Cell.NO_BORDER
                jCel2.UseVariableBorders = True

                cTotTable.AddCell(jCel2, New Point(lInt + 2, 0))

            End If


            cTotTable.AddCell(jCel1, New Point(lInt + 2, 1))


            'add total amount
            jCel2t2 = New iTextSharp.text.Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold)
            jCel2 = New iTextSharp.text.Cell(jCel2t2)


            ' Leading 12 suits the eleven-point bold font of the total row; the other rows use 8.
            jCel2.Leading = 12
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.Border = iTextSharp.text.Cell.NO_BORDER
            jCel2.UseVariableBorders = True

            cTotTable.AddCell(jCel2, New Point(lInt + 2, 2))


            jCel2t2 = New iTextSharp.text.Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.order.orderTotalAll, 2), m_Css.tElevenBold)
            jCel2 = New iTextSharp.text.Cell(jCel2t2)


            jCel2.Leading = 12
            ' The total amount gets a border width of 2. UseBorderPadding makes that width count
            ' when the contents are positioned, so the thick box does not overlap the text.
            jCel2.UseBorderPadding = True
            jCel2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_RIGHT
            jCel2.BorderWidth = 2
            jCel2.UseVariableBorders = True
            cTotTable.AddCell(jCel2, New Point(lInt + 2, 3))


            whichDoc.Add(cTotTable)

            whichDoc.Add(paraExtra)

            'if prepaid not paid, mention it
            If m_myFactObject.order.prepaidAmount > 0 AndAlso m_myFactObject.order.isPayed = False Then
                Dim paraLine1 As New iTextSharp.text.Paragraph
                paraLine1.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chunkE1 As New iTextSharp.text.Chunk(" ", m_Css.tSmall)
                paraLine1.Add(chunkE1)


                Dim paraLine15 As New iTextSharp.text.Paragraph
                paraLine15.Alignment = iTextSharp.text.Element.ALIGN_CENTER

                ' Here prepaidAmount is concatenated as it is, not passed through
                ' returnToCurrencyDbl like the amounts in the totals table.
                Dim chunk15 As New iTextSharp.text.Chunk(mMessages.translateEntry("<Please pay following amount in advance, in order to acknowledge your order>") & " : " & m_myFactObject.currency.symbol & " " & m_myFactObject.order.prepaidAmount, m_Css.tMediumBold)
                paraLine15.Add(chunk15)


                ' The notice sits centred between two separator lines.
                whichDoc.Add(lineBody)
                whichDoc.Add(paraLine15)
                whichDoc.Add(lineBody)
            End If

            'show remark

            If m_myFactObject.order.useRemark = True Then
                Dim paraLine2 As New iTextSharp.text.Paragraph
                paraLine2.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chunk2 As New iTextSharp.text.Chunk(" ", m_Css.tSmall)
                paraLine2.Add(chunk2)


                Dim paraLine3 As New iTextSharp.text.Paragraph
                paraLine3.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chunk3 As New iTextSharp.text.Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                paraLine3.Add(chunk3)

                Dim paraLine4 As New iTextSharp.text.Paragraph
                paraLine4.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                Dim chunk4 As New iTextSharp.text.Chunk(m_myFactObject.order.remark, m_Css.tMedium)
                paraLine4.Add(chunk4)

                ' The remark block is a separator, the bold translated label, the remark text and
                ' another separator.
                whichDoc.Add(lineBody)
                whichDoc.Add(paraLine3)
                whichDoc.Add(paraLine4)
                whichDoc.Add(lineBody)
            End If
            ' The free text from the settings is added after the optional blocks on every order.
            Dim para As New iTextSharp.text.Paragraph
            para.Alignment = iTextSharp.text.Element.ALIGN_CENTER
            Dim chunk5 As New iTextSharp.text.Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            para.Add(chunk5)

            whichDoc.Add(para)


            ' The signature block depends on order_use_signature. order_show_signaturetext adds,
            ' before the table, a spacer, a separator and the configured text.
            If My.Settings.order_use_signature = True Then

                If My.Settings.order_show_signaturetext = True Then
                    Dim paraLine5 As New Paragraph
                    paraLine5.Alignment = Element.ALIGN_CENTER

                    Dim chunk6 As New Chunk(My.Settings.order_signature_text, m_Css.tTenBold)
                    paraLine5.Add(chunk6)

                    whichDoc.Add(paraExtra)
                    whichDoc.Add(lineBody)
                    whichDoc.Add(paraLine5)
                End If

                ' The signature table has two columns, date on the left and signature on the
                ' right. Row 0 holds the labels and row 1 the space to write in.
                Dim tableSignature As New Table(2, 2)
                tableSignature.AutoFillEmptyCells = False
                tableSignature.Cellpadding() = 1.5
                ' Offset 20 leaves 20 points above the signature table.
                tableSignature.Offset() = 20
                tableSignature.BorderWidth() = 0.5

                'First row of the table
                Dim celSign1 As New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
                celSign1.Leading() = 8
                celSign1.VerticalAlignment = iTextSharp.text.Cell.ALIGN_TOP
                celSign1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                ' Each label has a line above it and none at its sides.
                celSign1.Border = iTextSharp.text.Rectangle.TOP_BORDER
                tableSignature.AddCell(celSign1, New Point(0, 0))

                celSign1 = New Cell(New Phrase(mMessages.translateEntry("<Signature>"), m_Css.tTenBold))
                celSign1.Leading() = 8
                celSign1.VerticalAlignment = iTextSharp.text.Cell.ALIGN_TOP
                celSign1.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                celSign1.Border = iTextSharp.text.Rectangle.TOP_BORDER
                tableSignature.AddCell(celSign1, New Point(0, 1))

                'second row of the table
                Dim celSign1_2 As New Cell(New Phrase(" . ", m_Css.tExtraBigWhite))
                ' The text is white, so it stays invisible. The large font and the leading of 15
                ' only give the row enough height to write a date and a signature in. The bottom
                ' border draws the line to sign on. The same cell object serves both columns.
                celSign1_2.Leading() = 15
                celSign1_2.VerticalAlignment = iTextSharp.text.Cell.ALIGN_MIDDLE
                celSign1_2.HorizontalAlignment = iTextSharp.text.Cell.ALIGN_LEFT
                celSign1_2.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
                tableSignature.AddCell(celSign1_2, New Point(1, 0))
                tableSignature.AddCell(celSign1_2, New Point(1, 1))

                whichDoc.Add(tableSignature)
            End If


        Catch dex As iTextSharp.text.DocumentException
            ' Each handler logs the error with a translated label and shows its message. Execution
            ' then continues after the Try, so the caller still gets a closed document holding
            ' whatever was added before the failure. Other exception types leave the method
            ' without reaching Close.
            Main.err.appendError(dex, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(dex.Message)
        Catch ioex As IOException
            Main.err.appendError(ioex, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioex.Message)
        Catch nuex As NullReferenceException
            Main.err.appendError(nuex, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nuex.Message)

        End Try
        ' In duplex mode NewPage is called before closing, whether or not the layout completed.
        If m_myFactObject.printDuplex Then
            whichDoc.NewPage()
        End If

        ' Close ends the document, so the object returned can no longer take content.
        whichDoc.Close()
        Return whichDoc

    End Function


End Class
