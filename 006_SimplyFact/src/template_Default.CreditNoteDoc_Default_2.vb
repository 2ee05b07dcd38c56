' Builds a complete credit note PDF with iTextSharp. It sets the margins, opens the caller's
' Document and adds, in order: a logo header, a sender and customer address block with bank
' details, a reference strip, a line-item table grouped by original invoice, a totals box, an
' optional remark and a free-text footer. It then closes the document. All content comes from the
' shared m_myFactObject, the m_Css font set, labels translated by mMessages and application
' settings. Every cell is placed at an explicit (row, column) point, so call order within a table
' does not fix the layout. The three caught exception kinds are logged and shown, and the document
' is still closed and returned.
Imports System.Reflection
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html


Partial Public Class template_Default

    ''' <summary>
    ''' Expects a Document that has not been opened yet, because margins are set and Open is called
    ''' further down. It writes all content and returns the same instance, already closed. No new
    ''' Document is created here, so the caller's PDF writer receives everything added below.
    ''' </summary>
    Private Function generateCreditNoteDoc_Default_2(ByVal whichDoc As Document) As Document
        Try
            ' The logo is looked up next to the executing assembly.
            Dim imagePath As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
            ' Splitting on both separator characters lets the path be rebuilt with backslashes
            ' whichever separator the location string used.
            Dim imagePathTemp() As String = imagePath.Split("\"c, "/"c)

            Dim exePath As String = ""
            ' With more than two parts, every part is joined back with a trailing backslash. For
            ' example, "C:\App\bin" splits into {"C:", "App", "bin"} and becomes "C:\App\bin\".
            If imagePathTemp.Length > 2 Then ' rebuild the path from its parts
                For k As Integer = 0 To imagePathTemp.GetUpperBound(0)
                    exePath &= imagePathTemp(k) + "\"
                Next
            Else  ' alternative path creation
                ' This branch handles two or fewer parts. For example, a root directory "C:\"
                ' splits into {"C:", ""} and only gets a single trailing backslash here, instead
                ' of the loop's "C:\\".
                exePath = imagePath.TrimEnd("\"c) & "\" ' images are in main folder not pdf folder
            End If

            ' The logo file name is fixed. Loading happens inside the Try, so a failure here skips
            ' all content and goes straight to the matching Catch, if any.
            Dim jpgImage_Logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(exePath & "logo.bmp")
            ' ScaleToFit keeps the image's aspect ratio while fitting it inside 400 by 75 points.
            jpgImage_Logo.ScaleToFit(400, 75)

            ' Wrapping the image in a Chunk lets it sit inside a table cell as text does. The
            ' offsets shift it 0 points horizontally and 20 points vertically relative to the text
            ' baseline.
            Dim ImageChunk As Chunk = New Chunk(jpgImage_Logo, 0, 20)
            ' A 5-point bold space. It becomes the only content of the spacer paragraph p2, which
            ' puts small vertical gaps between the tables.
            Dim Line_StayUnder As Chunk = New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))

            Dim invoiceSender_widths() As Single
            ' Relative widths: the logo takes 70 percent of the header table and the customer-code
            ' cell takes the remaining 30 percent.
            invoiceSender_widths = New Single() {70.0, 30.0}
            Dim tinvoiceSender As New Table(2, 1) '  Create a table with 2 columns 
            tinvoiceSender.AutoFillEmptyCells = False    '  With autofillemptycells false
            tinvoiceSender.Border = Rectangle.NO_BORDER    '  Without a border
            tinvoiceSender.Widths = invoiceSender_widths   '  With our width information
            tinvoiceSender.Alignment = Element.ALIGN_MIDDLE
            Dim cellImageLogo = New Cell(ImageChunk)
            cellImageLogo.Border = Rectangle.NO_BORDER
            cellImageLogo.HorizontalAlignment = Element.ALIGN_LEFT
            cellImageLogo.VerticalAlignment = Element.ALIGN_TOP
            cellImageLogo.Leading = 8
            ' The logo goes in the top-left cell, the only row of this 2-column header table.
            tinvoiceSender.AddCell(cellImageLogo, New System.Drawing.Point(0, 0))

            Dim infoCell As Cell
            ' If the customer has a code, a label and the code are shown on two lines. Otherwise a
            ' tiny "." fills the right cell instead of leaving it empty. A Nothing code would
            ' throw a NullReferenceException here, which the Catch below handles.
            If m_myFactObject.creditnote.completeCustomer.code.Length > 0 Then
                infoCell = New Cell(New Phrase(mMessages.translateEntry("<Customer code>") & ": " & vbCrLf & m_myFactObject.creditnote.completeCustomer.code, m_Css.tTen))
            Else
                infoCell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            infoCell.VerticalAlignment = Element.ALIGN_TOP
            infoCell.Leading = 8
            tinvoiceSender.AddCell(infoCell, New System.Drawing.Point(0, 1)) 'rowpos, colpos
            ' A negative offset shrinks the space left above this table, pulling the header closer
            ' to the top margin.
            tinvoiceSender.Offset = -30

            ' The same paragraph object is added several times below as a spacer, after the
            ' address block, the reference strip and the totals box.
            Dim p2 = New Paragraph 'Insert an empty paragraph.
            p2.Add(Line_StayUnder)

            ' Arguments are left, right, top and bottom margins. They are set before Open, so they
            ' already apply to the first page.
            whichDoc.SetMargins(0, 0, 40, 120)
            ' Open must come before the first Add, because iText refuses content for a document
            ' that is not open.
            whichDoc.Open()
            whichDoc.Add(tinvoiceSender)

            Dim topinfo_widths() As Single 'A float array with our widths
            ' Column 0 holds the sender details. Column 1 is a narrow gutter whose left border
            ' draws the frame's left edge. Columns 2 to 4 hold the customer's address inside the
            ' frame. The widths add up to 100.
            topinfo_widths = New Single() {42.0, 8.0, 15.0, 15.0, 20.0}
            ' Thirteen rows: a title, a frame top edge, eight address rows down to the frame's
            ' bottom edge at row 9, and three rows of bank details (10 to 12).
            Dim ttopinfo As New Table(5, 13)    '  Create a table with 5 columns 
            ttopinfo.AutoFillEmptyCells = False    '  With autofillemptycells false
            ttopinfo.Border = Rectangle.NO_BORDER   '  Without a border
            ttopinfo.Widths = topinfo_widths    '  With our width information 
            ttopinfo.Alignment = Element.ALIGN_MIDDLE
            ' Negative spacing pulls adjacent cells closer together, so the many short address
            ' lines sit tightly.
            ttopinfo.Cellspacing = -1.5

            ' The title spans all five columns of row 0, right aligned in upper case.
            infoCell = New Cell(New Phrase(mMessages.translateEntry("<Creditnote>").ToUpper, m_Css.tSixteenBold))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            infoCell.Colspan = 5
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(0, 0)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(" ", m_Css.tTiny))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(1, 0)) 'rowpos, colpos

            ' In row 1, this cell spans columns 1 to 4 and draws only a bottom border, which forms
            ' the top edge of the customer frame. A "." is used as text rather than leaving the
            ' cell empty.
            infoCell = New Cell(New Phrase(".", m_Css.tTen))
            infoCell.Border = Rectangle.BOTTOM_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.Colspan = 4
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(1, 1)) 'rowpos, colpos

            ' The sender's company name starts the left column at row 2. Each following sender
            ' detail goes one row lower in column 0.
            infoCell = New Cell(New Phrase(m_myFactObject.compName, m_Css.tThirteenBold))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(2, 0)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(" ", m_Css.tTen))
            infoCell.Border = Rectangle.LEFT_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_MIDDLE
            ' Spanning rows 2 to 8, this single cell draws the frame's left edge beside every
            ' customer address row.
            infoCell.Rowspan = 7
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(2, 1)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.adressStreet, m_Css.tTen))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(3, 0)) 'rowpos, colpos

            ' The customer name spans columns 2 to 4 and rows 2 to 3. Its right border is part of
            ' the frame's right edge.
            infoCell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tThirteenBold))
            infoCell.Border = Rectangle.RIGHT_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            infoCell.Colspan = 3
            infoCell.Rowspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(2, 2)) 'rowpos, colpos

            ' The sender's zip, city and upper-case country code are combined on one line, for
            ' example "1000 Brussels - BE".
            infoCell = New Cell(New Phrase(m_myFactObject.adressZip & " " & m_myFactObject.adressCity & " - " & m_myFactObject.adressCountry.code.ToUpper, m_Css.tTen))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(4, 0)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(5, 0)) 'rowpos, colpos

            ' The customer street occupies rows 4 to 5 and continues the frame's right edge.
            infoCell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressStreet, m_Css.tThirteenBold))
            infoCell.Border = Rectangle.RIGHT_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_MIDDLE
            infoCell.Colspan = 3
            infoCell.Rowspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(4, 2)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.webAdress, m_Css.tSmallGrey))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(6, 0)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(7, 0)) 'rowpos, colpos

            ' The customer zip and city occupy rows 6 to 7 and are top aligned, so they sit just
            ' under the street line.
            infoCell = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.adressZip & " " & m_myFactObject.creditnote.completeCustomer.adressCity, m_Css.tThirteenBold))
            infoCell.Border = Rectangle.RIGHT_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_TOP
            infoCell.Colspan = 3
            infoCell.Rowspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(6, 2)) 'rowpos, colpos

            ' The mobile number comes from application settings, not from m_myFactObject. When it
            ' is empty, a tiny "." is placed instead.
            If My.Settings.myMobile.Length > 0 Then
                infoCell = New Cell(New Phrase(mMessages.translateEntry("<Mobile>") & ": " & My.Settings.myMobile, m_Css.tSmallGrey))
            Else
                infoCell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(8, 0)) 'rowpos, colpos

            ' In row 8, this empty cell spanning columns 2 to 4 carries the frame's right edge
            ' down to the last row covered by the left-edge cell.
            infoCell = New Cell(New Phrase("", m_Css.tTen))
            infoCell.Border = Rectangle.RIGHT_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.Colspan = 3
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(8, 2)) 'rowpos, colpos

            ' The fax line follows the same rule as the mobile line: a labelled value when
            ' present, otherwise a tiny ".".
            If m_myFactObject.faxNr.Length > 0 Then
                infoCell = New Cell(New Phrase(mMessages.translateEntry("<Fax>") & ": " & m_myFactObject.faxNr, m_Css.tSmallGrey))
            Else
                infoCell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(9, 0)) 'rowpos, colpos

            ' In row 9, a top border across columns 1 to 4 draws the frame's bottom edge.
            infoCell = New Cell(New Phrase("", m_Css.tTen))
            infoCell.Border = Rectangle.TOP_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.Colspan = 4
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(9, 1)) 'rowpos, colpos

            ' Rows 10 to 12 form the bank area. Column 0 holds the VAT number, the RPR line and a
            ' placeholder. Columns 1 to 2 hold the bank name, column 3 the BIC and column 4 the
            ' IBAN, one bank per row.
            infoCell = New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr.ToUpper, m_Css.tMedium))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(10, 0)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.bankBank.name.ToUpper, m_Css.tMedium))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            infoCell.Colspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(10, 1)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.bankBank.bic.ToUpper, m_Css.tMedium))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_CENTER
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(10, 3)) 'rowpos, colpos

            infoCell = New Cell(New Phrase(m_myFactObject.bankIban.ToUpper, m_Css.tMedium))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(10, 4)) 'rowpos, colpos

            ' The RPR line is shown only when the setting flag is true. Otherwise a tiny "." takes
            ' its place.
            If My.Settings.myInvoiceMentionRpr Then
                infoCell = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & My.Settings.myRPR, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(".", m_Css.tTiny))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(11, 0)) 'rowpos, colpos

            ' The second bank's name, BIC and IBAN are each printed only when bankActive2 is true.
            ' When it is false, single-space cells fill the same three positions, so row 11 keeps
            ' its cells.
            If m_myFactObject.bankActive2 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankBankName2.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            infoCell.Colspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(11, 1)) 'rowpos, colpos

            If m_myFactObject.bankActive2 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankBankBic2.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_CENTER
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(11, 3)) 'rowpos, colpos

            If m_myFactObject.bankActive2 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankIban2.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(11, 4)) 'rowpos, colpos

            ' The tiny "." fills column 0 of row 12, which has no sender detail of its own.
            infoCell = New Cell(New Phrase(".", m_Css.tTiny))
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(12, 0)) 'rowpos, colpos

            ' The third bank follows the same pattern as the second, keyed on bankActive3 and
            ' written to row 12.
            If m_myFactObject.bankActive3 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankBankName3.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            infoCell.Colspan = 2
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(12, 1)) 'rowpos, colpos

            If m_myFactObject.bankActive3 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankBankBic3.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_CENTER
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(12, 3)) 'rowpos, colpos

            If m_myFactObject.bankActive3 Then
                infoCell = New Cell(New Phrase(m_myFactObject.bankIban3.ToUpper, m_Css.tMedium))
            Else
                infoCell = New Cell(New Phrase(" ", m_Css.tMedium))
            End If
            infoCell.Border = Rectangle.NO_BORDER
            infoCell.HorizontalAlignment = Element.ALIGN_LEFT
            infoCell.VerticalAlignment = Element.ALIGN_BOTTOM
            ttopinfo.AddCell(infoCell, New System.Drawing.Point(12, 4)) 'rowpos, colpos

            ' The address block is followed by two spacer paragraphs before the reference strip.
            whichDoc.Add(ttopinfo)
            whichDoc.Add(p2)
            whichDoc.Add(p2)

            Dim bodyinfo_widths() As Single 'A float array with our widths
            ' This 4-column reference strip holds the number, date, customer and VAT, with a 50
            ' percent column for the customer name.
            bodyinfo_widths = New Single() {16.0, 16.0, 50.0, 18.0}
            Dim tbodyinfo As New Table(4, 2)    '  Create a table with 4 columns 
            ' Unlike the other tables, this one fills any position left without a cell, so all 2
            ' by 4 slots always draw as bordered boxes.
            tbodyinfo.AutoFillEmptyCells = True    '  With autofillemptycells true
            tbodyinfo.BorderColor = iTextSharp.text.BaseColor.BLACK
            tbodyinfo.BorderWidth = 0.5
            tbodyinfo.Cellpadding = 1.5
            tbodyinfo.Spacing = 0
            tbodyinfo.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            tbodyinfo.Widths = bodyinfo_widths    '  With our width information

            Dim cell2 As Cell
            ' Row 0 holds grey labels and row 1 holds the matching values. The cells are added
            ' from column 3 down to column 0. Their positions, not the call order, put "Nr" first
            ' on the page.
            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(0, 3)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.vat, m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(1, 3)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(0, 2)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(m_myFactObject.creditnote.completeCustomer.name, m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(1, 2)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(0, 1)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(m_myFactObject.creditnote.creditnote_date, m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(1, 1)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Nr>"), m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(0, 0)) 'rowpos, colpos

            ' When fixed-length numbering is on, zeros are prepended until the number has exactly
            ' the configured length. For example, number 42 with a count of 5 becomes "00042". A
            ' number already as long or longer is left as is.
            Dim invoice_nr As String = m_myFactObject.creditnote.creditnote_nr.ToString
            If My.Settings.myNumUseFixCount Then
                If invoice_nr.Length < My.Settings.myNumFixCount Then
                    Do Until (invoice_nr.Length = My.Settings.myNumFixCount)
                        invoice_nr = "0" & invoice_nr
                    Loop
                End If
            Else
                'nothing
            End If
            cell2 = New Cell(New Phrase(invoice_nr, m_Css.tTenBold))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_CENTER
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            tbodyinfo.AddCell(cell2, New System.Drawing.Point(1, 0)) 'rowpos, colpos

            whichDoc.Add(tbodyinfo)
            whichDoc.Add(p2)

            Dim Line_PrintNr As Paragraph = New Paragraph
            ' A centred underscore line, used only to frame the remark block above and below.
            Dim chunkLine_PrintNr As Chunk = New Chunk("_____________________________________", m_Css.tLineFix)
            Line_PrintNr.Add(chunkLine_PrintNr)
            Line_PrintNr.Alignment = Element.ALIGN_CENTER

            Dim orderinfo_widths() As Single 'A float array with our widths
            orderinfo_widths = New Single() {5.0, 55.0, 10.0, 20.0, 10.0}

            Dim orderSell_widths() As Single 'A float array with our widths
            ' Six columns: 0 and 1 together form the description (5 plus 55), then quantity,
            ' price, VAT and amount.
            orderSell_widths = New Single() {5.0, 55.0, 10.0, 10.0, 8.0, 12.0}
            Dim cellso As Cell

            'To count products
            Dim countProducts As Integer = 0

            countProducts = m_myFactObject.creditnote.listOfCreditNotesProducts.Count

            ' The row count is sized from the number of credit note lines, plus 3.
            Dim torder_sell As New Table(6, countProducts + 3)    '  Create a table with 6 columns 
            torder_sell.AutoFillEmptyCells = False    '  With autofillemptycells false
            torder_sell.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            torder_sell.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            torder_sell.Cellpadding = 1.5

            torder_sell.Widths = orderSell_widths    '  With our width information

            'First entries
            cellso = New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            cellso.Colspan = 2 '2 coll
            cellso.Leading = 8
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            torder_sell.AddCell(cellso, New System.Drawing.Point(0, 0)) 'rowpos, colpos

            cellso = New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            cellso.Leading = 8
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            torder_sell.AddCell(cellso, New System.Drawing.Point(0, 2)) 'rowpos, colpos

            cellso = New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            cellso.Leading = 8
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            torder_sell.AddCell(cellso, New System.Drawing.Point(0, 3)) 'rowpos, colpos

            cellso = New Cell(New Phrase(mMessages.translateEntry("<VAT>").ToUpper, m_Css.tTenBold))
            cellso.Leading = 8
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            torder_sell.AddCell(cellso, New System.Drawing.Point(0, 4)) 'rowpos, colpos

            cellso = New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            cellso.Leading = 8
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.BackgroundColor = iTextSharp.text.BaseColor.LightGray
            torder_sell.AddCell(cellso, New System.Drawing.Point(0, 5)) 'rowpos, colpos

            'Loop through products
            Dim i As Integer = 1
            ' Product ids already given a name row for the current original invoice. The list is
            ' replaced with a fresh one each time a new invoice group starts, so the same product
            ' can appear again under another invoice.
            Dim countProd As New List(Of Long)

            ' Invoice ids that already have a group header, so each original invoice gets exactly
            ' one header however many lines refer to it.
            Dim processedDocs As New List(Of Long)

            ' Lines are grouped in three nested passes over the same list. The first pass finds
            ' each distinct invoice. The second pass finds each distinct product within that
            ' invoice. The third pass emits every line matching both. Groups appear in the order
            ' of their first occurrence in the list.
            For Each p As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                If Not processedDocs.Contains(p.prodOutDetails.invId) Then
                    countProd = New List(Of Long)
                    processedDocs.Add(p.prodOutDetails.invId)
                    ' The original invoice is loaded by id only to show its number. This happens
                    ' once per distinct invoice, not once per line.
                    Dim locInvoice As cOut_Invoice = New cOut_Invoice(p.prodOutDetails.invId)
                    locInvoice.loadPropertiesById()

                    'Add real invoice nr
                    Dim PCellRef1 As Phrase
                    PCellRef1 = New Phrase(mMessages.translateEntry("<Original invoice>") & ": " & locInvoice.invoice_nr.ToString, m_Css.tTenBold)

                    cellso = New Cell(PCellRef1)
                    cellso.Colspan = 2 '2 coll
                    cellso.HorizontalAlignment = Element.ALIGN_LEFT
                    cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    ' The group header spans columns 0 to 1. The four single-space cells after it
                    ' carry left and right borders, so the vertical column lines stay unbroken
                    ' through header rows.
                    torder_sell.AddCell(cellso, New System.Drawing.Point(i, 0)) 'rowpos, colpos

                    cellso = New Cell(New Phrase(" ", m_Css.tTen))
                    cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    torder_sell.AddCell(cellso, New System.Drawing.Point(i, 2)) 'rowpos, colpos

                    cellso = New Cell(New Phrase(" ", m_Css.tTen))
                    cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    torder_sell.AddCell(cellso, New System.Drawing.Point(i, 3)) 'rowpos, colpos

                    cellso = New Cell(New Phrase(" ", m_Css.tTen))
                    cellso.HorizontalAlignment = Element.ALIGN_RIGHT
                    cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    torder_sell.AddCell(cellso, New System.Drawing.Point(i, 4)) 'rowpos, colpos

                    cellso = New Cell(New Phrase(" ", m_Css.tTen))
                    cellso.HorizontalAlignment = Element.ALIGN_RIGHT
                    cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    torder_sell.AddCell(cellso, New System.Drawing.Point(i, 5)) 'rowpos, colpos

                    i = i + 1

                    ' This pass rescans the whole list, keeping only lines of the current invoice
                    ' whose product has not been named yet within this group.
                    For Each pp As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                        If Not countProd.Contains(pp.prodOutDetails.prodDetails.id) AndAlso pp.prodOutDetails.invId = p.prodOutDetails.invId Then

                            Dim d As Double = pp.quantity * pp.netprice
                            Dim amount As String = returnToCurrencyDbl(d, 2)
                            ' Recording the product id here stops later lines of the same product
                            ' and invoice from producing a second name row. Those lines are
                            ' instead listed by the inner pass below.
                            countProd.Add(pp.prodOutDetails.prodDetails.id)

                            Dim PCellRef As Phrase
                            ' The product name row starts with a leading space and uses the same
                            ' blank bordered cells as the group header.
                            PCellRef = New Phrase(" " & pp.prodOutDetails.prodDetails.name, m_Css.tTen)

                            cellso = New Cell(PCellRef)
                            cellso.Colspan = 2 '2 coll
                            cellso.HorizontalAlignment = Element.ALIGN_LEFT
                            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            torder_sell.AddCell(cellso, New System.Drawing.Point(i, 0)) 'rowpos, colpos

                            cellso = New Cell(New Phrase(" ", m_Css.tTen))
                            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            torder_sell.AddCell(cellso, New System.Drawing.Point(i, 2)) 'rowpos, colpos

                            cellso = New Cell(New Phrase(" ", m_Css.tTen))
                            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            torder_sell.AddCell(cellso, New System.Drawing.Point(i, 3)) 'rowpos, colpos

                            cellso = New Cell(New Phrase(" ", m_Css.tTen))
                            cellso.HorizontalAlignment = Element.ALIGN_RIGHT
                            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            torder_sell.AddCell(cellso, New System.Drawing.Point(i, 4)) 'rowpos, colpos

                            cellso = New Cell(New Phrase(" ", m_Css.tTen))
                            cellso.HorizontalAlignment = Element.ALIGN_RIGHT
                            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            torder_sell.AddCell(cellso, New System.Drawing.Point(i, 5)) 'rowpos, colpos

                            i = i + 1

                            ' Every line with the same product id and invoice id gets one detail
                            ' row. Example: lines A (invoice 10, product 1), B (10, 2), C (10, 1)
                            ' and D (11, 1) fill rows 1 header 10, 2 name 1, 3 A, 4 C, 5 name 2, 6
                            ' B, 7 header 11, 8 name 1, 9 D, leaving i at 10.
                            For Each middle As cProduct_Creditnote In m_myFactObject.creditnote.listOfCreditNotesProducts
                                If middle.prodOutDetails.prodDetails.id = pp.prodOutDetails.prodDetails.id AndAlso middle.prodOutDetails.invId = pp.prodOutDetails.invId Then
                                    ' The line amount is quantity times net price. For example, 3
                                    ' times 12.50 gives 37.50, formatted with the 2 passed as the
                                    ' second argument.
                                    Dim dTable As Double = middle.quantity * middle.netprice
                                    Dim amountTable As String = returnToCurrencyDbl(dTable, 2)

                                    Dim PCell As Phrase
                                    ' When the incoming stock detail has a serial number, it is
                                    ' appended on an indented second line after "S/N =". Otherwise
                                    ' only the description is shown.
                                    If middle.prodOutDetails.prodInDetails.serial.Length > 0 Then
                                        PCell = New Phrase(middle.prodOutDetails.prodDetails.description & vbCrLf & "     S/N = " & middle.prodOutDetails.prodInDetails.serial, m_Css.tSmall)
                                    Else
                                        PCell = New Phrase(middle.prodOutDetails.prodDetails.description, m_Css.tSmall)
                                    End If

                                    Dim PCell2 As Phrase
                                    PCell2 = New Phrase(PCell)
                                    PCell2.Leading = 8
                                    ' The description row splits over two cells: a blank column 0
                                    ' with only a left border and the text in column 1 with only a
                                    ' right border. Together they read as one framed, indented
                                    ' description column.
                                    cell2 = New Cell(New Phrase(" ", m_Css.tTen))
                                    cell2.Leading = 8
                                    cell2.HorizontalAlignment = Element.ALIGN_LEFT
                                    cell2.Border = Rectangle.LEFT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 0)) 'rowpos, colpos

                                    cell2 = New Cell(PCell2)
                                    cell2.Leading = 8
                                    cell2.HorizontalAlignment = Element.ALIGN_LEFT
                                    cell2.Border = Rectangle.RIGHT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 1)) 'rowpos, colpos

                                    cell2 = New Cell(New Phrase(middle.quantity, m_Css.tTen))
                                    cell2.Leading = 8
                                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 2)) 'rowpos, colpos

                                    cell2 = New Cell(New Phrase(returnToCurrencyDbl(middle.netprice, 2), m_Css.tTen))
                                    cell2.Leading = 8
                                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 3)) 'rowpos, colpos

                                    ' The tax rate is formatted with 0 as the second argument,
                                    ' where prices use 2, and a percent sign is appended.
                                    cell2 = New Cell(New Phrase(returnToCurrencyDbl(middle.tax, 0) & " % ", m_Css.tTen))
                                    cell2.Leading = 8
                                    cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 4)) 'rowpos, colpos

                                    ' A trailing space keeps the right-aligned amount off the cell
                                    ' border, as on the VAT column.
                                    cell2 = New Cell(New Phrase(amountTable & " ", m_Css.tTen))
                                    cell2.Leading = 8
                                    cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                                    cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                                    torder_sell.AddCell(cell2, New System.Drawing.Point(i, 5)) 'rowpos, colpos

                                    i = i + 1
                                End If
                            Next
                        End If
                    Next
                End If
            Next

            ' Two blank closing rows are added at i + 1 and i + 3. The same two cell objects are
            ' placed at every position in both rows. Rows i and i + 2 receive no cells in this
            ' code.
            cellso = New Cell(New Phrase("  ", m_Css.tTen))
            cellso.Colspan = 2
            cellso.VerticalAlignment = Element.ALIGN_MIDDLE
            cellso.HorizontalAlignment = Element.ALIGN_LEFT
            cellso.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

            cell2 = New Cell(New Phrase("  ", m_Css.tTen))
            cell2.VerticalAlignment = Element.ALIGN_MIDDLE
            cell2.HorizontalAlignment = Element.ALIGN_LEFT
            cell2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER

            torder_sell.AddCell(cellso, New System.Drawing.Point(i + 1, 0)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 1, 2)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 1, 3)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 1, 4)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 1, 5)) 'rowpos, colpos

            torder_sell.AddCell(cellso, New System.Drawing.Point(i + 3, 0)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 3, 2)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 3, 3)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 3, 4)) 'rowpos, colpos
            torder_sell.AddCell(cell2, New System.Drawing.Point(i + 3, 5)) 'rowpos, colpos

            whichDoc.Add(torder_sell)

            'InfoBox
            Dim order_tBill_widths() As Single 'A float array with our widths
            ' The totals box uses columns 0 to 1 for fillers or notes, column 2 for right-aligned
            ' labels and column 3 for amounts. Rows are assigned dynamically through countCol.
            Dim order_tBill As New Table(4, 7)    '  Create a table with 4 columns 
            order_tBill.AutoFillEmptyCells = False    '  With autofillemptycells false
            order_tBill.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            order_tBill.DefaultHorizontalAlignment = Element.ALIGN_CENTER

            order_tBill.Cellpadding = 1.5


            order_tBill.Border = Rectangle.NO_BORDER   '  Without a border

            ' A small positive offset leaves space between the line-item table and the totals box.
            order_tBill.Offset = 5

            order_tBill_widths = New Single() {50.0, 15.0, 20.0, 15.0}
            order_tBill.Widths = order_tBill_widths    '  With our width information

            Dim taamount As Cell
            ' One borderless blank cell is reused as filler wherever a position needs no content.
            taamount = New Cell(New Phrase(" ", m_Css.tTenBold))
            taamount.Leading = 8
            taamount.VerticalAlignment = Element.ALIGN_MIDDLE
            taamount.Border = Rectangle.NO_BORDER
            order_tBill.AddCell(taamount, New System.Drawing.Point(0, 0)) 'rowpos, colpos

            order_tBill.AddCell(taamount, New System.Drawing.Point(0, 1)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(0, 2)) 'rowpos, colpos

            ' Amounts are shown as the currency symbol, a space and the value formatted with 2,
            ' taking the subtotal from TotalNet.
            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalNet, 2), m_Css.tTen))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(0, 3)) 'rowpos, colpos

            ' Despite its name, countCol holds the next row index of the totals box. Row 0 is
            ' taken by the subtotal, so it starts at 1 and each optional row added increments it.
            Dim countCol As Integer = 1
            ' A fixed discount row appears only for a positive amount, using the next row.
            If m_myFactObject.creditnote.amount_discount > 0 Then
                order_tBill.AddCell(taamount, New System.Drawing.Point(1, 0)) 'rowpos, colpos
                order_tBill.AddCell(taamount, New System.Drawing.Point(1, 1)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " ", m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(1, 2)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.amount_discount, 2), m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(1, 3)) 'rowpos, colpos
                countCol = countCol + 1
            End If
            ' A percentage discount row appears only for a positive percentage. The label shows
            ' the rate, for example "DISCOUNT (10%)", and the value shown is DiscountAmount rather
            ' than the rate.
            If m_myFactObject.creditnote.percent_discount > 0 Then
                order_tBill.AddCell(taamount, New System.Drawing.Point(countCol, 0)) 'rowpos, colpos
                order_tBill.AddCell(taamount, New System.Drawing.Point(countCol, 1)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper & " (" & System.Convert.ToDouble(m_myFactObject.creditnote.percent_discount) & "%) ", m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 2)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.DiscountAmount, 2), m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 3)) 'rowpos, colpos
                countCol = countCol + 1
            End If

            ' The discounted total row appears only when at least one discount row was shown. It
            ' uses TotalNetWithDiscount.
            If m_myFactObject.creditnote.amount_discount > 0 OrElse m_myFactObject.creditnote.percent_discount > 0 Then
                order_tBill.AddCell(taamount, New System.Drawing.Point(countCol, 0)) 'rowpos, colpos
                order_tBill.AddCell(taamount, New System.Drawing.Point(countCol, 1)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 2)) 'rowpos, colpos

                cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalNetWithDiscount, 2), m_Css.tTen))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_RIGHT
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 3)) 'rowpos, colpos
                countCol = countCol + 1
            End If

            'Tax
            If m_myFactObject.creditnote.taxFree Then
                cell2 = New Cell(New Phrase(My.Settings.taxFreeText, m_Css.tSmall))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_LEFT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 0)) 'rowpos, colpos
            End If
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol, 1)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper & " ", m_Css.tTen))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 2)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalVat, 2), m_Css.tTen))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(countCol, 3)) 'rowpos, colpos

            ' Row countCol + 1 is entirely blank, separating the tax line from the grand total.
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 1, 0)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 1, 1)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 1, 2)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 1, 3)) 'rowpos, colpos

            ' For duplex printing, a note about general conditions is put in column 0 of the grand
            ' total row.
            If m_myFactObject.printDuplex Then
                cell2 = New Cell(New Phrase(mMessages.translateEntry("<General conditions printed on backside>"), m_Css.tSmall))
                cell2.Leading = 8
                cell2.HorizontalAlignment = Element.ALIGN_LEFT
                cell2.Border = Rectangle.NO_BORDER
                cell2.UseVariableBorders = True
                order_tBill.AddCell(cell2, New System.Drawing.Point(countCol + 2, 0)) 'rowpos, colpos
            End If

            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 2, 1)) 'rowpos, colpos

            cell2 = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            cell2.Leading = 12
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(countCol + 2, 2)) 'rowpos, colpos

            ' The grand total uses TotalAll in a larger bold font with a 2-point border, so it
            ' stands out from the other amounts.
            cell2 = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.creditnote.TotalAll, 2), m_Css.tElevenBold))
            cell2.Leading = 12
            cell2.UseBorderPadding = True
            cell2.HorizontalAlignment = Element.ALIGN_RIGHT
            cell2.BorderWidth = 2
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(countCol + 2, 3)) 'rowpos, colpos

            ' Row countCol + 3 is blank, followed by the legal notice at countCol + 4. Example:
            ' with only a fixed discount, the rows are subtotal 0, discount 1, total 2, tax 3,
            ' blank 4, grand total 5, blank 6, notice 7.
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 3, 0)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 3, 1)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 3, 2)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 3, 3)) 'rowpos, colpos

            'Printing condition
            cell2 = New Cell(New Phrase(My.Settings.myCreditnote_Legalnotice, m_Css.tSmall))
            cell2.Leading = 8
            cell2.HorizontalAlignment = Element.ALIGN_LEFT
            cell2.Border = Rectangle.NO_BORDER
            cell2.UseVariableBorders = True
            order_tBill.AddCell(cell2, New System.Drawing.Point(countCol + 4, 0)) 'rowpos, colpos

            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 4, 1)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 4, 2)) 'rowpos, colpos
            order_tBill.AddCell(taamount, New System.Drawing.Point(countCol + 4, 3)) 'rowpos, colpos


            whichDoc.Add(order_tBill)
            whichDoc.Add(p2)

            ' The remark block is added only when useRemark is set. It is a centred title and the
            ' remark text, each in its own paragraph.
            If m_myFactObject.creditnote.useRemark Then
                Dim chunkRemarkTitle As Chunk
                Dim chunkRemark As Chunk

                'Empty line
                Dim chunkp6 As Paragraph = New Paragraph
                chunkp6.Alignment = Element.ALIGN_CENTER
                Dim chunkLine_empty As Chunk
                chunkLine_empty = New Chunk(" ", m_Css.tSmall)
                chunkp6.Add(chunkLine_empty)

                'Title of remark
                Dim chunkp5 As Paragraph = New Paragraph
                chunkp5.Alignment = Element.ALIGN_CENTER
                chunkRemarkTitle = New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                chunkp5.Add(chunkRemarkTitle)

                'Content of remark
                Dim chunkp4 As Paragraph = New Paragraph
                chunkp4.Alignment = Element.ALIGN_CENTER
                chunkRemark = New Chunk(m_myFactObject.creditnote.remark, m_Css.tMedium)
                chunkp4.Add(chunkRemark)

                ' The same underscore-line paragraph is added before the title and after the text,
                ' framing the remark.
                whichDoc.Add(Line_PrintNr)
                whichDoc.Add(chunkp5)
                whichDoc.Add(chunkp4)
                whichDoc.Add(Line_PrintNr)

            End If

            ' The configured free text is always the last content added, whether or not a remark
            ' was shown.
            Dim chunkp3 As Paragraph = New Paragraph
            chunkp3.Alignment = Element.ALIGN_CENTER
            Dim chunkLineFreeText As Chunk
            chunkLineFreeText = New Chunk(My.Settings.myFreeText, m_Css.tTenBold)
            chunkp3.Add(chunkLineFreeText)
            whichDoc.Add(chunkp3)

        Catch de As DocumentException
            ' Each caught exception is logged with a translated context label and shown in a
            ' message box. Execution then falls through to close the document, so the caller gets
            ' a document holding whatever was added before the failure.
            Main.err.appendError(de, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(de.Message)
        Catch ioe As IOException
            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)
        Catch nre As NullReferenceException
            Main.err.appendError(nre, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nre.Message)
        End Try
        ' When duplex printing is set, a page break is requested before closing.
        If m_myFactObject.printDuplex Then whichDoc.NewPage() 'if double side to print
        ' Closing finishes the document. Any further Add on the returned instance is refused by
        ' iText.
        whichDoc.Close()
        ' The returned object is the one passed in, not a copy.
        Return whichDoc
    End Function
End Class
