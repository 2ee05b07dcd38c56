' Builds a payment document with iTextSharp on the Document the caller supplies. It adds a logo, a
' header grid with the company's details and a framed customer address, and a box of invoice
' facts. Below that come a product table grouped by product id, a totals block whose rows shift
' with the discounts present, a thank-you line and an optional remark. All data comes from
' m_myFactObject, labels come from mMessages.translateEntry and fonts from m_Css, all of it state
' shared with the rest of template_Default. Margins are set before Open, every Add runs while the
' document is open, and the method itself closes whichDoc and hands the same object back.
Imports Microsoft.Office
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports CarlosAg.ExcelXmlWriter


Partial Public Class template_Default

    ''' <summary>
    ''' useEuroForm picks a 240-point bottom margin; otherwise printDuplex picks 40 and simplex
    ''' printing 120. The returned object is whichDoc itself, already closed, both when the layout
    ''' completes and when one of the caught exceptions cut it short.
    ''' </summary>
    Private Function generateOutReminderDoc_Custom_1(ByVal whichDoc As iTextSharp.text.Document, ByVal useEuroForm As Boolean) As iTextSharp.text.Document

        ' Only DocumentException, IOException and NullReferenceException are caught below. Any
        ' other exception leaves the method before the page break and Close at the end, and
        ' reaches the caller.
        Try


            ' The logo is read from the program's folder, whatever the current directory. Any
            ' exception here is raised before the document is opened.
            Dim logoImage As Image = Image.GetInstance(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "logo.bmp"))
            ' scaleToFit keeps the bitmap's aspect ratio while fitting it inside 400 by 75 points.
            ' A wide logo is therefore limited by its width and a tall one by its height.
            logoImage.scaleToFit(400, 75)
            ' The chunk offsets move the image 60 points right and 40 points down from its place
            ' on the text line. With the left margin set to 0 below, the 60-point shift is what
            ' keeps the logo away from the page edge.
            Dim CompanyLogo As New Chunk(logoImage, 60, -40)
            ' A single 5-point space. The logoBloc2 paragraph holding it is added several times
            ' further on as a small vertical gap between blocks.
            Dim EmptyChunk As New Chunk(" ", FontFactory.GetFont("Helvetica-Bold", 5))
            Dim logoBloc As New Paragraph
            Dim logoBloc2 As New Paragraph


            logoBloc.Add(CompanyLogo)
            logoBloc2.Add(EmptyChunk)

            ' SetMargins takes left, right, top and bottom, and only the bottom one varies. It
            ' leaves 240 points free at the foot of the page for the euro form, 40 for duplex and
            ' 120 otherwise. It is called before Open so that the first page already uses these
            ' margins.
            If (useEuroForm) Then
                whichDoc.SetMargins(0, 0, 40, 240)
            ElseIf (m_myFactObject.printDuplex) Then
                whichDoc.SetMargins(0, 0, 40, 40)
            Else
                whichDoc.SetMargins(0, 0, 40, 120)
            End If

            ' Every Add below depends on the document being open, so Open must come after the
            ' margin choice and before any content.
            whichDoc.Open()

            ' Logo first, then one spacer paragraph, before the header grid.
            whichDoc.Add(logoBloc)
            whichDoc.Add(logoBloc2)


            Dim dataTable_Default_Top As iTextSharp.text.Table
            ' Relative widths that sum to 100: company column 42, narrow spacer column 8, customer
            ' column 50.
            Dim widthTbHD As Single() = {42, 8, 50}
            ' Header grid of 3 columns by 9 rows. AddCell's Point is (row, column), so Point(3, 0)
            ' is row 3 of the left column. Column 0 holds the company details, column 1 is a
            ' spacer, and column 2 carries the title and the customer address.
            dataTable_Default_Top = New iTextSharp.text.Table(3, 9)
            ' With auto-fill off, positions that never get a cell stay empty. Examples are row 0
            ' of column 1 and row 5 of column 0.
            dataTable_Default_Top.AutoFillEmptyCells = False
            dataTable_Default_Top.Border = Rectangle.NO_BORDER
            dataTable_Default_Top.Widths = widthTbHD
            dataTable_Default_Top.Alignment = Element.ALIGN_MIDDLE

            Dim topCell_Default_Top As Cell

            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.compName, m_Css.tElevenBold))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_BOTTOM
            ' Because every cell is placed at an explicit Point, the order of the AddCell calls
            ' doesn't matter. That is why the grid can be filled column by column rather than row
            ' by row.
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(0, 0))


            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTiny))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(1, 0))


            ' Row 2 joins the company's street, zip and city as "street - zip city" on one line.
            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.adressStreet & " - " & m_myFactObject.adressZip & " " & m_myFactObject.adressCity, m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(2, 0))


            ' Rows 3 and 4 hold the phone and e-mail in grey. Row 5 of this column is never
            ' filled, so the bank line, the VAT number and the <RPR> line sit in rows 6 to 8 after
            ' one blank row.
            topCell_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Tel>") & ": " & m_myFactObject.telNr, m_Css.tSmallGrey))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(3, 0))


            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.emailAdress, m_Css.tSmallGrey))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_TOP
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(4, 0))

            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.bankBank.name & " " & m_myFactObject.bankAccount, m_Css.tMedium))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_BOTTOM
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(6, 0))

            topCell_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<VAT>") & ": " & m_myFactObject.VatNr, m_Css.tMedium))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(7, 0))

            ' The <RPR> label is followed by the company's adressCity, the same value already
            ' printed in row 2.
            topCell_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<RPR>") & ": " & m_myFactObject.adressCity, m_Css.tMedium))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(8, 0))


            '###################################
            '###################################
            '###################################


            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTiny))
            ' Columns 1 and 2 of rows 1 to 8 together draw a frame. The bottom borders in row 1
            ' form its top edge, the left borders of column 1 in rows 2 to 7 its left edge, the
            ' right borders of column 2 in rows 2 to 7 its right edge, and the top borders in row
            ' 8 its bottom edge.
            topCell_Default_Top.Border = Rectangle.BOTTOM_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(1, 1))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(2, 1))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(3, 1))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(4, 1))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(5, 1))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(6, 1))

            topCell_Default_Top = New Cell(New Phrase("", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.LEFT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(7, 1))

            topCell_Default_Top = New Cell(New Phrase("", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.TOP_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(8, 1))

            ' Row 0 of the right column holds the upper-cased <Invoice> entry, right-aligned above
            ' the frame.
            topCell_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Invoice>").ToUpper, m_Css.tSixteenBold))
            topCell_Default_Top.Border = Rectangle.NO_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_RIGHT

            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(0, 2))


            ' A tiny dash with a bottom border. Together with the cell at (1, 1), it draws the
            ' frame's top edge over the customer column.
            topCell_Default_Top = New Cell(New Phrase("-", m_Css.tTiny))
            topCell_Default_Top.Border = Rectangle.BOTTOM_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_RIGHT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(1, 2))

            topCell_Default_Top = New Cell(New Phrase(" ", m_Css.tTiny))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(2, 2))

            ' Customer name, street and zip-city fill rows 3, 4 and 6 inside the frame. Rows 2, 5
            ' and 7 carry no text but still get right borders, so the frame's right edge runs
            ' unbroken.
            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTwelve))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(3, 2))

            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressStreet, m_Css.tTwelve))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            topCell_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(4, 2))

            topCell_Default_Top = New Cell(New Phrase("", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(5, 2))

            topCell_Default_Top = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.adressZip & " " & m_myFactObject.out_Invoice.completeCustomer.adressCity, m_Css.tTwelve))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(6, 2))

            topCell_Default_Top = New Cell(New Phrase("", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.RIGHT_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(7, 2))

            topCell_Default_Top = New Cell(New Phrase("", m_Css.tTen))
            topCell_Default_Top.Border = Rectangle.TOP_BORDER
            topCell_Default_Top.HorizontalAlignment = Element.ALIGN_LEFT
            dataTable_Default_Top.AddCell(topCell_Default_Top, New System.Drawing.Point(8, 2))

            ' The header grid is followed by two spacer paragraphs before the box of invoice
            ' facts.
            whichDoc.Add(dataTable_Default_Top)
            whichDoc.Add(logoBloc2)
            whichDoc.Add(logoBloc2)
            '------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------
            'SECOND TABLE
            '=================================================================================================================================================================================================
            '=================================================================================================================================================================================================
            '=================================================================================================================================================================================================

            Dim dataTable_FactBody As iTextSharp.text.Table
            ' Five relative widths, but only column 0 (labels) and column 1 (values) receive
            ' cells, at rows 0 to 4.
            Dim width As Single() = {25, 21, 15, 18, 21}
            dataTable_FactBody = New iTextSharp.text.Table(5, 2)
            ' Auto-fill is on here, unlike the header grid. Any position in columns 2 to 4 that
            ' gets no cell is filled with an empty one.
            dataTable_FactBody.AutoFillEmptyCells = True
            dataTable_FactBody.BorderColor = BaseColor.BLACK
            dataTable_FactBody.BorderWidth = 0.5
            dataTable_FactBody.Cellpadding = 1.5

            dataTable_FactBody.Spacing = 0
            dataTable_FactBody.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.Widths = width

            '-------------------------
            '-------------------------
            Dim cellBody_Default_Top As Cell

            ' Each label cell in column 0 has a light grey background, and its value in column 1
            ' has none. Leading 8 sets the line spacing in every cell of this box.
            cellBody_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Expiration date>"), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBody_Default_Top.BackgroundColor = BaseColor.LightGray
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(0, 0))

            ' CStr converts with the current culture's rules, so the printed date format follows
            ' the machine's regional settings. The same applies to invoice_date in row 3.
            cellBody_Default_Top = New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.exp_date), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(1, 0))


            cellBody_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Vat>"), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBody_Default_Top.BackgroundColor = BaseColor.LightGray
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(0, 1))

            ' Row 1 shows the customer's VAT number; the company's own VAT number appears in the
            ' header grid.
            cellBody_Default_Top = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.vat, m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(1, 1))

            cellBody_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Customer>"), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBody_Default_Top.BackgroundColor = BaseColor.LightGray
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(0, 2))

            cellBody_Default_Top = New Cell(New Phrase(m_myFactObject.out_Invoice.completeCustomer.name, m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(1, 2))

            cellBody_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Date>"), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBody_Default_Top.BackgroundColor = BaseColor.LightGray
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(0, 3))

            cellBody_Default_Top = New Cell(New Phrase(CStr(m_myFactObject.out_Invoice.invoice_date), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(1, 3))

            ' The label in row 4 goes with the padded invoice number text built just below.
            cellBody_Default_Top = New Cell(New Phrase(mMessages.translateEntry("<Invoice nr>"), m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            cellBody_Default_Top.BackgroundColor = BaseColor.LightGray
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(0, 4))


            ' The invoice number is taken as a Long and turned into plain digits before any
            ' padding.
            Dim Icount_temp As Long = m_myFactObject.out_Invoice.invoice_nr
            Dim invoice_nr_Text As String = Icount_temp.ToString

            ' With myNumUseFixCount on, zeros are prefixed one at a time until the text is exactly
            ' myNumFixCount long; 42 with a count of 6 becomes 000042. A number already at or
            ' beyond that length, such as 1234567 with 6, is left as it is, because the length
            ' test skips the loop. When the loop does run, it starts shorter than the target and
            ' grows by one character per pass, so it stops exactly at the target length.
            If (My.Settings.myNumUseFixCount = True) Then
                If (invoice_nr_Text.Length < My.Settings.myNumFixCount) Then
                    Do
                        invoice_nr_Text = "0" & invoice_nr_Text
                    Loop Until invoice_nr_Text.Length = My.Settings.myNumFixCount
                End If
            Else

            End If

            ' Padded or not, the number text goes into the value column of row 4.
            cellBody_Default_Top = New Cell(New Phrase(invoice_nr_Text, m_Css.tTenBold))
            cellBody_Default_Top.Leading = 8
            cellBody_Default_Top.HorizontalAlignment = Element.ALIGN_CENTER
            cellBody_Default_Top.VerticalAlignment = Element.ALIGN_MIDDLE
            dataTable_FactBody.AddCell(cellBody_Default_Top, New System.Drawing.Point(1, 4))

            '-------------------------
            '-------------------------

            whichDoc.Add(dataTable_FactBody)
            ' Two spacer paragraphs separate the facts box from the product table.
            whichDoc.Add(logoBloc2)
            whichDoc.Add(logoBloc2)


            '=================================================================================================================================================================================================
            '=================================================================================================================================================================================================
            '=================================================================================================================================================================================================


            Dim FactPartBloc As Paragraph
            ' A centred row of underscores used as a rule line. It is added only around the remark
            ' block at the end.
            FactPartBloc = New Paragraph("_____________________________________", m_Css.tLineFix)
            FactPartBloc.Alignment = Element.ALIGN_CENTER

            '-----------------------------------------------------------------------
            ' TABLE 3
            '-----------------------------------------------------------------------


            Dim table_out_invoice As Table
            ' The totals table reuses these widths, so its label and amount columns line up under
            ' the price and amount columns of the product table.
            Dim widthFact As Single() = {50, 15, 22, 13}

            Dim iCountProductList As Integer = 0
            ' The number of items in the invoice's product list sets the row count passed to the
            ' Table constructor.
            iCountProductList = m_myFactObject.out_Invoice.listOfProducts.Count
            Dim iTbrows As Integer = iCountProductList

            ' Four columns: row 0 holds the upper-cased headers, and product rows start at row 1.
            table_out_invoice = New Table(4, iTbrows + 3)
            table_out_invoice.AutoFillEmptyCells = False
            table_out_invoice.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            table_out_invoice.DefaultHorizontalAlignment = Element.ALIGN_CENTER


            table_out_invoice.Cellpadding = 1.5
            table_out_invoice.Widths = widthFact

            Dim Cell_out_invoice As Cell

            Cell_out_invoice = New Cell(New Phrase(mMessages.translateEntry("<Description>").ToUpper, m_Css.tTenBold))
            Cell_out_invoice.Leading = 8
            Cell_out_invoice.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell_out_invoice.BackgroundColor = BaseColor.LightGray
            table_out_invoice.AddCell(Cell_out_invoice, New System.Drawing.Point(0, 0))
            Cell_out_invoice = New Cell(New Phrase(mMessages.translateEntry("<Quantity>").ToUpper, m_Css.tTenBold))
            Cell_out_invoice.Leading = 8
            Cell_out_invoice.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell_out_invoice.BackgroundColor = BaseColor.LightGray
            table_out_invoice.AddCell(Cell_out_invoice, New System.Drawing.Point(0, 1))
            Cell_out_invoice = New Cell(New Phrase(mMessages.translateEntry("<Tarif/Price>").ToUpper, m_Css.tTenBold))
            Cell_out_invoice.Leading = 8
            Cell_out_invoice.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell_out_invoice.BackgroundColor = BaseColor.LightGray
            table_out_invoice.AddCell(Cell_out_invoice, New System.Drawing.Point(0, 2))
            Cell_out_invoice = New Cell(New Phrase(mMessages.translateEntry("<Amount>").ToUpper, m_Css.tTenBold))
            Cell_out_invoice.Leading = 8
            Cell_out_invoice.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell_out_invoice.BackgroundColor = BaseColor.LightGray
            table_out_invoice.AddCell(Cell_out_invoice, New System.Drawing.Point(0, 3))
            ' Next free row of the product table. Every group row and every detail row added below
            ' advances it by one.
            Dim productQtCounter As Integer = 1


            ' Ids of products whose group has already been written. When the outer loop meets such
            ' an id again, it skips the item, because all items with that id were printed with the
            ' first occurrence.
            Dim duplicateList As New List(Of Long)

            Dim currentProduct As cProduct_Out


            ' Worked trace: items A (id 5), B (id 7) and C (id 5) give a group row for id 5 at row
            ' 1, detail rows for A and C at rows 2 and 3, a group row for id 7 at row 4 and B's
            ' detail at row 5. C is then skipped by the outer loop. Groups appear in the order
            ' their ids first occur.
            For Each currentProduct In m_myFactObject.out_Invoice.listOfProducts

                If (duplicateList.Contains(currentProduct.prodDetails.id) = False) Then
                    Dim member_interPriceDbl As Double = currentProduct.quantity * currentProduct.netprice
                    Dim member_interPriceText As String = returnToCurrencyDbl(member_interPriceDbl, 2)
                    ' The id is recorded before the inner scan, so every later item with the same
                    ' id fails the Contains test above.
                    duplicateList.Add(currentProduct.prodDetails.id)

                    ' Group row: the product name with a leading space goes in column 0. The other
                    ' three columns get blank cells with side borders only, so the list shows
                    ' vertical rules without horizontal lines between rows.
                    Dim Product_Test1 = New Phrase(" " & currentProduct.prodDetails.name, m_Css.tTen)
                    Dim ProductName_Test1 = New Cell(Product_Test1)
                    ProductName_Test1.HorizontalAlignment = Element.ALIGN_LEFT
                    ProductName_Test1.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER


                    table_out_invoice.AddCell(ProductName_Test1, New System.Drawing.Point(productQtCounter, 0))
                    ProductName_Test1 = New Cell(New Phrase(" ", m_Css.tTen))
                    ProductName_Test1.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    ProductName_Test1.UseVariableBorders = True
                    table_out_invoice.AddCell(ProductName_Test1, New System.Drawing.Point(productQtCounter, 1))
                    ProductName_Test1 = New Cell(New Phrase(" ", m_Css.tTen))
                    ProductName_Test1.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    ProductName_Test1.UseVariableBorders = True
                    table_out_invoice.AddCell(ProductName_Test1, New System.Drawing.Point(productQtCounter, 2))
                    ProductName_Test1 = New Cell(New Phrase(" ", m_Css.tTen))
                    ProductName_Test1.HorizontalAlignment = Element.ALIGN_RIGHT
                    ProductName_Test1.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                    ProductName_Test1.UseVariableBorders = True
                    table_out_invoice.AddCell(ProductName_Test1, New System.Drawing.Point(productQtCounter, 3))

                    productQtCounter += 1

                    ' SEARCH IN LIST
                    For Each filterCurrent As cProduct_Out In m_myFactObject.out_Invoice.listOfProducts
                        ' The inner scan walks the whole list again, including the current item.
                        ' Every item that shares this id becomes a detail row under the group row,
                        ' in list order.
                        If (filterCurrent.prodDetails.id = currentProduct.prodDetails.id) Then
                            ' Line amount is quantity times net price; for example, 3 × 12.5 =
                            ' 37.5. It goes through returnToCurrencyDbl with 2 and gets a trailing
                            ' space before landing in the right-aligned amount column.
                            Dim member_interPriceDbl__2 As Double = filterCurrent.quantity * filterCurrent.netprice
                            Dim member_interPriceText__2 As String = returnToCurrencyDbl(member_interPriceDbl__2, 2)
                            Dim Product_Test2 As Phrase

                            ' The serial is appended as "description S/N = serial" only when
                            ' prodInDetails.serial is non-empty. The four leading spaces indent
                            ' the detail under its group name.
                            If (filterCurrent.prodInDetails.serial.Length > 0) Then
                                Product_Test2 = New Phrase("    " & filterCurrent.prodDetails.description & " S/N = " & filterCurrent.prodInDetails.serial, m_Css.tSmall)
                            Else
                                Product_Test2 = New Phrase("    " & filterCurrent.prodDetails.description, m_Css.tSmall)
                            End If

                            Dim Product_Test2_b As Phrase
                            ' The description phrase is wrapped in a new Phrase. Both that phrase
                            ' and its cell get leading 8, which sets the line spacing of the small
                            ' text.
                            Product_Test2_b = New Phrase(Product_Test2)
                            Product_Test2_b.Leading = 8
                            Dim ProductName_Test2 = New Cell(Product_Test2_b)
                            ProductName_Test2.Leading = 8
                            ProductName_Test2.HorizontalAlignment = Element.ALIGN_LEFT
                            ProductName_Test2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER


                            ' Detail rows keep the group row's column order: description,
                            ' quantity, unit price, line amount.
                            table_out_invoice.AddCell(ProductName_Test2, New System.Drawing.Point(productQtCounter, 0))
                            ProductName_Test2 = New Cell(New Phrase(CStr(filterCurrent.quantity), m_Css.tTen))
                            ProductName_Test2.Leading = 8
                            ProductName_Test2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            ProductName_Test2.UseVariableBorders = True
                            table_out_invoice.AddCell(ProductName_Test2, New System.Drawing.Point(productQtCounter, 1))
                            ' The unit price goes through returnToCurrencyDbl with 2, the same
                            ' call used for the line amount. The quantity before it is converted
                            ' by CStr under the current culture.
                            ProductName_Test2 = New Cell(New Phrase(returnToCurrencyDbl(filterCurrent.netprice, 2), m_Css.tTen))
                            ProductName_Test2.Leading = 8
                            ProductName_Test2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            ProductName_Test2.UseVariableBorders = True
                            table_out_invoice.AddCell(ProductName_Test2, New System.Drawing.Point(productQtCounter, 2))
                            ProductName_Test2 = New Cell(New Phrase(member_interPriceText__2 & " ", m_Css.tTen))
                            ProductName_Test2.Leading = 8
                            ProductName_Test2.HorizontalAlignment = Element.ALIGN_RIGHT
                            ProductName_Test2.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
                            ProductName_Test2.UseVariableBorders = True
                            table_out_invoice.AddCell(ProductName_Test2, New System.Drawing.Point(productQtCounter, 3))

                            ' productQtCounter moves on after each detail row, just as after the
                            ' group row.
                            productQtCounter += 1
                        End If

                    Next  'doing again to find all product with thoses details

                End If

            Next 'next product


            ' ROW AFTER ALL
            Dim ProductName_End = New Cell(True)
            ' One cell object with side borders fills all four columns of the closing row.
            ProductName_End.VerticalAlignment = Element.ALIGN_MIDDLE
            ProductName_End.HorizontalAlignment = Element.ALIGN_CENTER
            ProductName_End.Border = Rectangle.RIGHT_BORDER Or Rectangle.LEFT_BORDER
            ' After the loop, productQtCounter points at the first unused row. The closing row is
            ' placed at productQtCounter + 1, so the row in between receives no cells.
            table_out_invoice.AddCell(ProductName_End, New System.Drawing.Point(productQtCounter + 1, 0))
            table_out_invoice.AddCell(ProductName_End, New System.Drawing.Point(productQtCounter + 1, 1))
            table_out_invoice.AddCell(ProductName_End, New System.Drawing.Point(productQtCounter + 1, 2))
            table_out_invoice.AddCell(ProductName_End, New System.Drawing.Point(productQtCounter + 1, 3))


            '******************************************************************************************
            '******************************************************************************************
            '******************************************************************************************
            '******************************************************************************************
            'TABLE SUM FACT

            whichDoc.Add(table_out_invoice)

            ' Totals table of 4 columns by 7 rows with the product table's widths. Columns 0 and 1
            ' are blank filler, column 2 holds labels and column 3 holds amounts.
            Dim table_out_invoiceSum As Table
            table_out_invoiceSum = New Table(4, 7)
            table_out_invoiceSum.AutoFillEmptyCells = False
            table_out_invoiceSum.DefaultVerticalAlignment = Element.ALIGN_MIDDLE
            table_out_invoiceSum.DefaultHorizontalAlignment = Element.ALIGN_CENTER
            table_out_invoiceSum.Cellpadding = 1.5
            ' No outer frame is drawn around the totals table. Label cells also switch their
            ' borders off, while amount cells keep their defaults.
            table_out_invoiceSum.Border = Rectangle.NO_BORDER
            table_out_invoiceSum.Widths = widthFact

            Dim Cell_out_invoiceSum As Cell
            Dim Cell_out_invoiceSumEmpty As Cell

            ' One borderless blank cell object is reused for every filler position: columns 0 and
            ' 1 of rows 0 to 6, and later the gap row before the grand total.
            Cell_out_invoiceSumEmpty = New Cell(New Phrase(" ", m_Css.tTenBold))
            Cell_out_invoiceSumEmpty.Leading = 8
            Cell_out_invoiceSumEmpty.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell_out_invoiceSumEmpty.Border = Rectangle.NO_BORDER
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(0, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(0, 1))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(1, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(1, 1))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(2, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(2, 1))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(3, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(3, 1))

            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(4, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(4, 1))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(5, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(5, 1))

            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(6, 0))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(6, 1))


            ' Row 0 is always the subtotal. Its amount is InvoiceTotalNet, prefixed with the
            ' currency symbol and passed to returnToCurrencyDbl with 4.
            Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Subtotal>").ToUpper & " ", m_Css.tTen))
            Cell_out_invoiceSum.Leading = 8
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(0, 2))
            ' PRICE
            Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet, 4), m_Css.tTen))
            Cell_out_invoiceSum.Leading = 8
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(0, 3))


            '%%%%% GESTION MULTIRES %%%%%
            '#######################################################

            Dim sumIterator As Integer = 1


            ' sumIterator holds the next free totals row, starting at 1. Each optional line uses
            ' it and then advances it, so the tax row and the grand total always land right after
            ' whichever discount rows were shown.
            If (m_myFactObject.out_Invoice.amount_discount > 0) Then

                Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper() & " ", m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
                Cell_out_invoiceSum.UseVariableBorders = True
                ' The fixed row 1 here is the same as sumIterator, which is still 1 at this point.
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(1, 2))
                ' PRICE
                Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.amount_discount, 4), m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.UseVariableBorders = True
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(1, 3))
                sumIterator += 1
            Else

            End If

            ' A percentage discount shows its rate in the label. Its amount is the drop from
            ' InvoiceTotalNet to InvoiceTotalNetWithDiscount.
            If (m_myFactObject.out_Invoice.percent_discount > 0) Then

                Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Discount>").ToUpper() & " (" & CDbl(m_myFactObject.out_Invoice.percent_discount) & "%) ", m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
                Cell_out_invoiceSum.UseVariableBorders = True
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 2))
                ' PRICE
                Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNet - m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 4), m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.UseVariableBorders = True
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 3))
                sumIterator += 1
            Else

            End If

            ' The discounted net total is shown only when at least one discount row appeared above
            ' it.
            If (m_myFactObject.out_Invoice.amount_discount > 0 OrElse m_myFactObject.out_Invoice.percent_discount > 0) Then
                Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper() & " ", m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
                Cell_out_invoiceSum.UseVariableBorders = True
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 2))
                ' PRICE
                Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalNetWithDiscount, 2), m_Css.tTen))
                Cell_out_invoiceSum.Leading = 8
                Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
                Cell_out_invoiceSum.UseVariableBorders = True
                table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 3))
                sumIterator += 1
            Else

            End If

            ' The tax row always follows, with InvoiceAverageVat in the label and InvoiceTotalVat
            ' as the amount. With no discount, tax is row 1, the gap row 2 and the grand total row
            ' 3. With both discounts, rows 1 to 3 hold the two discounts and the discounted total,
            ' then tax is row 4, the gap row 5 and the grand total row 6, the last of the 7 rows.
            Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Tax>").ToUpper() & " (" & CStr(m_myFactObject.out_Invoice.InvoiceAverageVat) & "%) ", m_Css.tTen))
            Cell_out_invoiceSum.Leading = 8
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 2))
            ' VAT ZONE
            Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalVat, 2), m_Css.tTen))
            Cell_out_invoiceSum.Leading = 8
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator, 3))


            ' A blank gap row between the tax row and the grand total, in the label and amount
            ' columns.
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(sumIterator + 1, 2))
            table_out_invoiceSum.AddCell(Cell_out_invoiceSumEmpty, New System.Drawing.Point(sumIterator + 1, 3))

            ' The grand-total label and amount use a bold font and leading 12 instead of the 8
            ' used above.
            Cell_out_invoiceSum = New Cell(New Phrase(mMessages.translateEntry("<Total>").ToUpper & " ", m_Css.tElevenBold))
            Cell_out_invoiceSum.Leading = 12
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.Border = Rectangle.NO_BORDER
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator + 2, 2))

            ' The grand total is InvoiceTotalAll, formatted with 2. It is the only totals cell
            ' given a 2-point border, and UseBorderPadding lets the padding allow for that
            ' border's width.
            Cell_out_invoiceSum = New Cell(New Phrase(m_myFactObject.currency.symbol & " " & returnToCurrencyDbl(m_myFactObject.out_Invoice.InvoiceTotalAll, 2), m_Css.tElevenBold))
            Cell_out_invoiceSum.Leading = 12
            Cell_out_invoiceSum.UseBorderPadding = True
            Cell_out_invoiceSum.HorizontalAlignment = Element.ALIGN_RIGHT
            Cell_out_invoiceSum.BorderWidth = 2
            Cell_out_invoiceSum.UseVariableBorders = True
            table_out_invoiceSum.AddCell(Cell_out_invoiceSum, New System.Drawing.Point(sumIterator + 2, 3))


            ' The totals table is added directly after the product table, with no spacer in
            ' between.
            whichDoc.Add(table_out_invoiceSum)

            '===========
            whichDoc.Add(logoBloc2)
            Dim ThanksbloC = New Paragraph()
            ThanksbloC.Alignment = Element.ALIGN_CENTER
            ' A centred thank-you line in bold follows one spacer paragraph.
            Dim thanksChunk = New Chunk(mMessages.translateEntry("<Whe thank you for your thrust>"), m_Css.tTenBold)
            ThanksbloC.Add(thanksChunk)
            whichDoc.Add(ThanksbloC)


            '===============================
            '===============================
            '===============================
            If (m_myFactObject.out_Invoice.useRemark = True) Then


                ' This block runs only when useRemark is set. It builds a blank line, the
                ' translated <Remark> title and the remark text, each centred, and they are added
                ' below with a rule line around the title and text.
                Dim remarkBloc As Paragraph = New Paragraph()
                remarkBloc.Alignment = Element.ALIGN_CENTER
                Dim remarkParEmpty = New Chunk(" ", m_Css.tSmall)
                remarkBloc.Add(remarkParEmpty)

                Dim remarkTitleBloc As Paragraph = New Paragraph()
                remarkTitleBloc.Alignment = Element.ALIGN_CENTER
                Dim remarkTitleChunk = New Chunk(mMessages.translateEntry("<Remark>"), m_Css.tMediumBold)
                remarkTitleBloc.Add(remarkTitleChunk)

                Dim remarkContentBloc As Paragraph = New Paragraph()
                remarkContentBloc.Alignment = Element.ALIGN_CENTER
                Dim remarkContentChunk = New Chunk(m_myFactObject.out_Invoice.remark, m_Css.tMedium)
                remarkContentBloc.Add(remarkContentChunk)

                whichDoc.Add(remarkBloc)
                ' FactPartBloc is added twice: one rule before the remark title and one after the
                ' remark text.
                whichDoc.Add(FactPartBloc)
                whichDoc.Add(remarkTitleBloc)
                whichDoc.Add(remarkContentBloc)

                whichDoc.Add(FactPartBloc)

            End If



        Catch df As DocumentException

            ' Each caught exception is logged with a translated context label, and its message is
            ' shown to the user. Execution then continues to the page break and Close below, so a
            ' partly built document is still closed and returned.
            Main.err.appendError(df, mMessages.translateEntry("<Template document exception>"))
            MessageBox.Show(df.Message)

        Catch ioe As IOException

            Main.err.appendError(ioe, mMessages.translateEntry("<Template I/O exception>"))
            MessageBox.Show(ioe.Message)

        Catch nise As NullReferenceException

            ' This also covers any object in the m_myFactObject chain that is Nothing, such as the
            ' customer or the bank. The layout stops at the first such access.
            Main.err.appendError(nise, mMessages.translateEntry("<Template null reference exception>"))
            MessageBox.Show(nise.Message)

        End Try

        ' In duplex mode a new page is requested before closing. Because this comes after the Try,
        ' it also runs when a caught exception ended the layout early.
        If (m_myFactObject.printDuplex) Then
            whichDoc.NewPage()
        End If

        ' Close ends the document, so no further content can be added to the object handed back.
        whichDoc.Close()

        ' The caller gets back the same Document instance it passed in.
        Return whichDoc

    End Function
    
End Class
